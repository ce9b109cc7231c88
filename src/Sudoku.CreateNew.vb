Option Strict Off
Option Explicit On

Imports System.Drawing.Color
Imports System.Drawing.SystemColors
Imports System.Data.OleDb
Imports PictureBoxPlus

Partial Friend Class Sudoku
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Turns the completed grid in TEXTBOXARRAY into a puzzle. It relabels digits with two pair
	''' swaps on each of 20 passes, then blanks one of nine fixed cell sets chosen by
	''' RANDOMSEED1. Relabeling keeps a valid grid valid, since every row, column and box still
	''' holds each digit once.
	''' </summary>
	Private Sub cmd_createcode_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		' Holds the current seconds of the system clock as text. On each pass, count takes its
		' last character from it, so "47" gives 7 and "5" gives 5.
		Dim msg As String
        ' The first digit of the first swapped pair. It is refreshed on each pass and, by the rule
        ' below, always lands in 1 to 9.
        Dim count As Integer
        ' Number of cells that read as 0 on the first pass. Any nonzero total stops the method
        ' before anything is changed.
        Dim cCount As Integer
        ' a and b serve first as loop counters for the blank check and later hold seed digits for
        ' the message.
        Dim a, b, c, d, temp, SEED As Integer ' new variables for random puzzle
        Dim arrayX(9, 9) As Object
		
		' Setting Checked to True then False raises CheckedChanged for each actual change and
		' leaves the box unchecked. Update repaints in between, so both states are drawn.
		CheckBox1.Checked = True
		CheckBox1.Update()
		CheckBox1.Checked = False
		CheckBox1.Update()
		' Refresh invalidates the box and repaints it at once, so the unchecked state is drawn
		' before the 20 passes begin.
		CheckBox1.Refresh()
		
		'=================================================================================================================================
		'=================================================================================================================================
		
		For x = 1 To 20
			
			' Each of the 20 passes rereads the grid from the text boxes, so the swaps written
			' back at the end of one pass build on those of the pass before. Cell (r, c) maps to
			' TEXTBOXARRAY((r - 1) * 9 + c), so row 4, column 6 is 33.
			array99(1, 1) = Val(TEXTBOXARRAY(1))
			array99(1, 2) = Val(TEXTBOXARRAY(2))
			array99(1, 3) = Val(TEXTBOXARRAY(3))
			array99(1, 4) = Val(TEXTBOXARRAY(4))
			array99(1, 5) = Val(TEXTBOXARRAY(5))
			array99(1, 6) = Val(TEXTBOXARRAY(6))
			array99(1, 7) = Val(TEXTBOXARRAY(7))
			array99(1, 8) = Val(TEXTBOXARRAY(8))
			array99(1, 9) = Val(TEXTBOXARRAY(9))
			
			' Row 2 begins at index 10, one past the nine boxes of row 1. Each later row starts 9
			' further on.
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
			
			' Row 5 is the middle row of the grid. Its centre cell, row 5 column 5, is
			' TEXTBOXARRAY(41).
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
			
			' The last row takes indexes 73 to 81, so TEXTBOXARRAY(81) is the bottom right cell.
			array99(9, 1) = Val(TEXTBOXARRAY(73))
			array99(9, 2) = Val(TEXTBOXARRAY(74))
			array99(9, 3) = Val(TEXTBOXARRAY(75))
			array99(9, 4) = Val(TEXTBOXARRAY(76))
			array99(9, 5) = Val(TEXTBOXARRAY(77))
			array99(9, 6) = Val(TEXTBOXARRAY(78))
			array99(9, 7) = Val(TEXTBOXARRAY(79))
			array99(9, 8) = Val(TEXTBOXARRAY(80))
			array99(9, 9) = Val(TEXTBOXARRAY(81))
			'''==============================================================
			
			If x = 1 Then
				' go thru the loop to see if there are any blank squares
				
                'UPGRADED TO ALLOW CHECK FOR ERRORS
                cCount = 0
                ' Val returns 0 for an empty or non-numeric box, so such cells count as blank.
                ' Only the first pass checks, because later passes read back values this method
                ' wrote itself.
                For a = 1 To 9
                    ' The loops visit all 81 cells without stopping at the first blank, so cCount
                    ' ends as the full number of blank cells.
                    For b = 1 To 9
                        ' Only a value of exactly 0 counts here. A box that reads as any other
                        ' number counts as filled.
                        If array99(a, b) = 0 Then
                            cCount = cCount + 1
                        End If
                    Next
                Next

                ' This exit comes before any swap or write-back, so the text boxes are left
                ' untouched.
                If cCount > 0 Then
                    ' The Information style shows a single OK button, and MsgBox blocks until the
                    ' user closes it.
                    MsgBox("To generate a new Sudoku puzzle, please load/enter a valid completed puzzle", MsgBoxStyle.Information)
                    ' Leaving here also leaves RANDOMSEED1 as it was, because the seed adjustments
                    ' below have not run yet.
                    Exit Sub
                End If
			End If
			' end of error checking

        'GENERATE A COMPLETELY NEW/RANDOM SUDOKU PUZZLE
        msg = CStr(Now.Second) 'get the seconds of the system time
        ' If the seconds end in 0, Val returns 0 and the next lines turn count into 5. count
        ' therefore always lies in 1 to 9.
        count = Val(Mid(msg, Len(msg), 1)) ' get last character of the time string and store it
        If count = 0 Then ' if last digit is "0"..
            count = 5 ' .. then store "5"
        End If
        ' RANDOMSEED1 is held outside this method, so its value carries over from pass to pass and
        ' from one click to the next.
        If RANDOMSEED1 = 0 Then RANDOMSEED1 = 3 ' initial pass for # = 0, make # = 3
        ' Worked example: RANDOMSEED1 = 4 and count = 4 turn RANDOMSEED1 into 5, so the first swap
        ' trades two different digits.
        If RANDOMSEED1 = count Then RANDOMSEED1 = RANDOMSEED1 + 1 ' randseed can't be same as count
        ' If both RANDOMSEED1 and count are 9, the line above gives 10 and this line sets it back
        ' to 9, equal to count again. Traced through the swap below, every 9 then becomes 1001 and
        ' returns as 9, so that pair leaves the grid unchanged.
        If RANDOMSEED1 = 10 Then RANDOMSEED1 = 9 ' randseed cannot be "10"
        ' Worked example: RANDOMSEED1 = 3 and count = 5 give temp = 4 and d = 6, so 3 and 5 trade
        ' places, then 4 and 6. temp moves on by one each pass, so the passes do not undo each
        ' other.
        temp = (RANDOMSEED1 + x - 1) Mod 9 + 1 ' 2nd random digit
        ' count runs from 1 to 9, so d runs from 2 to 10. Only count = 9 reaches the wrap below,
        ' and it gives d = 3.
        d = count + 1 ' 4th random digit (3rd is count)
        ' Wrapping keeps temp and d inside 1 to 9. Left at 10, the swap would turn every cell
        ' holding the other digit into 10.
        If temp = 10 Then temp = 7
        If d = 10 Then d = 3

        ' Only the first pass's values are kept for the message. a and b must be assigned after
        ' the blank check above, because that check uses them as loop counters.
        If x = 1 Then
            ' SEED keeps RANDOMSEED1 as this first pass used it, for the message after the loop.
            SEED = RANDOMSEED1
            ' a, b and c take count, temp and d of the first pass, so the message lists both
            ' swapped pairs in the order the swaps ran.
            a = count
            b = temp
            c = d
        End If

        'SWAPPING NUMBERS
        For I = 1 To 9
            ' Every cell is visited. When the loop ends, no cell holds count or RANDOMSEED1: each
            ' count is now 1001, and each RANDOMSEED1 is now 1002, or 1001 when the two digits are
            ' equal.
            For L = 1 To 9
                ' Each swap goes through placeholders 1001 to 1004, which lie outside the digits 1
                ' to 9. Replacing count with RANDOMSEED1 directly would merge the two digits into
                ' one. Both Ifs run on the same cell in order, but a cell already set to 1001 can
                ' no longer match RANDOMSEED1.
                If array99(I, L) = count Then array99(I, L) = 1001 ' make dummy number temporarily
                If array99(I, L) = RANDOMSEED1 Then array99(I, L) = 1002 ' make dummy number temporarily
            Next L
        Next I

        ' dump_Click runs here while the grid still holds 1001 and 1002 in place of the two digits
        ' being swapped.
        Call dump_Click(100, eventArgs) ' show/confirm swap

        For I = 1 To 9
            For L = 1 To 9
                ' Worked example, count = 5 and RANDOMSEED1 = 3: every 5 became 1001 and is now 3,
                ' and every 3 became 1002 and is now 5.
                If array99(I, L) = 1001 Then array99(I, L) = RANDOMSEED1
                ' A cell just set to RANDOMSEED1 by the line above can't equal 1002, so each
                ' placeholder is turned back exactly once.
                If array99(I, L) = 1002 Then array99(I, L) = count
            Next L
        Next I

        'SWAPPING A SECOND PAIR OF NUMBERS
        For I = 1 To 9
            ' The second pair repeats the mark-then-restore scheme of the first pair, using its
            ' own placeholders 1003 and 1004.
            For L = 1 To 9
                ' The second pair is swapped only after the first is complete. If temp or d equals
                ' count or RANDOMSEED1, the result is still a one-to-one relabeling of digits,
                ' just a composed one.
                If array99(I, L) = temp Then array99(I, L) = 1003
                If array99(I, L) = d Then array99(I, L) = 1004
            Next L
        Next I

        For I = 1 To 9
            For L = 1 To 9
                ' Each 1003 takes d and each 1004 takes temp, so in the example every former 4 is
                ' now 6 and every former 6 is now 4. When temp equals d, both end up as 1003 and
                ' come back unchanged.
                If array99(I, L) = 1003 Then array99(I, L) = d
                If array99(I, L) = 1004 Then array99(I, L) = temp
            Next L
        Next I

        ' Both pairs are now complete, so the grid here holds only relabeled digits. dump_Click
        ' runs twice on each pass, 40 times over the 20 passes.
        Call dump_Click(100, eventArgs) ' show/confirm swap

        ' Str gives positive numbers a leading space, e.g. Str(7) is " 7", and Val reads that back
        ' as 7 on the next pass. Cells holding 0 are skipped, so their text box keeps whatever
        ' text it had.
        If array99(1, 1) = 0 Then
            ' The GoTo jumps to the label right after the assignment and skips only this cell.
            ' Each of the 81 blocks below follows this pattern, with label ntN placed after the
            ' write to TEXTBOXARRAY(N).
            GoTo nt1_Renamed
        End If
        ' The first-pass check leaves no zeros, and the swaps only exchange values in 1 to 9 while
        ' RANDOMSEED1 lies in that range. Under those conditions none of these tests is true, and
        ' every one of the 81 boxes is rewritten on each pass.
        TEXTBOXARRAY(1) = Str(array99(1, 1))
' Control reaches each label either by the GoTo or by falling through after the write, so it
' always moves on to the next cell's test.
nt1_Renamed:
        If array99(1, 2) = 0 Then
            GoTo nt2_Renamed
        End If
        TEXTBOXARRAY(2) = Str(array99(1, 2))
nt2_Renamed:
        If array99(1, 3) = 0 Then
            GoTo nt3_Renamed
        End If
        TEXTBOXARRAY(3) = Str(array99(1, 3))
nt3_Renamed:
        If array99(1, 4) = 0 Then
            GoTo nt4_Renamed
        End If
        TEXTBOXARRAY(4) = Str(array99(1, 4))
nt4_Renamed:
        If array99(1, 5) = 0 Then
            GoTo nt5_Renamed
        End If
        TEXTBOXARRAY(5) = Str(array99(1, 5))
nt5_Renamed:
        If array99(1, 6) = 0 Then
            GoTo nt6_Renamed
        End If
        TEXTBOXARRAY(6) = Str(array99(1, 6))
nt6_Renamed:
        If array99(1, 7) = 0 Then
            GoTo nt7_Renamed
        End If
        TEXTBOXARRAY(7) = Str(array99(1, 7))
nt7_Renamed:
        If array99(1, 8) = 0 Then
            GoTo nt8_Renamed
        End If
        TEXTBOXARRAY(8) = Str(array99(1, 8))
nt8_Renamed:
        If array99(1, 9) = 0 Then
            GoTo nt9_Renamed
        End If
        TEXTBOXARRAY(9) = Str(array99(1, 9))
nt9_Renamed:
        ' Row 2 of array99 goes back to boxes 10 to 18, the same indexes it was read from at the
        ' top of the pass, so each value returns to its own box.
        If array99(2, 1) = 0 Then
            GoTo nt10_Renamed
        End If
        TEXTBOXARRAY(10) = Str(array99(2, 1))
nt10_Renamed:
        If array99(2, 2) = 0 Then
            GoTo nt11_Renamed
        End If
        TEXTBOXARRAY(11) = Str(array99(2, 2))
nt11_Renamed:
        If array99(2, 3) = 0 Then
            GoTo nt12_Renamed
        End If
        TEXTBOXARRAY(12) = Str(array99(2, 3))
nt12_Renamed:
        If array99(2, 4) = 0 Then
            GoTo nt13_Renamed
        End If
        TEXTBOXARRAY(13) = Str(array99(2, 4))
nt13_Renamed:
        If array99(2, 5) = 0 Then
            GoTo nt14_Renamed
        End If
        TEXTBOXARRAY(14) = Str(array99(2, 5))
nt14_Renamed:
        If array99(2, 6) = 0 Then
            GoTo nt15_Renamed
        End If
        TEXTBOXARRAY(15) = Str(array99(2, 6))
nt15_Renamed:
        If array99(2, 7) = 0 Then
            GoTo nt16_Renamed
        End If
        TEXTBOXARRAY(16) = Str(array99(2, 7))
nt16_Renamed:
        If array99(2, 8) = 0 Then
            GoTo nt17_Renamed
        End If
        TEXTBOXARRAY(17) = Str(array99(2, 8))
nt17_Renamed:
        If array99(2, 9) = 0 Then
            GoTo nt18_Renamed
        End If
        TEXTBOXARRAY(18) = Str(array99(2, 9))
nt18_Renamed:
        ' Row 3 goes to boxes 19 to 27, which completes the top band of three 3x3 boxes.
        If array99(3, 1) = 0 Then
            GoTo nt19_Renamed
        End If
        TEXTBOXARRAY(19) = Str(array99(3, 1))
nt19_Renamed:
        If array99(3, 2) = 0 Then
            GoTo nt20_Renamed
        End If
        TEXTBOXARRAY(20) = Str(array99(3, 2))
nt20_Renamed:
        If array99(3, 3) = 0 Then
            GoTo nt21_Renamed
        End If
        TEXTBOXARRAY(21) = Str(array99(3, 3))
nt21_Renamed:
        If array99(3, 4) = 0 Then
            GoTo nt22_Renamed
        End If
        TEXTBOXARRAY(22) = Str(array99(3, 4))
nt22_Renamed:
        If array99(3, 5) = 0 Then
            GoTo nt23_Renamed
        End If
        TEXTBOXARRAY(23) = Str(array99(3, 5))
nt23_Renamed:
        If array99(3, 6) = 0 Then
            GoTo nt24_Renamed
        End If
        TEXTBOXARRAY(24) = Str(array99(3, 6))
nt24_Renamed:
        If array99(3, 7) = 0 Then
            GoTo nt25_Renamed
        End If
        TEXTBOXARRAY(25) = Str(array99(3, 7))
nt25_Renamed:
        If array99(3, 8) = 0 Then
            GoTo nt26_Renamed
        End If
        TEXTBOXARRAY(26) = Str(array99(3, 8))
nt26_Renamed:
        If array99(3, 9) = 0 Then
            GoTo nt27_Renamed
        End If
        TEXTBOXARRAY(27) = Str(array99(3, 9))
nt27_Renamed:
        ' Row 4 starts the middle band and goes to boxes 28 to 36.
        If array99(4, 1) = 0 Then
            GoTo nt28_Renamed
        End If
        TEXTBOXARRAY(28) = Str(array99(4, 1))
nt28_Renamed:
        If array99(4, 2) = 0 Then
            GoTo nt29_Renamed
        End If
        TEXTBOXARRAY(29) = Str(array99(4, 2))
nt29_Renamed:
        If array99(4, 3) = 0 Then
            GoTo nt30_Renamed
        End If
        TEXTBOXARRAY(30) = Str(array99(4, 3))
nt30_Renamed:
        If array99(4, 4) = 0 Then
            GoTo nt31_Renamed
        End If
        TEXTBOXARRAY(31) = Str(array99(4, 4))
nt31_Renamed:
        If array99(4, 5) = 0 Then
            GoTo nt32_Renamed
        End If
        TEXTBOXARRAY(32) = Str(array99(4, 5))
nt32_Renamed:
        If array99(4, 6) = 0 Then
            GoTo nt33_Renamed
        End If
        TEXTBOXARRAY(33) = Str(array99(4, 6))
nt33_Renamed:
        If array99(4, 7) = 0 Then
            GoTo nt34_Renamed
        End If
        TEXTBOXARRAY(34) = Str(array99(4, 7))
nt34_Renamed:
        If array99(4, 8) = 0 Then
            GoTo nt35_Renamed
        End If
        TEXTBOXARRAY(35) = Str(array99(4, 8))
nt35_Renamed:
        If array99(4, 9) = 0 Then
            GoTo nt36_Renamed
        End If
        TEXTBOXARRAY(36) = Str(array99(4, 9))
nt36_Renamed:
        ' Row 5 goes to boxes 37 to 45. Box 41 is the centre cell of the grid.
        If array99(5, 1) = 0 Then
            GoTo nt37_Renamed
        End If
        TEXTBOXARRAY(37) = Str(array99(5, 1))
nt37_Renamed:
        If array99(5, 2) = 0 Then
            GoTo nt38_Renamed
        End If
        TEXTBOXARRAY(38) = Str(array99(5, 2))
nt38_Renamed:
        If array99(5, 3) = 0 Then
            GoTo nt39_Renamed
        End If
        TEXTBOXARRAY(39) = Str(array99(5, 3))
nt39_Renamed:
        If array99(5, 4) = 0 Then
            GoTo nt40_Renamed
        End If
        TEXTBOXARRAY(40) = Str(array99(5, 4))
nt40_Renamed:
        If array99(5, 5) = 0 Then
            GoTo nt41_Renamed
        End If
        TEXTBOXARRAY(41) = Str(array99(5, 5))
nt41_Renamed:
        If array99(5, 6) = 0 Then
            GoTo nt42_Renamed
        End If
        TEXTBOXARRAY(42) = Str(array99(5, 6))
nt42_Renamed:
        If array99(5, 7) = 0 Then
            GoTo nt43_Renamed
        End If
        TEXTBOXARRAY(43) = Str(array99(5, 7))
nt43_Renamed:
        If array99(5, 8) = 0 Then
            GoTo nt44_Renamed
        End If
        TEXTBOXARRAY(44) = Str(array99(5, 8))
nt44_Renamed:
        If array99(5, 9) = 0 Then
            GoTo nt45_Renamed
        End If
        TEXTBOXARRAY(45) = Str(array99(5, 9))
nt45_Renamed:
        ' Row 6 goes to boxes 46 to 54 and ends the middle band.
        If array99(6, 1) = 0 Then
            GoTo nt46_Renamed
        End If
        TEXTBOXARRAY(46) = Str(array99(6, 1))
nt46_Renamed:
        If array99(6, 2) = 0 Then
            GoTo nt47_Renamed
        End If
        TEXTBOXARRAY(47) = Str(array99(6, 2))
nt47_Renamed:
        If array99(6, 3) = 0 Then
            GoTo nt48_Renamed
        End If
        TEXTBOXARRAY(48) = Str(array99(6, 3))
nt48_Renamed:
        If array99(6, 4) = 0 Then
            GoTo nt49_Renamed
        End If
        TEXTBOXARRAY(49) = Str(array99(6, 4))
nt49_Renamed:
        If array99(6, 5) = 0 Then
            GoTo nt50_Renamed
        End If
        TEXTBOXARRAY(50) = Str(array99(6, 5))
nt50_Renamed:
        If array99(6, 6) = 0 Then
            GoTo nt51_Renamed
        End If
        TEXTBOXARRAY(51) = Str(array99(6, 6))
nt51_Renamed:
        If array99(6, 7) = 0 Then
            GoTo nt52_Renamed
        End If
        TEXTBOXARRAY(52) = Str(array99(6, 7))
nt52_Renamed:
        If array99(6, 8) = 0 Then
            GoTo nt53_Renamed
        End If
        TEXTBOXARRAY(53) = Str(array99(6, 8))
nt53_Renamed:
        If array99(6, 9) = 0 Then
            GoTo nt54_Renamed
        End If
        TEXTBOXARRAY(54) = Str(array99(6, 9))
nt54_Renamed:
        ' Row 7 starts the bottom band and goes to boxes 55 to 63.
        If array99(7, 1) = 0 Then
            GoTo nt55_Renamed
        End If
        TEXTBOXARRAY(55) = Str(array99(7, 1))
nt55_Renamed:
        If array99(7, 2) = 0 Then
            GoTo nt56_Renamed
        End If
        TEXTBOXARRAY(56) = Str(array99(7, 2))
nt56_Renamed:
        If array99(7, 3) = 0 Then
            GoTo nt57_Renamed
        End If
        TEXTBOXARRAY(57) = Str(array99(7, 3))
nt57_Renamed:
        If array99(7, 4) = 0 Then
            GoTo nt58_Renamed
        End If
        TEXTBOXARRAY(58) = Str(array99(7, 4))
nt58_Renamed:
        If array99(7, 5) = 0 Then
            GoTo nt59_Renamed
        End If
        TEXTBOXARRAY(59) = Str(array99(7, 5))
nt59_Renamed:
        If array99(7, 6) = 0 Then
            GoTo nt60_Renamed
        End If
        TEXTBOXARRAY(60) = Str(array99(7, 6))
nt60_Renamed:
        If array99(7, 7) = 0 Then
            GoTo nt61_Renamed
        End If
        TEXTBOXARRAY(61) = Str(array99(7, 7))
nt61_Renamed:
        If array99(7, 8) = 0 Then
            GoTo nt62_Renamed
        End If
        TEXTBOXARRAY(62) = Str(array99(7, 8))
nt62_Renamed:
        If array99(7, 9) = 0 Then
            GoTo nt63_Renamed
        End If
        TEXTBOXARRAY(63) = Str(array99(7, 9))
nt63_Renamed:
        ' Row 8 goes to boxes 64 to 72.
        If array99(8, 1) = 0 Then
            GoTo nt64_Renamed
        End If
        TEXTBOXARRAY(64) = Str(array99(8, 1))
nt64_Renamed:
        If array99(8, 2) = 0 Then
            GoTo nt65_Renamed
        End If
        TEXTBOXARRAY(65) = Str(array99(8, 2))
nt65_Renamed:
        If array99(8, 3) = 0 Then
            GoTo nt66_Renamed
        End If
        TEXTBOXARRAY(66) = Str(array99(8, 3))
nt66_Renamed:
        If array99(8, 4) = 0 Then
            GoTo nt67_Renamed
        End If
        TEXTBOXARRAY(67) = Str(array99(8, 4))
nt67_Renamed:
        If array99(8, 5) = 0 Then
            GoTo nt68_Renamed
        End If
        TEXTBOXARRAY(68) = Str(array99(8, 5))
nt68_Renamed:
        If array99(8, 6) = 0 Then
            GoTo nt69_Renamed
        End If
        TEXTBOXARRAY(69) = Str(array99(8, 6))
nt69_Renamed:
        If array99(8, 7) = 0 Then
            GoTo nt70_Renamed
        End If
        TEXTBOXARRAY(70) = Str(array99(8, 7))
nt70_Renamed:
        If array99(8, 8) = 0 Then
            GoTo nt71_Renamed
        End If
        TEXTBOXARRAY(71) = Str(array99(8, 8))
nt71_Renamed:
        If array99(8, 9) = 0 Then
            GoTo nt72_Renamed
        End If
        TEXTBOXARRAY(72) = Str(array99(8, 9))
nt72_Renamed:
        ' Row 9 goes to boxes 73 to 81, the last row written on each pass.
        If array99(9, 1) = 0 Then
            GoTo nt73_Renamed
        End If
        TEXTBOXARRAY(73) = Str(array99(9, 1))
nt73_Renamed:
        If array99(9, 2) = 0 Then
            GoTo nt74_Renamed
        End If
        TEXTBOXARRAY(74) = Str(array99(9, 2))
nt74_Renamed:
        If array99(9, 3) = 0 Then
            GoTo nt75_Renamed
        End If
        TEXTBOXARRAY(75) = Str(array99(9, 3))
nt75_Renamed:
        If array99(9, 4) = 0 Then
            GoTo nt76_Renamed
        End If
        TEXTBOXARRAY(76) = Str(array99(9, 4))
nt76_Renamed:
        If array99(9, 5) = 0 Then
            GoTo nt77_Renamed
        End If
        TEXTBOXARRAY(77) = Str(array99(9, 5))
nt77_Renamed:
        If array99(9, 6) = 0 Then
            GoTo nt78_Renamed
        End If
        TEXTBOXARRAY(78) = Str(array99(9, 6))
nt78_Renamed:
        If array99(9, 7) = 0 Then
            GoTo nt79_Renamed
        End If
        TEXTBOXARRAY(79) = Str(array99(9, 7))
nt79_Renamed:
        If array99(9, 8) = 0 Then
            GoTo nt80_Renamed
        End If
        TEXTBOXARRAY(80) = Str(array99(9, 8))
nt80_Renamed:
        If array99(9, 9) = 0 Then
            GoTo nt81_Renamed
        End If
        TEXTBOXARRAY(81) = Str(array99(9, 9))
' The last label falls through to Next x, so the next pass rereads the 81 boxes just written and
' builds its swaps on them.
nt81_Renamed:
        Next x

        ' SEED, a, b and c come from the first pass only. Str puts a space before each value, so
        ' with the example above the text ends in " 3 5 4 6".
        MsgBox("Original Sudoku puzzle created." & Chr(10) & "Random Seed = " & Str(SEED) & Str(a) & Str(b) & Str(c))

        'SQUARES TO BLANK ARE DETERMINED BY THE VALUE OF RANDOM SEED # (RANDOMSEED1)
        If RANDOMSEED1 = 1 Then
            ' The pattern is chosen by RANDOMSEED1 as it stands after the last pass, so it differs
            ' from the SEED shown if a later pass moved it. Blanking touches only the text boxes;
            ' array99 keeps the full relabeled grid.
            TEXTBOXARRAY(1) = ""
            ' This set has 50 assignments and lists 37 twice, so it blanks 49 cells and 32 keep
            ' their digits.
            TEXTBOXARRAY(2) = ""
            TEXTBOXARRAY(5) = ""
            TEXTBOXARRAY(7) = ""
            TEXTBOXARRAY(8) = ""
            TEXTBOXARRAY(10) = ""
            TEXTBOXARRAY(11) = ""
            TEXTBOXARRAY(12) = ""
            TEXTBOXARRAY(14) = ""
            TEXTBOXARRAY(15) = ""
            TEXTBOXARRAY(17) = ""
            TEXTBOXARRAY(18) = ""
            TEXTBOXARRAY(22) = ""
            TEXTBOXARRAY(23) = ""
            TEXTBOXARRAY(37) = ""
            TEXTBOXARRAY(24) = ""
            TEXTBOXARRAY(25) = ""
            TEXTBOXARRAY(26) = ""
            TEXTBOXARRAY(33) = ""
            TEXTBOXARRAY(34) = ""
            TEXTBOXARRAY(35) = ""
            TEXTBOXARRAY(36) = ""
            TEXTBOXARRAY(37) = ""
            TEXTBOXARRAY(38) = ""
            TEXTBOXARRAY(40) = ""
            TEXTBOXARRAY(45) = ""
            TEXTBOXARRAY(46) = ""
            TEXTBOXARRAY(47) = ""
            TEXTBOXARRAY(48) = ""
            TEXTBOXARRAY(49) = ""
            TEXTBOXARRAY(51) = ""
            TEXTBOXARRAY(52) = ""
            TEXTBOXARRAY(53) = ""
            TEXTBOXARRAY(55) = ""
            TEXTBOXARRAY(56) = ""
            TEXTBOXARRAY(57) = ""
            TEXTBOXARRAY(60) = ""
            TEXTBOXARRAY(62) = ""
            TEXTBOXARRAY(63) = ""
            TEXTBOXARRAY(64) = ""
            TEXTBOXARRAY(66) = ""
            TEXTBOXARRAY(68) = ""
            TEXTBOXARRAY(70) = ""
            TEXTBOXARRAY(71) = ""
            TEXTBOXARRAY(74) = ""
            TEXTBOXARRAY(76) = ""
            TEXTBOXARRAY(77) = ""
            TEXTBOXARRAY(78) = ""
            TEXTBOXARRAY(79) = ""
            TEXTBOXARRAY(80) = ""
        End If

        ' Indices follow (row - 1) * 9 + column, so 1 to 9 are the top row and 73 to 81 the bottom
        ' row. Setting a cell that is already blank again has no further effect.
        If RANDOMSEED1 = 2 Then
            ' All 45 indexes in this set are distinct, which leaves 36 givens. Indexes 42 to 55
            ' are absent, so all of row 6 stays filled, along with the last four cells of row 5
            ' and the first cell of row 7.
            TEXTBOXARRAY(1) = ""
            TEXTBOXARRAY(2) = ""
            TEXTBOXARRAY(3) = ""
            TEXTBOXARRAY(5) = ""
            TEXTBOXARRAY(6) = ""
            TEXTBOXARRAY(7) = ""
            TEXTBOXARRAY(9) = ""
            TEXTBOXARRAY(10) = ""
            TEXTBOXARRAY(11) = ""
            TEXTBOXARRAY(15) = ""
            TEXTBOXARRAY(16) = ""
            TEXTBOXARRAY(17) = ""
            TEXTBOXARRAY(18) = ""
            TEXTBOXARRAY(20) = ""
            TEXTBOXARRAY(21) = ""
            TEXTBOXARRAY(26) = ""
            TEXTBOXARRAY(27) = ""
            TEXTBOXARRAY(28) = ""
            TEXTBOXARRAY(29) = ""
            TEXTBOXARRAY(31) = ""
            TEXTBOXARRAY(32) = ""
            TEXTBOXARRAY(33) = ""
            TEXTBOXARRAY(34) = ""
            TEXTBOXARRAY(35) = ""
            TEXTBOXARRAY(36) = ""
            TEXTBOXARRAY(38) = ""
            TEXTBOXARRAY(39) = ""
            TEXTBOXARRAY(40) = ""
            TEXTBOXARRAY(41) = ""
            TEXTBOXARRAY(56) = ""
            TEXTBOXARRAY(59) = ""
            TEXTBOXARRAY(60) = ""
            TEXTBOXARRAY(63) = ""
            TEXTBOXARRAY(64) = ""
            TEXTBOXARRAY(65) = ""
            TEXTBOXARRAY(66) = ""
            TEXTBOXARRAY(67) = ""
            TEXTBOXARRAY(68) = ""
            TEXTBOXARRAY(72) = ""
            TEXTBOXARRAY(73) = ""
            TEXTBOXARRAY(75) = ""
            TEXTBOXARRAY(77) = ""
            TEXTBOXARRAY(78) = ""
            TEXTBOXARRAY(79) = ""
            TEXTBOXARRAY(81) = ""
        End If

        If RANDOMSEED1 = 3 Then
            ' Fifty-three assignments, with 18 listed twice, blank 52 cells and leave 29 givens,
            ' the fewest of the nine sets.
            TEXTBOXARRAY(1) = ""
            TEXTBOXARRAY(2) = ""
            TEXTBOXARRAY(3) = ""
            TEXTBOXARRAY(4) = ""
            TEXTBOXARRAY(6) = ""
            TEXTBOXARRAY(8) = ""
            TEXTBOXARRAY(9) = ""
            TEXTBOXARRAY(10) = ""
            TEXTBOXARRAY(11) = ""
            TEXTBOXARRAY(13) = ""
            TEXTBOXARRAY(15) = ""
            TEXTBOXARRAY(16) = ""
            TEXTBOXARRAY(18) = ""
            TEXTBOXARRAY(18) = ""
            TEXTBOXARRAY(19) = ""
            TEXTBOXARRAY(20) = ""
            TEXTBOXARRAY(21) = ""
            TEXTBOXARRAY(23) = ""
            TEXTBOXARRAY(25) = ""
            TEXTBOXARRAY(27) = ""
            TEXTBOXARRAY(28) = ""
            TEXTBOXARRAY(30) = ""
            TEXTBOXARRAY(31) = ""
            TEXTBOXARRAY(32) = ""
            TEXTBOXARRAY(33) = ""
            TEXTBOXARRAY(34) = ""
            TEXTBOXARRAY(37) = ""
            TEXTBOXARRAY(41) = ""
            TEXTBOXARRAY(45) = ""
            TEXTBOXARRAY(46) = ""
            TEXTBOXARRAY(48) = ""
            TEXTBOXARRAY(49) = ""
            TEXTBOXARRAY(50) = ""
            TEXTBOXARRAY(51) = ""
            TEXTBOXARRAY(52) = ""
            TEXTBOXARRAY(54) = ""
            TEXTBOXARRAY(57) = ""
            TEXTBOXARRAY(59) = ""
            TEXTBOXARRAY(61) = ""
            TEXTBOXARRAY(63) = ""
            TEXTBOXARRAY(64) = ""
            TEXTBOXARRAY(66) = ""
            TEXTBOXARRAY(67) = ""
            TEXTBOXARRAY(69) = ""
            TEXTBOXARRAY(71) = ""
            TEXTBOXARRAY(72) = ""
            TEXTBOXARRAY(73) = ""
            TEXTBOXARRAY(74) = ""
            TEXTBOXARRAY(77) = ""
            TEXTBOXARRAY(78) = ""
            TEXTBOXARRAY(79) = ""
            TEXTBOXARRAY(80) = ""
            TEXTBOXARRAY(81) = ""
        End If

        If RANDOMSEED1 = 4 Then
            ' Indexes 1 to 8 and 74 to 81 are all blanked, so row 1 keeps only its last cell and
            ' row 9 only its first. In all, 49 cells are blanked and 32 givens remain.
            TEXTBOXARRAY(1) = ""
            TEXTBOXARRAY(2) = ""
            TEXTBOXARRAY(3) = ""
            TEXTBOXARRAY(4) = ""
            TEXTBOXARRAY(5) = ""
            TEXTBOXARRAY(6) = ""
            TEXTBOXARRAY(7) = ""
            TEXTBOXARRAY(8) = ""
            TEXTBOXARRAY(10) = ""
            TEXTBOXARRAY(15) = ""
            TEXTBOXARRAY(16) = ""
            TEXTBOXARRAY(18) = ""
            TEXTBOXARRAY(19) = ""
            TEXTBOXARRAY(22) = ""
            TEXTBOXARRAY(23) = ""
            TEXTBOXARRAY(25) = ""
            TEXTBOXARRAY(26) = ""
            TEXTBOXARRAY(27) = ""
            TEXTBOXARRAY(30) = ""
            TEXTBOXARRAY(34) = ""
            TEXTBOXARRAY(35) = ""
            TEXTBOXARRAY(37) = ""
            TEXTBOXARRAY(38) = ""
            TEXTBOXARRAY(42) = ""
            TEXTBOXARRAY(43) = ""
            TEXTBOXARRAY(44) = ""
            TEXTBOXARRAY(45) = ""
            TEXTBOXARRAY(46) = ""
            TEXTBOXARRAY(47) = ""
            TEXTBOXARRAY(48) = ""
            TEXTBOXARRAY(52) = ""
            TEXTBOXARRAY(55) = ""
            TEXTBOXARRAY(56) = ""
            TEXTBOXARRAY(57) = ""
            TEXTBOXARRAY(59) = ""
            TEXTBOXARRAY(60) = ""
            TEXTBOXARRAY(63) = ""
            TEXTBOXARRAY(64) = ""
            TEXTBOXARRAY(66) = ""
            TEXTBOXARRAY(67) = ""
            TEXTBOXARRAY(72) = ""
            TEXTBOXARRAY(74) = ""
            TEXTBOXARRAY(75) = ""
            TEXTBOXARRAY(76) = ""
            TEXTBOXARRAY(77) = ""
            TEXTBOXARRAY(78) = ""
            TEXTBOXARRAY(79) = ""
            TEXTBOXARRAY(80) = ""
            TEXTBOXARRAY(81) = ""
        End If

        If RANDOMSEED1 = 5 Then
            ' Fifty distinct cells are blanked, leaving 31 givens.
            TEXTBOXARRAY(1) = ""
            TEXTBOXARRAY(2) = ""
            TEXTBOXARRAY(4) = ""
            TEXTBOXARRAY(5) = ""
            TEXTBOXARRAY(8) = ""
            TEXTBOXARRAY(9) = ""
            TEXTBOXARRAY(12) = ""
            TEXTBOXARRAY(13) = ""
            TEXTBOXARRAY(14) = ""
            TEXTBOXARRAY(15) = ""
            TEXTBOXARRAY(16) = ""
            TEXTBOXARRAY(17) = ""
            TEXTBOXARRAY(21) = ""
            TEXTBOXARRAY(22) = ""
            TEXTBOXARRAY(23) = ""
            TEXTBOXARRAY(27) = ""
            TEXTBOXARRAY(28) = ""
            TEXTBOXARRAY(29) = ""
            TEXTBOXARRAY(33) = ""
            TEXTBOXARRAY(34) = ""
            TEXTBOXARRAY(35) = ""
            TEXTBOXARRAY(36) = ""
            TEXTBOXARRAY(37) = ""
            TEXTBOXARRAY(38) = ""
            TEXTBOXARRAY(39) = ""
            TEXTBOXARRAY(40) = ""
            TEXTBOXARRAY(41) = ""
            TEXTBOXARRAY(46) = ""
            TEXTBOXARRAY(47) = ""
            TEXTBOXARRAY(50) = ""
            TEXTBOXARRAY(51) = ""
            TEXTBOXARRAY(52) = ""
            TEXTBOXARRAY(53) = ""
            TEXTBOXARRAY(57) = ""
            TEXTBOXARRAY(59) = ""
            TEXTBOXARRAY(60) = ""
            TEXTBOXARRAY(61) = ""
            TEXTBOXARRAY(63) = ""
            TEXTBOXARRAY(64) = ""
            TEXTBOXARRAY(65) = ""
            TEXTBOXARRAY(67) = ""
            TEXTBOXARRAY(70) = ""
            TEXTBOXARRAY(71) = ""
            TEXTBOXARRAY(72) = ""
            TEXTBOXARRAY(74) = ""
            TEXTBOXARRAY(77) = ""
            TEXTBOXARRAY(78) = ""
            TEXTBOXARRAY(79) = ""
            TEXTBOXARRAY(80) = ""
            TEXTBOXARRAY(81) = ""
        End If

        If RANDOMSEED1 = 6 Then
            ' Forty-seven distinct cells are blanked, leaving 34 givens.
            TEXTBOXARRAY(1) = ""
            TEXTBOXARRAY(2) = ""
            TEXTBOXARRAY(4) = ""
            TEXTBOXARRAY(5) = ""
            TEXTBOXARRAY(6) = ""
            TEXTBOXARRAY(7) = ""
            TEXTBOXARRAY(8) = ""
            TEXTBOXARRAY(11) = ""
            TEXTBOXARRAY(13) = ""
            TEXTBOXARRAY(17) = ""
            TEXTBOXARRAY(20) = ""
            TEXTBOXARRAY(21) = ""
            TEXTBOXARRAY(23) = ""
            TEXTBOXARRAY(24) = ""
            TEXTBOXARRAY(25) = ""
            TEXTBOXARRAY(28) = ""
            TEXTBOXARRAY(30) = ""
            TEXTBOXARRAY(32) = ""
            TEXTBOXARRAY(33) = ""
            TEXTBOXARRAY(34) = ""
            TEXTBOXARRAY(35) = ""
            TEXTBOXARRAY(37) = ""
            TEXTBOXARRAY(38) = ""
            TEXTBOXARRAY(39) = ""
            TEXTBOXARRAY(40) = ""
            TEXTBOXARRAY(42) = ""
            TEXTBOXARRAY(44) = ""
            TEXTBOXARRAY(45) = ""
            TEXTBOXARRAY(47) = ""
            TEXTBOXARRAY(49) = ""
            TEXTBOXARRAY(50) = ""
            TEXTBOXARRAY(52) = ""
            TEXTBOXARRAY(54) = ""
            TEXTBOXARRAY(57) = ""
            TEXTBOXARRAY(59) = ""
            TEXTBOXARRAY(62) = ""
            TEXTBOXARRAY(63) = ""
            TEXTBOXARRAY(65) = ""
            TEXTBOXARRAY(68) = ""
            TEXTBOXARRAY(69) = ""
            TEXTBOXARRAY(70) = ""
            TEXTBOXARRAY(71) = ""
            TEXTBOXARRAY(75) = ""
            TEXTBOXARRAY(76) = ""
            TEXTBOXARRAY(77) = ""
            TEXTBOXARRAY(80) = ""
            TEXTBOXARRAY(81) = ""
        End If

        If RANDOMSEED1 = 7 Then
            ' This set blanks the same cells as the RANDOMSEED1 = 6 set plus 58 and 74, for 49
            ' blanks and 32 givens.
            TEXTBOXARRAY(1) = ""
            TEXTBOXARRAY(2) = ""
            TEXTBOXARRAY(4) = ""
            TEXTBOXARRAY(5) = ""
            TEXTBOXARRAY(6) = ""
            TEXTBOXARRAY(7) = ""
            TEXTBOXARRAY(8) = ""
            TEXTBOXARRAY(11) = ""
            TEXTBOXARRAY(13) = ""
            TEXTBOXARRAY(17) = ""
            TEXTBOXARRAY(20) = ""
            TEXTBOXARRAY(21) = ""
            TEXTBOXARRAY(23) = ""
            TEXTBOXARRAY(24) = ""
            TEXTBOXARRAY(25) = ""
            TEXTBOXARRAY(28) = ""
            TEXTBOXARRAY(30) = ""
            TEXTBOXARRAY(32) = ""
            TEXTBOXARRAY(33) = ""
            TEXTBOXARRAY(34) = ""
            TEXTBOXARRAY(35) = ""
            TEXTBOXARRAY(37) = ""
            TEXTBOXARRAY(38) = ""
            TEXTBOXARRAY(39) = ""
            TEXTBOXARRAY(40) = ""
            TEXTBOXARRAY(42) = ""
            TEXTBOXARRAY(44) = ""
            TEXTBOXARRAY(45) = ""
            TEXTBOXARRAY(47) = ""
            TEXTBOXARRAY(49) = ""
            TEXTBOXARRAY(50) = ""
            TEXTBOXARRAY(52) = ""
            TEXTBOXARRAY(54) = ""
            TEXTBOXARRAY(57) = ""
            TEXTBOXARRAY(58) = ""
            TEXTBOXARRAY(59) = ""
            TEXTBOXARRAY(62) = ""
            TEXTBOXARRAY(63) = ""
            TEXTBOXARRAY(65) = ""
            TEXTBOXARRAY(68) = ""
            TEXTBOXARRAY(69) = ""
            TEXTBOXARRAY(70) = ""
            TEXTBOXARRAY(71) = ""
            TEXTBOXARRAY(74) = ""
            TEXTBOXARRAY(75) = ""
            TEXTBOXARRAY(76) = ""
            TEXTBOXARRAY(77) = ""
            TEXTBOXARRAY(80) = ""
            TEXTBOXARRAY(81) = ""
        End If

        If RANDOMSEED1 = 8 Then
            ' This set shares most cells with the RANDOMSEED1 = 5 set. Here cells 5, 15, 70, 77
            ' and 79 keep their digits and 62 is blanked instead, giving 46 blanks and 35 givens.
            TEXTBOXARRAY(1) = ""
            TEXTBOXARRAY(2) = ""
            TEXTBOXARRAY(4) = ""
            TEXTBOXARRAY(8) = ""
            TEXTBOXARRAY(9) = ""
            TEXTBOXARRAY(12) = ""
            TEXTBOXARRAY(13) = ""
            TEXTBOXARRAY(14) = ""
            TEXTBOXARRAY(16) = ""
            TEXTBOXARRAY(17) = ""
            TEXTBOXARRAY(21) = ""
            TEXTBOXARRAY(22) = ""
            TEXTBOXARRAY(23) = ""
            TEXTBOXARRAY(27) = ""
            TEXTBOXARRAY(28) = ""
            TEXTBOXARRAY(29) = ""
            TEXTBOXARRAY(33) = ""
            TEXTBOXARRAY(34) = ""
            TEXTBOXARRAY(35) = ""
            TEXTBOXARRAY(36) = ""
            TEXTBOXARRAY(37) = ""
            TEXTBOXARRAY(38) = ""
            TEXTBOXARRAY(39) = ""
            TEXTBOXARRAY(40) = ""
            TEXTBOXARRAY(41) = ""
            TEXTBOXARRAY(46) = ""
            TEXTBOXARRAY(47) = ""
            TEXTBOXARRAY(50) = ""
            TEXTBOXARRAY(51) = ""
            TEXTBOXARRAY(52) = ""
            TEXTBOXARRAY(53) = ""
            TEXTBOXARRAY(57) = ""
            TEXTBOXARRAY(59) = ""
            TEXTBOXARRAY(60) = ""
            TEXTBOXARRAY(61) = ""
            TEXTBOXARRAY(62) = ""
            TEXTBOXARRAY(63) = ""
            TEXTBOXARRAY(64) = ""
            TEXTBOXARRAY(65) = ""
            TEXTBOXARRAY(67) = ""
            TEXTBOXARRAY(71) = ""
            TEXTBOXARRAY(72) = ""
            TEXTBOXARRAY(74) = ""
            TEXTBOXARRAY(78) = ""
            TEXTBOXARRAY(80) = ""
            TEXTBOXARRAY(81) = ""
        End If

        If RANDOMSEED1 = 9 Then
            ' Forty-three cells are blanked, the fewest of the nine sets, leaving 38 givens. This
            ' is the only set that keeps cell 1, the top left corner, filled.
            TEXTBOXARRAY(2) = ""
            TEXTBOXARRAY(3) = ""
            TEXTBOXARRAY(4) = ""
            TEXTBOXARRAY(5) = ""
            TEXTBOXARRAY(6) = ""
            TEXTBOXARRAY(10) = ""
            TEXTBOXARRAY(11) = ""
            TEXTBOXARRAY(13) = ""
            TEXTBOXARRAY(15) = ""
            TEXTBOXARRAY(16) = ""
            TEXTBOXARRAY(19) = ""
            TEXTBOXARRAY(20) = ""
            TEXTBOXARRAY(21) = ""
            TEXTBOXARRAY(27) = ""
            TEXTBOXARRAY(28) = ""
            TEXTBOXARRAY(30) = ""
            TEXTBOXARRAY(31) = ""
            TEXTBOXARRAY(32) = ""
            TEXTBOXARRAY(33) = ""
            TEXTBOXARRAY(34) = ""
            TEXTBOXARRAY(36) = ""
            TEXTBOXARRAY(37) = ""
            TEXTBOXARRAY(45) = ""
            TEXTBOXARRAY(46) = ""
            TEXTBOXARRAY(48) = ""
            TEXTBOXARRAY(50) = ""
            TEXTBOXARRAY(51) = ""
            TEXTBOXARRAY(54) = ""
            TEXTBOXARRAY(55) = ""
            TEXTBOXARRAY(57) = ""
            TEXTBOXARRAY(59) = ""
            TEXTBOXARRAY(61) = ""
            TEXTBOXARRAY(62) = ""
            TEXTBOXARRAY(63) = ""
            TEXTBOXARRAY(64) = ""
            TEXTBOXARRAY(66) = ""
            TEXTBOXARRAY(69) = ""
            TEXTBOXARRAY(71) = ""
            TEXTBOXARRAY(73) = ""
            TEXTBOXARRAY(74) = ""
            TEXTBOXARRAY(77) = ""
            TEXTBOXARRAY(79) = ""
            TEXTBOXARRAY(80) = ""
        End If

        ' Runs after blanking. At this point array99 still holds the full relabeled grid while the
        ' text boxes show the puzzle.
        Call cmd_checksum_Click(100, eventArgs)
        ' Together with the 40 calls inside the loop, a click that passes the blank check runs
        ' dump_Click 41 times in all.
        Call dump_Click(100, eventArgs) ' show/confirm
	End Sub
	
End Class
