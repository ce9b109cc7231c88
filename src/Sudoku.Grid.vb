' Keeps a 9x9 Sudoku grid as 81 cell strings in TEXTBOXARRAY and drives checking, solving and
' clearing of it. Cell n holds row r, column c with n = (r - 1) * 9 + c, so row 2, column 1 is
' cell 10. The checksum handler totals each row and column into the txt_r and txt_c strings. When
' all eighteen totals are 45 it shows a completion message once and sets sudokutag. The solve
' handler runs eight passes of cmd_A_Click followed by dump_Click, posts progress from
' cmd_percent_Click, and stops at the start of any pass where sudokutag is set. The clear handler
' zeroes the working arrays, rebuilds every cell from array99, blanks the zeros and resets
' sudokutag for the next puzzle.
Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' One string per cell, indexed 1 to 81 in row-major order; the shown code never uses index 0.
    ''' A cell holds "" when empty or a number, often with the leading space that Str adds, and
    ''' every read in this class goes through Val, which treats both forms alike.
    ''' </summary>
    Public TEXTBOXARRAY() As String
    ''' <summary>
    ''' Row totals, written by cmd_checksum_Click as Str text, so a full row holds " 45"; this class
    ''' reads them back only through Val.
    ''' </summary>
    Public txt_r1a As String
    Public txt_r2a As String
    Public txt_r3a As String
    Public txt_r4a As String
    Public txt_r5a As String
    Public txt_r6a As String
    Public txt_r7a As String
    Public txt_r8a As String
    Public txt_r9a As String
    ''' <summary>
    ''' Column totals, built the same way as the row totals.
    ''' </summary>
    Public txt_c1a As String
    Public txt_c2a As String
    Public txt_c3a As String
    Public txt_c4a As String
    Public txt_c5a As String
    Public txt_c6a As String
    Public txt_c7a As String
    Public txt_c8a As String
    Public txt_c9a As String
    ''' <summary>
    ''' Zeroed over indices 1 to 11 in each dimension by cmd_clear_Click, together with array99.
    ''' </summary>
    Private array99temp(,) As Integer
    Private array3(,) As Integer
    Private array4(,) As Integer
    ''' <summary>
    ''' True once the completion message has been shown. It stops the message repeating and ends the
    ''' solve loop early; cmd_clear_Click clears it.
    ''' </summary>
    Private sudokutag As Boolean
    Private NUMBERFOUND As Integer
    ''' <summary>
    ''' Read by cmd_solve_Click after each cmd_percent_Click call.
    ''' </summary>
    Public PERCENTCORRECT As Decimal

    Private Sub cmd_checksum_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Row r sums cells (r - 1) * 9 + 1 through r * 9, so row 1 uses cells 1 to 9. Val turns ""
        ' into 0, so empty cells add nothing. Prefixing "" leaves the Str text unchanged.
        txt_r1a = "" & Str(Val(TEXTBOXARRAY(1)) + Val(TEXTBOXARRAY(2)) + Val(TEXTBOXARRAY(3)) + Val(TEXTBOXARRAY(4)) + Val(TEXTBOXARRAY(5)) + Val(TEXTBOXARRAY(6)) + Val(TEXTBOXARRAY(7)) + Val(TEXTBOXARRAY(8)) + Val(TEXTBOXARRAY(9)))
        txt_r2a = Str(Val(TEXTBOXARRAY(10)) + Val(TEXTBOXARRAY(11)) + Val(TEXTBOXARRAY(12)) + Val(TEXTBOXARRAY(13)) + Val(TEXTBOXARRAY(14)) + Val(TEXTBOXARRAY(15)) + Val(TEXTBOXARRAY(16)) + Val(TEXTBOXARRAY(17)) + Val(TEXTBOXARRAY(18)))
        txt_r3a = Str(Val(TEXTBOXARRAY(19)) + Val(TEXTBOXARRAY(20)) + Val(TEXTBOXARRAY(21)) + Val(TEXTBOXARRAY(22)) + Val(TEXTBOXARRAY(23)) + Val(TEXTBOXARRAY(24)) + Val(TEXTBOXARRAY(25)) + Val(TEXTBOXARRAY(26)) + Val(TEXTBOXARRAY(27)))
        txt_r4a = Str(Val(TEXTBOXARRAY(28)) + Val(TEXTBOXARRAY(29)) + Val(TEXTBOXARRAY(30)) + Val(TEXTBOXARRAY(31)) + Val(TEXTBOXARRAY(32)) + Val(TEXTBOXARRAY(33)) + Val(TEXTBOXARRAY(34)) + Val(TEXTBOXARRAY(35)) + Val(TEXTBOXARRAY(36)))
        txt_r5a = Str(Val(TEXTBOXARRAY(37)) + Val(TEXTBOXARRAY(38)) + Val(TEXTBOXARRAY(39)) + Val(TEXTBOXARRAY(40)) + Val(TEXTBOXARRAY(41)) + Val(TEXTBOXARRAY(42)) + Val(TEXTBOXARRAY(43)) + Val(TEXTBOXARRAY(44)) + Val(TEXTBOXARRAY(45)))
        txt_r6a = Str(Val(TEXTBOXARRAY(46)) + Val(TEXTBOXARRAY(47)) + Val(TEXTBOXARRAY(48)) + Val(TEXTBOXARRAY(49)) + Val(TEXTBOXARRAY(50)) + Val(TEXTBOXARRAY(51)) + Val(TEXTBOXARRAY(52)) + Val(TEXTBOXARRAY(53)) + Val(TEXTBOXARRAY(54)))
        txt_r7a = Str(Val(TEXTBOXARRAY(55)) + Val(TEXTBOXARRAY(56)) + Val(TEXTBOXARRAY(57)) + Val(TEXTBOXARRAY(58)) + Val(TEXTBOXARRAY(59)) + Val(TEXTBOXARRAY(60)) + Val(TEXTBOXARRAY(61)) + Val(TEXTBOXARRAY(62)) + Val(TEXTBOXARRAY(63)))
        txt_r8a = Str(Val(TEXTBOXARRAY(64)) + Val(TEXTBOXARRAY(65)) + Val(TEXTBOXARRAY(66)) + Val(TEXTBOXARRAY(67)) + Val(TEXTBOXARRAY(68)) + Val(TEXTBOXARRAY(69)) + Val(TEXTBOXARRAY(70)) + Val(TEXTBOXARRAY(71)) + Val(TEXTBOXARRAY(72)))
        txt_r9a = Str(Val(TEXTBOXARRAY(73)) + Val(TEXTBOXARRAY(74)) + Val(TEXTBOXARRAY(75)) + Val(TEXTBOXARRAY(76)) + Val(TEXTBOXARRAY(77)) + Val(TEXTBOXARRAY(78)) + Val(TEXTBOXARRAY(79)) + Val(TEXTBOXARRAY(80)) + Val(TEXTBOXARRAY(81)))

        'colums
        txt_c1a = Str(Val(TEXTBOXARRAY(1)) + Val(TEXTBOXARRAY(10)) + Val(TEXTBOXARRAY(19)) + Val(TEXTBOXARRAY(28)) + Val(TEXTBOXARRAY(37)) + Val(TEXTBOXARRAY(46)) + Val(TEXTBOXARRAY(55)) + Val(TEXTBOXARRAY(64)) + Val(TEXTBOXARRAY(73)))
        ' Column c sums cells c, c + 9 and so on up to c + 72, so column 2 uses cells 2, 11, 20
        ' and onward through 74.
        txt_c2a = Str(Val(TEXTBOXARRAY(2)) + Val(TEXTBOXARRAY(11)) + Val(TEXTBOXARRAY(20)) + Val(TEXTBOXARRAY(29)) + Val(TEXTBOXARRAY(38)) + Val(TEXTBOXARRAY(47)) + Val(TEXTBOXARRAY(56)) + Val(TEXTBOXARRAY(65)) + Val(TEXTBOXARRAY(74)))
        txt_c3a = Str(Val(TEXTBOXARRAY(3)) + Val(TEXTBOXARRAY(12)) + Val(TEXTBOXARRAY(21)) + Val(TEXTBOXARRAY(30)) + Val(TEXTBOXARRAY(39)) + Val(TEXTBOXARRAY(48)) + Val(TEXTBOXARRAY(57)) + Val(TEXTBOXARRAY(66)) + Val(TEXTBOXARRAY(75)))
        txt_c4a = Str(Val(TEXTBOXARRAY(4)) + Val(TEXTBOXARRAY(13)) + Val(TEXTBOXARRAY(22)) + Val(TEXTBOXARRAY(31)) + Val(TEXTBOXARRAY(40)) + Val(TEXTBOXARRAY(49)) + Val(TEXTBOXARRAY(58)) + Val(TEXTBOXARRAY(67)) + Val(TEXTBOXARRAY(76)))
        txt_c5a = Str(Val(TEXTBOXARRAY(5)) + Val(TEXTBOXARRAY(14)) + Val(TEXTBOXARRAY(23)) + Val(TEXTBOXARRAY(32)) + Val(TEXTBOXARRAY(41)) + Val(TEXTBOXARRAY(50)) + Val(TEXTBOXARRAY(59)) + Val(TEXTBOXARRAY(68)) + Val(TEXTBOXARRAY(77)))
        txt_c6a = Str(Val(TEXTBOXARRAY(6)) + Val(TEXTBOXARRAY(15)) + Val(TEXTBOXARRAY(24)) + Val(TEXTBOXARRAY(33)) + Val(TEXTBOXARRAY(42)) + Val(TEXTBOXARRAY(51)) + Val(TEXTBOXARRAY(60)) + Val(TEXTBOXARRAY(69)) + Val(TEXTBOXARRAY(78)))
        txt_c7a = Str(Val(TEXTBOXARRAY(7)) + Val(TEXTBOXARRAY(16)) + Val(TEXTBOXARRAY(25)) + Val(TEXTBOXARRAY(34)) + Val(TEXTBOXARRAY(43)) + Val(TEXTBOXARRAY(52)) + Val(TEXTBOXARRAY(61)) + Val(TEXTBOXARRAY(70)) + Val(TEXTBOXARRAY(79)))
        txt_c8a = Str(Val(TEXTBOXARRAY(8)) + Val(TEXTBOXARRAY(17)) + Val(TEXTBOXARRAY(26)) + Val(TEXTBOXARRAY(35)) + Val(TEXTBOXARRAY(44)) + Val(TEXTBOXARRAY(53)) + Val(TEXTBOXARRAY(62)) + Val(TEXTBOXARRAY(71)) + Val(TEXTBOXARRAY(80)))
        txt_c9a = Str(Val(TEXTBOXARRAY(9)) + Val(TEXTBOXARRAY(18)) + Val(TEXTBOXARRAY(27)) + Val(TEXTBOXARRAY(36)) + Val(TEXTBOXARRAY(45)) + Val(TEXTBOXARRAY(54)) + Val(TEXTBOXARRAY(63)) + Val(TEXTBOXARRAY(72)) + Val(TEXTBOXARRAY(81)))

        ' Counts the rows and columns whose total is exactly 45, the sum of 1 through 9. The test
        ' is on the total alone: a row reading 1 to 9 counts, and so does any other set of values
        ' that adds to 45.
        Dim zz As Integer
        If Val(txt_r1a) = 45 Then zz += 1
        If Val(txt_r2a) = 45 Then zz += 1
        If Val(txt_r3a) = 45 Then zz += 1
        If Val(txt_r4a) = 45 Then zz += 1
        If Val(txt_r5a) = 45 Then zz += 1
        If Val(txt_r6a) = 45 Then zz += 1
        If Val(txt_r7a) = 45 Then zz += 1
        If Val(txt_r8a) = 45 Then zz += 1
        If Val(txt_r9a) = 45 Then zz += 1

        If Val(txt_c1a) = 45 Then zz += 1
        If Val(txt_c2a) = 45 Then zz += 1
        If Val(txt_c3a) = 45 Then zz += 1
        If Val(txt_c4a) = 45 Then zz += 1
        If Val(txt_c5a) = 45 Then zz += 1
        If Val(txt_c6a) = 45 Then zz += 1
        If Val(txt_c7a) = 45 Then zz += 1
        If Val(txt_c8a) = 45 Then zz += 1
        If Val(txt_c9a) = 45 Then zz += 1

        ' Eighteen means all nine rows and all nine columns matched. If any line misses, zz stays
        ' below 18 and nothing changes, so the check can be run as often as needed.
        If zz = 18 And sudokutag = False Then
            lbl_info.Text = "www.puzzlemaker.example"
            ' The dump runs before the modal MsgBox, so it finishes before the message appears;
            ' sudokutag is set only after the box is closed.
            cmd_dump2_Click(100, e)
            MsgBox("Sudoku completed")
            sudokutag = True
        End If
    End Sub

    Private Sub cmd_solve_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        NUMBERFOUND = 0
        Dim xx As Integer
        ' Eight fixed passes. Each pass sets the label for its pass number, checks sudokutag, and
        ' then runs cmd_A_Click and dump_Click. Pass 5 sets no text, so the pass 4 message stays
        ' on screen.
        For xx = 1 To 8
            ' Update and Refresh repaint the label at once. The handler keeps the UI thread busy,
            ' and queued paint messages would otherwise wait until the loop ends.
            lbl_info.Update()
            lbl_info.Refresh()
            If xx = 1 Then
                lbl_info.Text = "I'm thinking.."
            End If

            If xx = 2 Then
                ' PERCENTCORRECT is read straight after this call, so the call must come first;
                ' the Integer 100 is passed as the sender.
                cmd_percent_Click(100, e)
                ' Int drops the fraction and Str puts a leading space before a non-negative
                ' number: 67.5 becomes " 67" and 100 stays " 100".
                lbl_info.Text = Str(Int(PERCENTCORRECT)) + "% complete"
            End If
            If xx = 3 Then
                cmd_percent_Click(100, e)
                lbl_info.Text = Str(Int(PERCENTCORRECT)) + "% complete"
            End If
            If xx = 4 Then
                cmd_percent_Click(100, e)
                lbl_info.Text = Str(Int(PERCENTCORRECT)) + "% complete"
            End If
            If xx = 6 Then
                cmd_percent_Click(100, e)
                lbl_info.Text = "I'm still thinking.." + Str(Int(PERCENTCORRECT)) + "% complete"
            End If
            If xx = 7 Then
                lbl_info.Text = "Click solve again if required"
            End If
            If xx = 8 Then
                lbl_info.Text = "cs@puzzlemaker.example"
            End If
            ' This second repaint shows the text just set for the pass before the solving work
            ' below begins.
            lbl_info.Update()
            lbl_info.Refresh()

            ' Checked before any solving work in the pass, so a grid already marked complete, even
            ' before the click, makes no cmd_A_Click call at all.
            If sudokutag = True Then
                lbl_info.Text = "www.puzzlemaker.example"
                Exit Sub

            End If

            cmd_A_Click(100, e)
            dump_Click(100, e)

        Next

    End Sub

    Private Sub cmd_clear_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim xx, yy As Integer

        ' The flag is cleared at the start and again at the end of the handler, so a fresh puzzle
        ' can show the completion message again.
        sudokutag = False

        ' The bounds of 11 go past the 9 grid cells, so each array cleared here must be declared
        ' with upper bounds of at least 11. array5, cleared next, also needs 81 in its second
        ' dimension.
        For yy = 1 To 11
            For xx = 1 To 11
                array99temp(xx, yy) = 0
                array99(xx, yy) = 0
            Next

        Next

        For yy = 1 To 81
            For xx = 1 To 11
                array5(xx, yy) = 0
            Next
        Next
        For yy = 1 To 11
            For xx = 1 To 11
                array3(xx, yy) = 0
            Next
        Next
        For yy = 1 To 11
            For xx = 1 To 11
                array4(xx, yy) = 0
            Next
        Next

        ' array99 is all zero by now, so each cell gets " 0". The mapping is row-major: for
        ' example, array99(2, 1) goes to cell 10 and array99(9, 9) to cell 81.
        TEXTBOXARRAY(1) = Str(array99(1, 1))
        TEXTBOXARRAY(2) = Str(array99(1, 2))
        TEXTBOXARRAY(3) = Str(array99(1, 3))
        TEXTBOXARRAY(4) = Str(array99(1, 4))
        TEXTBOXARRAY(5) = Str(array99(1, 5))
        TEXTBOXARRAY(6) = Str(array99(1, 6))
        TEXTBOXARRAY(7) = Str(array99(1, 7))
        TEXTBOXARRAY(8) = Str(array99(1, 8))
        TEXTBOXARRAY(9) = Str(array99(1, 9))

        TEXTBOXARRAY(10) = Str(array99(2, 1))
        TEXTBOXARRAY(11) = Str(array99(2, 2))
        TEXTBOXARRAY(12) = Str(array99(2, 3))
        TEXTBOXARRAY(13) = Str(array99(2, 4))
        TEXTBOXARRAY(14) = Str(array99(2, 5))
        TEXTBOXARRAY(15) = Str(array99(2, 6))
        TEXTBOXARRAY(16) = Str(array99(2, 7))
        TEXTBOXARRAY(17) = Str(array99(2, 8))
        TEXTBOXARRAY(18) = Str(array99(2, 9))

        TEXTBOXARRAY(19) = Str(array99(3, 1))
        TEXTBOXARRAY(20) = Str(array99(3, 2))
        TEXTBOXARRAY(21) = Str(array99(3, 3))
        TEXTBOXARRAY(22) = Str(array99(3, 4))
        TEXTBOXARRAY(23) = Str(array99(3, 5))
        TEXTBOXARRAY(24) = Str(array99(3, 6))
        TEXTBOXARRAY(25) = Str(array99(3, 7))
        TEXTBOXARRAY(26) = Str(array99(3, 8))
        TEXTBOXARRAY(27) = Str(array99(3, 9))

        TEXTBOXARRAY(28) = Str(array99(4, 1))
        TEXTBOXARRAY(29) = Str(array99(4, 2))
        TEXTBOXARRAY(30) = Str(array99(4, 3))
        TEXTBOXARRAY(31) = Str(array99(4, 4))
        TEXTBOXARRAY(32) = Str(array99(4, 5))
        TEXTBOXARRAY(33) = Str(array99(4, 6))
        TEXTBOXARRAY(34) = Str(array99(4, 7))
        TEXTBOXARRAY(35) = Str(array99(4, 8))
        TEXTBOXARRAY(36) = Str(array99(4, 9))

        TEXTBOXARRAY(37) = Str(array99(5, 1))
        TEXTBOXARRAY(38) = Str(array99(5, 2))
        TEXTBOXARRAY(39) = Str(array99(5, 3))
        TEXTBOXARRAY(40) = Str(array99(5, 4))
        TEXTBOXARRAY(41) = Str(array99(5, 5))
        TEXTBOXARRAY(42) = Str(array99(5, 6))
        TEXTBOXARRAY(43) = Str(array99(5, 7))
        TEXTBOXARRAY(44) = Str(array99(5, 8))
        TEXTBOXARRAY(45) = Str(array99(5, 9))

        TEXTBOXARRAY(46) = Str(array99(6, 1))
        TEXTBOXARRAY(47) = Str(array99(6, 2))
        TEXTBOXARRAY(48) = Str(array99(6, 3))
        TEXTBOXARRAY(49) = Str(array99(6, 4))
        TEXTBOXARRAY(50) = Str(array99(6, 5))
        TEXTBOXARRAY(51) = Str(array99(6, 6))
        TEXTBOXARRAY(52) = Str(array99(6, 7))
        TEXTBOXARRAY(53) = Str(array99(6, 8))
        TEXTBOXARRAY(54) = Str(array99(6, 9))

        TEXTBOXARRAY(55) = Str(array99(7, 1))
        TEXTBOXARRAY(56) = Str(array99(7, 2))
        TEXTBOXARRAY(57) = Str(array99(7, 3))
        TEXTBOXARRAY(58) = Str(array99(7, 4))
        TEXTBOXARRAY(59) = Str(array99(7, 5))
        TEXTBOXARRAY(60) = Str(array99(7, 6))
        TEXTBOXARRAY(61) = Str(array99(7, 7))
        TEXTBOXARRAY(62) = Str(array99(7, 8))
        TEXTBOXARRAY(63) = Str(array99(7, 9))

        TEXTBOXARRAY(64) = Str(array99(8, 1))
        TEXTBOXARRAY(65) = Str(array99(8, 2))
        TEXTBOXARRAY(66) = Str(array99(8, 3))
        TEXTBOXARRAY(67) = Str(array99(8, 4))
        TEXTBOXARRAY(68) = Str(array99(8, 5))
        TEXTBOXARRAY(69) = Str(array99(8, 6))
        TEXTBOXARRAY(70) = Str(array99(8, 7))
        TEXTBOXARRAY(71) = Str(array99(8, 8))
        TEXTBOXARRAY(72) = Str(array99(8, 9))

        TEXTBOXARRAY(73) = Str(array99(9, 1))
        TEXTBOXARRAY(74) = Str(array99(9, 2))
        TEXTBOXARRAY(75) = Str(array99(9, 3))
        TEXTBOXARRAY(76) = Str(array99(9, 4))
        TEXTBOXARRAY(77) = Str(array99(9, 5))
        TEXTBOXARRAY(78) = Str(array99(9, 6))
        TEXTBOXARRAY(79) = Str(array99(9, 7))
        TEXTBOXARRAY(80) = Str(array99(9, 8))
        TEXTBOXARRAY(81) = Str(array99(9, 9))

        ' Must run after the copy above, because it blanks the " 0" cells just written so the
        ' cleared grid shows as empty rather than as zeros.
        cmd_remove_Click(100, e)
        sudokutag = False
    End Sub

    ''' <summary>
    ''' Turns every cell that reads as 0, such as the " 0" that Str gives, into "", the empty cell
    ''' that dump_Click draws blank.
    ''' </summary>
    Private Sub cmd_remove_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim n As Integer
        For n = 1 To 81
            ' Val reads only the leading number, so "abc" and "" also become "", while " 5" and
            ' "5x" both read as 5 and stay as written.
            If Val(TEXTBOXARRAY(n)) = 0 Then TEXTBOXARRAY(n) = ""
        Next
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Shows the save dialog modally. The DialogResult it returns is not used here, so this
        ' handler writes nothing itself.
        SaveFileDialog1.ShowDialog()

    End Sub
#End Region


End Class
