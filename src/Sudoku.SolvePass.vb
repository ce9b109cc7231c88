' Solves as much of a 9x9 Sudoku grid as a fixed run of rule passes allows. The 81 entry strings
' are read into array99, with cell r,c coming from entry (r-1)*9+c, and read again into
' array99temp. Elimination passes and then one SolveBox pass per 3x3 box fill empty cells, and the
' nonzero results are written back to the entries. SolveBox reads the candidate table array5,
' where a 0 at (digit, cell) leaves that digit open, and it reads and writes array99 only inside
' its own box. cmd_checksum_Click runs once after loading and once after the write-back.
Imports System.Data.SqlClient
#If PocketPC = 1 Then
Imports Microsoft.WindowsCE.Forms
#End If
Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole solve in one call without yielding, so the progress boxes change on screen
    ''' only where the loop forces a repaint.
    ''' </summary>
    Private Sub cmd_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' With On Error active, a runtime error here, or one left unhandled in any procedure
        ' called from here, jumps to errorcmdA. Cells already placed in array99 and entries
        ' already rewritten stay as they are.
        On Error GoTo errorcmdA

        ' Val turns each entry into a number, so a blank or non-numeric entry becomes 0, which
        ' every later step treats as an empty cell. Entry n maps to row (n-1)\9+1 and column (n-1)
        ' Mod 9+1, so entry 35 is row 4, column 8.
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
        ' Called with 100 as sender between the two reads of the entries, so array99temp below
        ' reflects the entries as they stand after this call.
        cmd_checksum_Click(100, e)
        ' array99temp is a second copy of the grid. Only its nonzero cells are used later, when
        ' the merge after Commandbutton28a_Click copies them into cells that array99 still holds
        ' as 0.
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

        '010   PRELIMINARY SCAN  column and row eliminations
        Dim pre_flag As Integer = 0
        Dim preliminary As Integer
        ' The upper bound uses a floating division with DEPTH and is converted to the Integer
        ' counter's type. With DEPTH 4 the bound is 10 + 2 = 12 passes, and with DEPTH 0 it is 10
        ' passes.
        For preliminary = 1 To 10 + (DEPTH / 2)
            ' pre_flag cycles 1, 2, 3, 4 and is reset to 0 on 4, so the blue highlight moves
            ' through pro_2, pro_3, pro_4, pro_1 and repeats. The sudokutag check that follows is
            ' made on every pass, and when set it leaves with array99 and array99temp loaded but
            ' nothing solved or written back.
            pre_flag = pre_flag + 1
            '******************************************************************
            '   5a
            '******************************************************************
            '**********************************************
            If sudokutag Then lbl_info.Text = "www.aldelor.example" : Exit Sub
            ' Refresh and Update force the four progress boxes to repaint at once, since no paint
            ' messages are handled while this loop runs. The repaint comes before the colours
            ' below change, so each pass shows the colours set on the previous pass.
            pro_1.Refresh()
            pro_2.Refresh()
            pro_3.Refresh()
            pro_4.Refresh()
            pro_1.Update()
            pro_2.Update()
            pro_3.Update()
            pro_4.Update()
            If pre_flag = 1 Then pro_1.BackColor = Color.White : pro_2.BackColor = Color.Blue : pro_3.BackColor = Color.White : pro_4.BackColor = Color.White
            If pre_flag = 2 Then pro_1.BackColor = Color.White : pro_2.BackColor = Color.White : pro_3.BackColor = Color.Blue : pro_4.BackColor = Color.White
            If pre_flag = 3 Then pro_1.BackColor = Color.White : pro_2.BackColor = Color.White : pro_3.BackColor = Color.White : pro_4.BackColor = Color.Blue
            If pre_flag = 4 Then pre_flag = 0 : pro_1.BackColor = Color.Blue : pro_2.BackColor = Color.White : pro_3.BackColor = Color.White : pro_4.BackColor = Color.White
            '       5a
            '**********************************************
            Commandbutton3a_Click()
            ' The same three calls repeat on every pass, so with a bound of 12
            ' Commandbutton3a_Click runs 24 times and CommandButton7a_Click 12 times before any
            ' box pass starts.
            Commandbutton3a_Click()
            CommandButton7a_Click()
        Next preliminary

        ' The box passes run in the order 7, 1, 2, 3, 4, 9, 8, 6, 5. SolveBox reads array99 only
        ' inside its own box and never writes array5, so no box pass sees another's placements and
        ' this order does not change the result. The 100 passed as sender is unused by these
        ' handlers.
        CommandButton9a_Click()
        '***********************************************************************
        '   3a
        '***********************************************************************
        '**********************************************
        Button3a_Click(100, e)
        '**********************************************
        '       4a
        '**********************************************
        Button4a_Click(100, e)
        '**********************************************
        '       5a
        '**********************************************
        Button5a_Click(100, e)
        '**********************************************
        '       6a
        '**********************************************
        Button6a_Click(100, e)
        '**********************************************
        '       11a
        '**********************************************
        Button11a_Click(100, e)
        '**********************************************
        '       10a
        '**********************************************
        Button10a_Click(100, e)
        '**********************************************
        '       8a
        '**********************************************
        Button8a_Click(100, e)
        '**********************************************
        '       7a
        '**********************************************
        Button7a_Click(100, e)
        ' Runs after all nine box passes and before the snapshot merge below.
        Commandbutton28a_Click()
        ' A cell still 0 in array99 but nonzero in array99temp takes the array99temp value, so
        ' array99temp(2,5) = 7 with array99(2,5) = 0 gives array99(2,5) = 7. A cell already
        ' nonzero in array99 keeps its value even where array99temp differs. Here flag is the
        ' column and flag1 the row.
        For flag = 1 To 9
            For flag1 = 1 To 9
                If array99temp(flag1, flag) > 0 And array99(flag1, flag) = 0 Then
                    array99(flag1, flag) = array99temp(flag1, flag)
                End If
            Next flag1
        Next flag

        ' Only nonzero cells are written back, so a cell left at 0 keeps its entry's text
        ' unchanged. Str gives a positive number a leading space, so 5 becomes " 5", which Val
        ' reads back as 5 on the next run.
        If array99(1, 1) = 0 Then
        Else : TEXTBOXARRAY(1) = Str(array99(1, 1))
        End If
        If array99(1, 2) = 0 Then
        Else : TEXTBOXARRAY(2) = Str(array99(1, 2))
        End If
        If array99(1, 3) = 0 Then
        Else : TEXTBOXARRAY(3) = Str(array99(1, 3))
        End If
        If array99(1, 4) = 0 Then
        Else : TEXTBOXARRAY(4) = Str(array99(1, 4))
        End If
        If array99(1, 5) = 0 Then
        Else : TEXTBOXARRAY(5) = Str(array99(1, 5))
        End If
        If array99(1, 6) = 0 Then
        Else : TEXTBOXARRAY(6) = Str(array99(1, 6))
        End If
        If array99(1, 7) = 0 Then
        Else : TEXTBOXARRAY(7) = Str(array99(1, 7))
        End If
        If array99(1, 8) = 0 Then
        Else : TEXTBOXARRAY(8) = Str(array99(1, 8))
        End If
        If array99(1, 9) = 0 Then
        Else : TEXTBOXARRAY(9) = Str(array99(1, 9))
        End If
        If array99(2, 1) = 0 Then
        Else : TEXTBOXARRAY(10) = Str(array99(2, 1))
        End If
        If array99(2, 2) = 0 Then
        Else : TEXTBOXARRAY(11) = Str(array99(2, 2))
        End If
        If array99(2, 3) = 0 Then
        Else : TEXTBOXARRAY(12) = Str(array99(2, 3))
        End If
        If array99(2, 4) = 0 Then
        Else : TEXTBOXARRAY(13) = Str(array99(2, 4))
        End If
        If array99(2, 5) = 0 Then
        Else : TEXTBOXARRAY(14) = Str(array99(2, 5))
        End If
        If array99(2, 6) = 0 Then
        Else : TEXTBOXARRAY(15) = Str(array99(2, 6))
        End If
        If array99(2, 7) = 0 Then
        Else : TEXTBOXARRAY(16) = Str(array99(2, 7))
        End If
        If array99(2, 8) = 0 Then
        Else : TEXTBOXARRAY(17) = Str(array99(2, 8))
        End If
        If array99(2, 9) = 0 Then
        Else : TEXTBOXARRAY(18) = Str(array99(2, 9))
        End If
        If array99(3, 1) = 0 Then
        Else : TEXTBOXARRAY(19) = Str(array99(3, 1))
        End If
        If array99(3, 2) = 0 Then
        Else : TEXTBOXARRAY(20) = Str(array99(3, 2))
        End If
        If array99(3, 3) = 0 Then
        Else : TEXTBOXARRAY(21) = Str(array99(3, 3))
        End If
        If array99(3, 4) = 0 Then
        Else : TEXTBOXARRAY(22) = Str(array99(3, 4))
        End If
        If array99(3, 5) = 0 Then
        Else : TEXTBOXARRAY(23) = Str(array99(3, 5))
        End If
        If array99(3, 6) = 0 Then
        Else : TEXTBOXARRAY(24) = Str(array99(3, 6))
        End If
        If array99(3, 7) = 0 Then
        Else : TEXTBOXARRAY(25) = Str(array99(3, 7))
        End If
        If array99(3, 8) = 0 Then
        Else : TEXTBOXARRAY(26) = Str(array99(3, 8))
        End If
        If array99(3, 9) = 0 Then
        Else : TEXTBOXARRAY(27) = Str(array99(3, 9))
        End If
        If array99(4, 1) = 0 Then
        Else : TEXTBOXARRAY(28) = Str(array99(4, 1))
        End If
        If array99(4, 2) = 0 Then
        Else : TEXTBOXARRAY(29) = Str(array99(4, 2))
        End If
        If array99(4, 3) = 0 Then
        Else : TEXTBOXARRAY(30) = Str(array99(4, 3))
        End If
        If array99(4, 4) = 0 Then
        Else : TEXTBOXARRAY(31) = Str(array99(4, 4))
        End If
        If array99(4, 5) = 0 Then
        Else : TEXTBOXARRAY(32) = Str(array99(4, 5))
        End If
        If array99(4, 6) = 0 Then
        Else : TEXTBOXARRAY(33) = Str(array99(4, 6))
        End If
        If array99(4, 7) = 0 Then
        Else : TEXTBOXARRAY(34) = Str(array99(4, 7))
        End If
        If array99(4, 8) = 0 Then
        Else : TEXTBOXARRAY(35) = Str(array99(4, 8))
        End If
        If array99(4, 9) = 0 Then
        Else : TEXTBOXARRAY(36) = Str(array99(4, 9))
        End If
        If array99(5, 1) = 0 Then
        Else : TEXTBOXARRAY(37) = Str(array99(5, 1))
        End If
        If array99(5, 2) = 0 Then
        Else : TEXTBOXARRAY(38) = Str(array99(5, 2))
        End If
        If array99(5, 3) = 0 Then
        Else : TEXTBOXARRAY(39) = Str(array99(5, 3))
        End If
        If array99(5, 4) = 0 Then
        Else : TEXTBOXARRAY(40) = Str(array99(5, 4))
        End If
        If array99(5, 5) = 0 Then
        Else : TEXTBOXARRAY(41) = Str(array99(5, 5))
        End If
        If array99(5, 6) = 0 Then
        Else : TEXTBOXARRAY(42) = Str(array99(5, 6))
        End If
        If array99(5, 7) = 0 Then
        Else : TEXTBOXARRAY(43) = Str(array99(5, 7))
        End If
        If array99(5, 8) = 0 Then
        Else : TEXTBOXARRAY(44) = Str(array99(5, 8))
        End If
        If array99(5, 9) = 0 Then
        Else : TEXTBOXARRAY(45) = Str(array99(5, 9))
        End If
        If array99(6, 1) = 0 Then
        Else : TEXTBOXARRAY(46) = Str(array99(6, 1))
        End If
        If array99(6, 2) = 0 Then
        Else : TEXTBOXARRAY(47) = Str(array99(6, 2))
        End If
        If array99(6, 3) = 0 Then
        Else : TEXTBOXARRAY(48) = Str(array99(6, 3))
        End If
        If array99(6, 4) = 0 Then
        Else : TEXTBOXARRAY(49) = Str(array99(6, 4))
        End If
        If array99(6, 5) = 0 Then
        Else : TEXTBOXARRAY(50) = Str(array99(6, 5))
        End If
        If array99(6, 6) = 0 Then
        Else : TEXTBOXARRAY(51) = Str(array99(6, 6))
        End If
        If array99(6, 7) = 0 Then
        Else : TEXTBOXARRAY(52) = Str(array99(6, 7))
        End If
        If array99(6, 8) = 0 Then
        Else : TEXTBOXARRAY(53) = Str(array99(6, 8))
        End If
        If array99(6, 9) = 0 Then
        Else : TEXTBOXARRAY(54) = Str(array99(6, 9))
        End If
        If array99(7, 1) = 0 Then
        Else : TEXTBOXARRAY(55) = Str(array99(7, 1))
        End If
        If array99(7, 2) = 0 Then
        Else : TEXTBOXARRAY(56) = Str(array99(7, 2))
        End If
        If array99(7, 3) = 0 Then
        Else : TEXTBOXARRAY(57) = Str(array99(7, 3))
        End If
        If array99(7, 4) = 0 Then
        Else : TEXTBOXARRAY(58) = Str(array99(7, 4))
        End If
        If array99(7, 5) = 0 Then
        Else : TEXTBOXARRAY(59) = Str(array99(7, 5))
        End If
        If array99(7, 6) = 0 Then
        Else : TEXTBOXARRAY(60) = Str(array99(7, 6))
        End If
        If array99(7, 7) = 0 Then
        Else : TEXTBOXARRAY(61) = Str(array99(7, 7))
        End If
        If array99(7, 8) = 0 Then
        Else : TEXTBOXARRAY(62) = Str(array99(7, 8))
        End If
        If array99(7, 9) = 0 Then
        Else : TEXTBOXARRAY(63) = Str(array99(7, 9))
        End If
        If array99(8, 1) = 0 Then
        Else : TEXTBOXARRAY(64) = Str(array99(8, 1))
        End If
        If array99(8, 2) = 0 Then
        Else : TEXTBOXARRAY(65) = Str(array99(8, 2))
        End If
        If array99(8, 3) = 0 Then
        Else : TEXTBOXARRAY(66) = Str(array99(8, 3))
        End If
        If array99(8, 4) = 0 Then
        Else : TEXTBOXARRAY(67) = Str(array99(8, 4))
        End If
        If array99(8, 5) = 0 Then
        Else : TEXTBOXARRAY(68) = Str(array99(8, 5))
        End If
        If array99(8, 6) = 0 Then
        Else : TEXTBOXARRAY(69) = Str(array99(8, 6))
        End If
        If array99(8, 7) = 0 Then
        Else : TEXTBOXARRAY(70) = Str(array99(8, 7))
        End If
        If array99(8, 8) = 0 Then
        Else : TEXTBOXARRAY(71) = Str(array99(8, 8))
        End If
        If array99(8, 9) = 0 Then
        Else : TEXTBOXARRAY(72) = Str(array99(8, 9))
        End If
        If array99(9, 1) = 0 Then
        Else : TEXTBOXARRAY(73) = Str(array99(9, 1))
        End If
        If array99(9, 2) = 0 Then
        Else : TEXTBOXARRAY(74) = Str(array99(9, 2))
        End If
        If array99(9, 3) = 0 Then
        Else : TEXTBOXARRAY(75) = Str(array99(9, 3))
        End If
        If array99(9, 4) = 0 Then
        Else : TEXTBOXARRAY(76) = Str(array99(9, 4))
        End If
        If array99(9, 5) = 0 Then
        Else : TEXTBOXARRAY(77) = Str(array99(9, 5))
        End If
        If array99(9, 6) = 0 Then
        Else : TEXTBOXARRAY(78) = Str(array99(9, 6))
        End If
        If array99(9, 7) = 0 Then
        Else : TEXTBOXARRAY(79) = Str(array99(9, 7))
        End If
        If array99(9, 8) = 0 Then
        Else : TEXTBOXARRAY(80) = Str(array99(9, 8))
        End If
        If array99(9, 9) = 0 Then
        Else : TEXTBOXARRAY(81) = Str(array99(9, 9))
        End If
        ' The checksum runs a second time, now on the rewritten entries.
        cmd_checksum_Click(100, e)
        ' Stops the normal path from falling into the error label below.
        Exit Sub
