' Handlers of the Sudoku form that measure and grade the puzzle. One copies the 81 grid entries
' into array99 row by row and stores the share of filled cells in PERCENTCORRECT. Another runs two
' other form handlers first, then reads per-cell scores from row 30 of array5, sums them into a
' difficulty total, and shows a named rating and a clamped percentage in a message box. A third
' sets the shared CHOSENNUMBER before calling the display handler. State moves through form-level
' fields rather than return values, so the order of calls inside each handler matters.
Imports System.Windows.Forms
Imports System.Windows.Forms.DataFormats
Imports System.Media.SoundPlayer
Imports System.ComponentModel.TypeConverterAttribute
Imports System.IO.Directory


Partial Friend Class Sudoku
    Inherits Form

    ''' <summary>
    ''' Copies the grid into array99 with 1-based rows and columns, where text box index (r - 1) * 9
    ''' + c holds cell (r, c), so box 10 is row 2 column 1. Val reads each entry as a number, and an
    ''' entry that reads as 0 counts as blank below.
    ''' </summary>
    Private Sub cmd_percent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim percentarray(,) As Object = New Object(9, 9) {}
        Dim blanks As Integer

        array99(1, 1) = Val(TEXTBOXARRAY(1))
        array99(1, 2) = Val(TEXTBOXARRAY(2))
        array99(1, 3) = Val(TEXTBOXARRAY(3))
        array99(1, 4) = Val(TEXTBOXARRAY(4))
        array99(1, 5) = Val(TEXTBOXARRAY(5))
        array99(1, 6) = Val(TEXTBOXARRAY(6))
        array99(1, 7) = Val(TEXTBOXARRAY(7))
        array99(1, 8) = Val(TEXTBOXARRAY(8))
        array99(1, 9) = Val(TEXTBOXARRAY(9))

        array99(2, 1) = Val(TEXTBOXARRAY(10))
        array99(2, 2) = Val(TEXTBOXARRAY(11))
        array99(2, 3) = Val(TEXTBOXARRAY(12))
        array99(2, 4) = Val(TEXTBOXARRAY(13))
        array99(2, 5) = Val(TEXTBOXARRAY(14))
        array99(2, 6) = Val(TEXTBOXARRAY(15))
        array99(2, 7) = Val(TEXTBOXARRAY(16))
        array99(2, 8) = Val(TEXTBOXARRAY(17))
        array99(2, 9) = Val(TEXTBOXARRAY(18))

        array99(3, 1) = Val(TEXTBOXARRAY(19))
        array99(3, 2) = Val(TEXTBOXARRAY(20))
        array99(3, 3) = Val(TEXTBOXARRAY(21))
        array99(3, 4) = Val(TEXTBOXARRAY(22))
        array99(3, 5) = Val(TEXTBOXARRAY(23))
        array99(3, 6) = Val(TEXTBOXARRAY(24))
        array99(3, 7) = Val(TEXTBOXARRAY(25))
        array99(3, 8) = Val(TEXTBOXARRAY(26))
        array99(3, 9) = Val(TEXTBOXARRAY(27))

        array99(4, 1) = Val(TEXTBOXARRAY(28))
        array99(4, 2) = Val(TEXTBOXARRAY(29))
        array99(4, 3) = Val(TEXTBOXARRAY(30))
        array99(4, 4) = Val(TEXTBOXARRAY(31))
        array99(4, 5) = Val(TEXTBOXARRAY(32))
        array99(4, 6) = Val(TEXTBOXARRAY(33))
        array99(4, 7) = Val(TEXTBOXARRAY(34))
        array99(4, 8) = Val(TEXTBOXARRAY(35))
        array99(4, 9) = Val(TEXTBOXARRAY(36))

        array99(5, 1) = Val(TEXTBOXARRAY(37))
        array99(5, 2) = Val(TEXTBOXARRAY(38))
        array99(5, 3) = Val(TEXTBOXARRAY(39))
        array99(5, 4) = Val(TEXTBOXARRAY(40))
        array99(5, 5) = Val(TEXTBOXARRAY(41))
        array99(5, 6) = Val(TEXTBOXARRAY(42))
        array99(5, 7) = Val(TEXTBOXARRAY(43))
        array99(5, 8) = Val(TEXTBOXARRAY(44))
        array99(5, 9) = Val(TEXTBOXARRAY(45))


        array99(6, 1) = Val(TEXTBOXARRAY(46))
        array99(6, 2) = Val(TEXTBOXARRAY(47))
        array99(6, 3) = Val(TEXTBOXARRAY(48))
        array99(6, 4) = Val(TEXTBOXARRAY(49))
        array99(6, 5) = Val(TEXTBOXARRAY(50))
        array99(6, 6) = Val(TEXTBOXARRAY(51))
        array99(6, 7) = Val(TEXTBOXARRAY(52))
        array99(6, 8) = Val(TEXTBOXARRAY(53))
        array99(6, 9) = Val(TEXTBOXARRAY(54))

        array99(7, 1) = Val(TEXTBOXARRAY(55))
        array99(7, 2) = Val(TEXTBOXARRAY(56))
        array99(7, 3) = Val(TEXTBOXARRAY(57))
        array99(7, 4) = Val(TEXTBOXARRAY(58))
        array99(7, 5) = Val(TEXTBOXARRAY(59))
        array99(7, 6) = Val(TEXTBOXARRAY(60))
        array99(7, 7) = Val(TEXTBOXARRAY(61))
        array99(7, 8) = Val(TEXTBOXARRAY(62))
        array99(7, 9) = Val(TEXTBOXARRAY(63))

        array99(8, 1) = Val(TEXTBOXARRAY(64))
        array99(8, 2) = Val(TEXTBOXARRAY(65))
        array99(8, 3) = Val(TEXTBOXARRAY(66))
        array99(8, 4) = Val(TEXTBOXARRAY(67))
        array99(8, 5) = Val(TEXTBOXARRAY(68))
        array99(8, 6) = Val(TEXTBOXARRAY(69))
        array99(8, 7) = Val(TEXTBOXARRAY(70))
        array99(8, 8) = Val(TEXTBOXARRAY(71))
        array99(8, 9) = Val(TEXTBOXARRAY(72))

        array99(9, 1) = Val(TEXTBOXARRAY(73))
        array99(9, 2) = Val(TEXTBOXARRAY(74))
        array99(9, 3) = Val(TEXTBOXARRAY(75))
        array99(9, 4) = Val(TEXTBOXARRAY(76))
        array99(9, 5) = Val(TEXTBOXARRAY(77))
        array99(9, 6) = Val(TEXTBOXARRAY(78))
        array99(9, 7) = Val(TEXTBOXARRAY(79))
        array99(9, 8) = Val(TEXTBOXARRAY(80))
        array99(9, 9) = Val(TEXTBOXARRAY(81))


        For r = 1 To 9
            For c = 1 To 9
                If array99(r, c) = 0 Then
                    blanks = blanks + 1
                End If
            Next
        Next
        ' Gives the filled cells as a percentage in floating point, so 20 blanks give (81 - 20) /
        ' 81 * 100, about 75.3. blanks is a fresh local and starts at 0 on each click.
        PERCENTCORRECT = ((81 - (blanks)) / 81) * 100


    End Sub
    ''' <summary>
    ''' Runs an empty loop of 10,000 steps and touches no state.
    ''' </summary>
    Private Sub cmd_delay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For I = 1 To 10000
        Next
    End Sub
    ''' <summary>
    ''' Rates the puzzle from the per-cell scores in row 30 of array5 and reports a named rating and
    ''' a percentage. On Error sends any runtime error in this routine to the message at ERRORX.
    ''' </summary>
    Private Sub cmd_rate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error GoTo ERRORX

        TIMERc = 0

        ' Both handlers run first with 100 as sender, so array5 is read only after they finish,
        ' and the reads below depend on what they leave there.
        Call cmd_new8_Click(100, e)
        Call Button28_Click(100, e)

        Dim Difficulty As Integer
        Dim wc As Integer
        Dim c As Integer
        Dim firstblank As Integer = 0
        Dim count As Integer = 0

        Dim R As Integer
        Dim percentdiff As String
        Dim Diff As String

        Dim PGUESS As String
        Dim SGUESS As String
        Dim PGUESST As String
        Dim SGUESST As String


        ' Finds the first cell whose row-30 score is 2, and count keeps later matches from
        ' replacing it. If no cell matches, firstblank stays 0 and the reads below use index 0.
        For I = 1 To 81
            If Val(array5(30, I)) = 2 And count = 0 Then
                firstblank = I
                count = count + 1
            End If
        Next I
        PGUESS = array5(32, firstblank)
        SGUESS = array5(33, firstblank)
        ' Any value that reads as 0 is shown as a question mark.
        If Val(PGUESS) = 0 Then
            PGUESS = "?"
        End If
        If Val(SGUESS) = 0 Then
            SGUESS = "?"
        End If

        PGUESST = array5(30, firstblank)
        If Val(array5(30, firstblank)) = 0 Then
            PGUESST = "?"
        End If


        Dim firstblankrow As Integer
        Dim firstblankcolumni As Integer


        ' Turns the 1-based cell index into a row and a column, so index 10 gives row Int(10 / 9)
        ' + 1 = 2 and column 10 Mod 9 = 1.
        firstblankrow = Int(firstblank / 9) + 1

        firstblankcolumni = (firstblank) Mod 9
        wc = firstblank

        Difficulty = 0

        ' Sums the row-30 scores of every cell whose score is not 999, so cells marked 999 add
        ' nothing to Difficulty.
        For I = 1 To 81

            If Val(array5(30, I)) = 999 Then
            Else

                firstblank = I
                Difficulty = Difficulty + Val(array5(30, I))
            End If


        Next I

        ' Maps a total of 100 to 0% and a total of 350 to 100%. The division is done in floating
        ' point and then rounded into the Integer R, so 250 gives 150 / 250 * 100 = 60.
        R = (Difficulty - 100) / 250 * 100


        ' Clamps R to the range 0 to 100, so a total of 400 (120%) shows as 100% and any total
        ' below 100 shows as 0%.
        If R > 100 Then R = 100
        If R < 0 Then R = 0
        percentdiff = "Puzzle difficulty: " & Str(R) & "%"

        Diff = "Rating: "
        Dim Rating As String
        ' Each test overwrites the one before it, so the highest threshold passed wins: a total of
        ' 240 passes 232 but not 250 and is rated Intermediate. At 100 or below no test fires,
        ' Rating stays Nothing, and the first line of the message is empty.
        If Difficulty > 100 Then Rating = Diff & "Basic"
        If Difficulty > 200 Then Rating = Diff & "v.easy"
        If Difficulty > 220 Then Rating = Diff & "Easy"
        If Difficulty > 230 Then Rating = Diff & "Mild"
        If Difficulty > 232 Then Rating = Diff & "Intermediate"
        If Difficulty > 250 Then Rating = Diff & "Difficult"
        If Difficulty > 255 Then Rating = Diff & "v.difficult"
        If Difficulty > 270 Then Rating = Diff & "Fiendish"
        If Difficulty > 310 Then Rating = Diff & "Impossible?"

        ' Chr(10) splits the two lines.
        MsgBox(Rating & Chr(10) & percentdiff, MsgBoxStyle.Information)
        ' Leaves before the label so that a successful run does not also show the error message.
        Exit Sub
ERRORX:
        ' This is reached on a runtime error anywhere after the On Error line, including errors
        ' from the two handlers called above that they do not handle themselves.
        MsgBox("Error in rate routine", MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Sets the shared CHOSENNUMBER to 3 before calling the display handler, and passes 100 as
    ''' sender instead of the button.
    ''' </summary>
    Private Sub button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button3.Click
        CHOSENNUMBER = 3
        Call cmd_displaynumber_Click(100, e)
    End Sub
    Private Sub TextBox1_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AdvButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
