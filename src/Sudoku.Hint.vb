' Builds a hint for one Sudoku cell. First it copies the 81 grid text boxes into array99 and
' array99temp and runs the checksum and up to eight rounds of solver calls. It then reads the row
' and column the user typed and shows that cell's candidate numbers from array5 in four option
' boxes. Rows 32 to 35 of array5 hold the candidates and row 30 holds their count. A cell at row r
' and column c is index (r-1)*9+c everywhere. The call order matters: cmd_new8_Click runs, then
' Button28_Click, and only then is array5 read.
Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The row and column (1 to 9) come from txt_row and txt_col each time a hint is given and are
    ''' combined into one cell index.
    ''' </summary>
    Dim SELECTEDCOL As Integer
    Dim SELECTEDROW As Integer
    ''' <summary>
    ''' These four fields hold the selected cell's candidates. Any slot past the cell's count in
    ''' array5(30, cell) is forced to 0, so a two-candidate cell leaves SELECTEDNUMBER3 and
    ''' SELECTEDNUMBER4 at 0.
    ''' </summary>
    Dim SELECTEDNUMBER1 As Integer
    Dim SELECTEDNUMBER2 As Integer
    Dim SELECTEDNUMBER3 As Integer
    Dim SELECTEDNUMBER4 As Integer
    ''' <summary>
    ''' Picks which row of SELECTEDNUMBERS receives the candidates. Nothing here assigns it, so
    ''' every hint writes the same row until other code changes it.
    ''' </summary>
    Dim SELECTEDBOXCOUNT As Integer

    ''' <summary>
    ''' Gives a hint for the typed cell. It rebuilds the grid arrays and runs the solver passes,
    ''' runs Button28_Click, then copies that cell's array5 candidates into the option boxes, the
    ''' SELECTEDNUMBER fields and SELECTEDNUMBERS.
    ''' </summary>
    Private Sub cmd_hint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ' This must run first, so the grid arrays and solver passes reflect what the text boxes
        ' hold now, before array5 is read below.
        cmd_new8_Click(100, eventArgs)

        SELECTEDNUMBER1 = 0
        SELECTEDNUMBER2 = 0
        SELECTEDNUMBER3 = 0
        SELECTEDNUMBER4 = 0
        ' Update paints any pending invalid area at once, and Refresh invalidates and repaints.
        ' This makes both boxes redraw while the handler keeps running instead of waiting for the
        ' message loop.
        txt_row.Update()
        txt_col.Update()
        txt_row.Refresh()
        txt_col.Refresh()
        Dim LOOPREM As Integer
        ' This runs after the grid copy and passes and before any array5 read, so every value
        ' taken from array5 below comes after it.
        Button28_Click(100, eventArgs)
        Dim ROWOUT As Integer
        Dim COLTER As Integer
        Dim SELECTEDBOX As Integer
        Dim tempstr As String
        ''Need to send back the selector as ROw & COL
        Dim Loopnum As Integer
        Dim loopcount As Integer
        loopcount = 0


        Dim k As Integer
        ' Finds the first cell index whose array5 count is 2. Once loopcount becomes 1, later
        ' matches are ignored. With counts of 2 at cells 5 and 40, COLTER is 5. If no cell
        ' matches, COLTER stays 0.
        For k = 1 To 81 Step 1
            If Val(array5(30, k)) = 2 And loopcount = 0 Then
                COLTER = k
                loopcount = loopcount + 1
            End If

        Next k

        ' For COLTER = 20, Int(20/9) is 2, so ROWOUT is 3, and LOOPREM is 20 Mod 9 = 2.
        ROWOUT = Int(COLTER / 9) + 1
        LOOPREM = COLTER Mod 9
        Loopnum = COLTER
        ' Val reads only leading digits, so "3a" gives 3 and an empty box gives 0.
        SELECTEDROW = Val(txt_row.Text)
        SELECTEDCOL = Val(txt_col.Text)

        ' Row 3, column 4 gives 18 + 4 = 22. This is the same row-major index cmd_new8_Click uses
        ' for TEXTBOXARRAY.
        SELECTEDBOX = ((SELECTEDROW - 1) * 9) + SELECTEDCOL

        txt_option1.Text = "-"
        txt_option2.Text = "-"
        txt_option3.Text = "-"
        txt_option4.Text = "-"

        ' Str puts a leading space before non-negative numbers, so a candidate of 7 appears as "
        ' 7".
        txt_option1.Text = Str(array5(32, SELECTEDBOX))
        txt_option2.Text = Str(array5(33, SELECTEDBOX))
        txt_option3.Text = Str(array5(34, SELECTEDBOX))
        txt_option4.Text = Str(array5(35, SELECTEDBOX))
        SELECTEDNUMBER1 = array5(32, SELECTEDBOX)
        SELECTEDNUMBER2 = array5(33, SELECTEDBOX)
        SELECTEDNUMBER3 = array5(34, SELECTEDBOX)
        SELECTEDNUMBER4 = array5(35, SELECTEDBOX)
        ' Candidates past the fourth have no slot and are still 0 in array5. They are tallied
        ' here, so the box steps do not take a number for unique that such a cell also holds.
        For k = 1 To 9
            ' Nothing here clears NUMBERCOUNT, so each hint adds to whatever it already holds.
            If array5(k, SELECTEDBOX) = 0 Then NUMBERCOUNT(k) = NUMBERCOUNT(k) + 1
        Next k
        ' SELECTEDNUMBERS keeps the four slots in columns 1 to 4 of row SELECTEDBOXCOUNT. It is
        ' trimmed by the same count as the fields below.
        SELECTEDNUMBERS(SELECTEDBOXCOUNT, 1) = array5(32, SELECTEDBOX)
        SELECTEDNUMBERS(SELECTEDBOXCOUNT, 2) = array5(33, SELECTEDBOX)
        SELECTEDNUMBERS(SELECTEDBOXCOUNT, 3) = array5(34, SELECTEDBOX)
        SELECTEDNUMBERS(SELECTEDBOXCOUNT, 4) = array5(35, SELECTEDBOX)


        ' tempstr is set only for a positive count. For 0 or below it stays Nothing, and the box
        ' shows empty text. The 999 test runs second, so it replaces the number with "X".
        If array5(30, SELECTEDBOX) > 0 Then
            tempstr = Str(array5(30, SELECTEDBOX))
        End If

        If array5(30, SELECTEDBOX) = 999 Then
            tempstr = "X"
        End If

        txt_choicesavailable.Text = tempstr
        ' Counts of 1, 2 and 3 mark the unused option boxes with "X". A count of 2 shows values in
        ' boxes 1 and 2 and "X" in boxes 3 and 4. A count of 4 or 999 leaves all four values
        ' shown.
        If array5(30, SELECTEDBOX) = 1 Then
            txt_option3.Text = "X"
            txt_option2.Text = "X"
            txt_option4.Text = "X"

        End If
        If array5(30, SELECTEDBOX) = 2 Then
            txt_option3.Text = "X"
            txt_option4.Text = "X"

        End If
        If array5(30, SELECTEDBOX) = 3 Then
            txt_option4.Text = "X"

        End If


        ' This zeroes the same unused slots in SELECTEDNUMBERS and the fields, so later readers
        ' see 0 rather than whatever array5 held past the count. With a count of 1, only slot 1
        ' keeps its value.
        If array5(30, SELECTEDBOX) = 1 Then
            SELECTEDNUMBERS(SELECTEDBOXCOUNT, 2) = 0
            SELECTEDNUMBERS(SELECTEDBOXCOUNT, 3) = 0
            SELECTEDNUMBERS(SELECTEDBOXCOUNT, 4) = 0
            SELECTEDNUMBER2 = 0
            SELECTEDNUMBER3 = 0
            SELECTEDNUMBER4 = 0
        End If
        If array5(30, SELECTEDBOX) = 2 Then
            SELECTEDNUMBERS(SELECTEDBOXCOUNT, 3) = 0
            SELECTEDNUMBERS(SELECTEDBOXCOUNT, 4) = 0
            SELECTEDNUMBER3 = 0
            SELECTEDNUMBER4 = 0


        End If
        If array5(30, SELECTEDBOX) = 3 Then
            SELECTEDNUMBERS(SELECTEDBOXCOUNT, 4) = 0
            SELECTEDNUMBER4 = 0


        End If


        Return
    End Sub
    ''' <summary>
    ''' Copies the 81 text boxes row by row into array99. Box (r-1)*9+c goes to array99(r, c), so
    ''' TEXTBOXARRAY(22) lands in array99(3, 4). Val turns an empty box into 0. The handler then
    ''' runs the checksum, refills array99temp and repeats the solver passes.
    ''' </summary>
    Private Sub cmd_new8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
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


        ' The checksum runs between the two copies. array99temp is read again from the text boxes
        ' after it returns, not copied from array99, so it holds the boxes as they stand after the
        ' checksum.
        cmd_checksum_Click(100, eventArgs)
        array99temp(1, 1) = Val(TEXTBOXARRAY(1))
        array99temp(1, 2) = Val(TEXTBOXARRAY(2))
        array99temp(1, 3) = Val(TEXTBOXARRAY(3))
        array99temp(1, 4) = Val(TEXTBOXARRAY(4))
        array99temp(1, 5) = Val(TEXTBOXARRAY(5))
        array99temp(1, 6) = Val(TEXTBOXARRAY(6))
        array99temp(1, 7) = Val(TEXTBOXARRAY(7))
        array99temp(1, 8) = Val(TEXTBOXARRAY(8))
        array99temp(1, 9) = Val(TEXTBOXARRAY(9))
        array99temp(2, 1) = Val(TEXTBOXARRAY(10))
        array99temp(2, 2) = Val(TEXTBOXARRAY(11))
        array99temp(2, 3) = Val(TEXTBOXARRAY(12))
        array99temp(2, 4) = Val(TEXTBOXARRAY(13))
        array99temp(2, 5) = Val(TEXTBOXARRAY(14))
        array99temp(2, 6) = Val(TEXTBOXARRAY(15))
        array99temp(2, 7) = Val(TEXTBOXARRAY(16))
        array99temp(2, 8) = Val(TEXTBOXARRAY(17))
        array99temp(2, 9) = Val(TEXTBOXARRAY(18))
        array99temp(3, 1) = Val(TEXTBOXARRAY(19))
        array99temp(3, 2) = Val(TEXTBOXARRAY(20))
        array99temp(3, 3) = Val(TEXTBOXARRAY(21))
        array99temp(3, 4) = Val(TEXTBOXARRAY(22))
        array99temp(3, 5) = Val(TEXTBOXARRAY(23))
        array99temp(3, 6) = Val(TEXTBOXARRAY(24))
        array99temp(3, 7) = Val(TEXTBOXARRAY(25))
        array99temp(3, 8) = Val(TEXTBOXARRAY(26))
        array99temp(3, 9) = Val(TEXTBOXARRAY(27))
        array99temp(4, 1) = Val(TEXTBOXARRAY(28))
        array99temp(4, 2) = Val(TEXTBOXARRAY(29))
        array99temp(4, 3) = Val(TEXTBOXARRAY(30))
        array99temp(4, 4) = Val(TEXTBOXARRAY(31))
        array99temp(4, 5) = Val(TEXTBOXARRAY(32))
        array99temp(4, 6) = Val(TEXTBOXARRAY(33))
        array99temp(4, 7) = Val(TEXTBOXARRAY(34))
        array99temp(4, 8) = Val(TEXTBOXARRAY(35))
        array99temp(4, 9) = Val(TEXTBOXARRAY(36))
        array99temp(5, 1) = Val(TEXTBOXARRAY(37))
        array99temp(5, 2) = Val(TEXTBOXARRAY(38))
        array99temp(5, 3) = Val(TEXTBOXARRAY(39))
        array99temp(5, 4) = Val(TEXTBOXARRAY(40))
        array99temp(5, 5) = Val(TEXTBOXARRAY(41))
        array99temp(5, 6) = Val(TEXTBOXARRAY(42))
        array99temp(5, 7) = Val(TEXTBOXARRAY(43))
        array99temp(5, 8) = Val(TEXTBOXARRAY(44))
        array99temp(5, 9) = Val(TEXTBOXARRAY(45))
        array99temp(6, 1) = Val(TEXTBOXARRAY(46))
        array99temp(6, 2) = Val(TEXTBOXARRAY(47))
        array99temp(6, 3) = Val(TEXTBOXARRAY(48))
        array99temp(6, 4) = Val(TEXTBOXARRAY(49))
        array99temp(6, 5) = Val(TEXTBOXARRAY(50))
        array99temp(6, 6) = Val(TEXTBOXARRAY(51))
        array99temp(6, 7) = Val(TEXTBOXARRAY(52))
        array99temp(6, 8) = Val(TEXTBOXARRAY(53))
        array99temp(6, 9) = Val(TEXTBOXARRAY(54))
        array99temp(7, 1) = Val(TEXTBOXARRAY(55))
        array99temp(7, 2) = Val(TEXTBOXARRAY(56))
        array99temp(7, 3) = Val(TEXTBOXARRAY(57))
        array99temp(7, 4) = Val(TEXTBOXARRAY(58))
        array99temp(7, 5) = Val(TEXTBOXARRAY(59))
        array99temp(7, 6) = Val(TEXTBOXARRAY(60))
        array99temp(7, 7) = Val(TEXTBOXARRAY(61))
        array99temp(7, 8) = Val(TEXTBOXARRAY(62))
        array99temp(7, 9) = Val(TEXTBOXARRAY(63))
        array99temp(8, 1) = Val(TEXTBOXARRAY(64))
        array99temp(8, 2) = Val(TEXTBOXARRAY(65))
        array99temp(8, 3) = Val(TEXTBOXARRAY(66))
        array99temp(8, 4) = Val(TEXTBOXARRAY(67))
        array99temp(8, 5) = Val(TEXTBOXARRAY(68))
        array99temp(8, 6) = Val(TEXTBOXARRAY(69))
        array99temp(8, 7) = Val(TEXTBOXARRAY(70))
        array99temp(8, 8) = Val(TEXTBOXARRAY(71))
        array99temp(8, 9) = Val(TEXTBOXARRAY(72))
        array99temp(9, 1) = Val(TEXTBOXARRAY(73))
        array99temp(9, 2) = Val(TEXTBOXARRAY(74))
        array99temp(9, 3) = Val(TEXTBOXARRAY(75))
        array99temp(9, 4) = Val(TEXTBOXARRAY(76))
        array99temp(9, 5) = Val(TEXTBOXARRAY(77))
        array99temp(9, 6) = Val(TEXTBOXARRAY(78))
        array99temp(9, 7) = Val(TEXTBOXARRAY(79))
        array99temp(9, 8) = Val(TEXTBOXARRAY(80))
        array99temp(9, 9) = Val(TEXTBOXARRAY(81))


        Dim i As Integer
        ' There are at most 8 passes. Each pass checks sudokutag before its calls, so once the
        ' flag is set the loop sets the info label and stops. If the flag is never set, all 8
        ' passes run two Commandbutton3a_Click calls and then one CommandButton7a_Click.
        For i = 1 To 8 Step 1
            If sudokutag = True Then
                lbl_info.Text = "www.puzzlehelper.example"
                Exit For
            End If
            Commandbutton3a_Click()
            Commandbutton3a_Click()

            CommandButton7a_Click()

        Next

    End Sub

    ''' <summary>
    ''' Resets the option boxes and the count box to the "-" placeholder that the hint writes before
    ''' filling them. It does not touch the SELECTEDNUMBER fields or SELECTEDNUMBERS, so they keep
    ''' the last hint's values.
    ''' </summary>
    Private Sub cmd_clearhint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

        txt_option1.Text = "-"
        txt_option2.Text = "-"
        txt_option3.Text = "-"
        txt_option4.Text = "-"
        txt_choicesavailable.Text = "-"

    End Sub


End Class