errorcmdA:
        ' The message names the routine only and shows no error detail. Work done before the error
        ' is not undone.
        MsgBox("Error in errorcmdA routine", MsgBoxStyle.Information)

    End Sub

    ''' <summary>
    ''' The deeper steps 3 to 11 are the nine 3x3 boxes in reading order, Button3a_Click box 1 to
    ''' Button11a_Click box 9. Each places digits into its box's empty cells of array99.
    ''' </summary>
    Private Sub Button3a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Box 1 spans rows 1-3 and columns 1-3.
        SolveBox(1)
    End Sub
    Private Sub Button4a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Box 2 spans rows 1-3 and columns 4-6.
        SolveBox(2)
    End Sub
    Private Sub Button5a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Box 3 spans rows 1-3 and columns 7-9.
        SolveBox(3)
    End Sub
    Private Sub Button6a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Box 4 spans rows 4-6 and columns 1-3.
        SolveBox(4)
    End Sub
    Private Sub Button7a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Box 5 spans rows 4-6 and columns 4-6, the centre box.
        SolveBox(5)
    End Sub
    Private Sub Button8a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Box 6 spans rows 4-6 and columns 7-9.
        SolveBox(6)
    End Sub
    ''' <summary>
    ''' Takes no arguments, unlike the other box handlers, so cmd_A_Click calls it without sender or
    ''' e. Box 7 spans rows 7-9 and columns 1-3.
    ''' </summary>
    Private Sub CommandButton9a_Click()
        SolveBox(7)
    End Sub
    Private Sub Button10a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Box 8 spans rows 7-9 and columns 4-6.
        SolveBox(8)
    End Sub
    Private Sub Button11a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Box 9 spans rows 7-9 and columns 7-9.
        SolveBox(9)
    End Sub

    ''' <summary>
    ''' From the eliminations in array5, a cell of the box with one digit left gets it, and a digit
    ''' missing from the box that only one empty cell can take goes there.
    ''' </summary>
    Private Sub SolveBox(ByVal box As Integer)
        ' All six locals are Integer. place holds a digit in the first loop and a box position k
        ' in the second.
        Dim i, k, row, col, count, place As Integer
        ' Finds the top-left cell of the box. For box 6, row = (5\3)*3+1 = 4 and col = (5 Mod
        ' 3)*3+1 = 7, so the box spans rows 4-6 and columns 7-9.
        row = ((box - 1) \ 3) * 3 + 1 : col = ((box - 1) Mod 3) * 3 + 1
        ' k runs 0 to 8 in reading order within the box. Since \ and Mod bind tighter than +, the
        ' cell is (row + k\3, col + k Mod 3), so k = 5 is one row down and two columns right of
        ' the corner.
        For k = 0 To 8
            If array99(row + k \ 3, col + k Mod 3) = 0 Then
                count = 0
                For i = 1 To 9
                    ' array5's second index is the cell number (r-1)*9+c, the same numbering as
                    ' the entries, so cell (4,7) is 34. count tallies the digits whose entry is 0,
                    ' meaning not ruled out, and place keeps the last such digit.
                    If array5(i, (row + k \ 3 - 1) * 9 + col + k Mod 3) = 0 Then count = count + 1 : place = i
                Next i
                ' With exactly one open digit the cell takes it, and with none or with two or more
                ' it stays 0. array5 is not updated here, so the second loop still sees the old
                ' candidates for the other cells.
                If count = 1 Then array99(row + k \ 3, col + k Mod 3) = place
            End If
        Next k
        ' For each digit, the second loop counts the empty cells of the box where array5 leaves
        ' that digit open.
        For i = 1 To 9
            count = 0
            For k = 0 To 8
                ' A digit already in the box, including one just placed by the first loop, sets
                ' count to 9. Later increments only raise it, so count can never end at 1 and the
                ' digit is not placed twice.
                If array99(row + k \ 3, col + k Mod 3) = i Then count = 9
                ' Here place records the box position k rather than a digit. When count ends at 1,
                ' it is the only open position for digit i.
                If array99(row + k \ 3, col + k Mod 3) = 0 And array5(i, (row + k \ 3 - 1) * 9 + col + k Mod 3) = 0 Then count = count + 1 : place = k
            Next k
            ' If digit 3 is absent and only position k = 4 is empty with array5(3, that cell) = 0,
            ' the centre cell (row+1, col+1) gets 3. Digits are tried 1 to 9, so when two digits
            ' share the same single cell the lower one takes it and the higher then finds no open
            ' cell.
            If count = 1 Then array99(row + place \ 3, col + place Mod 3) = i
        Next i
    End Sub
End Class
