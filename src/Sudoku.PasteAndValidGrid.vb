' Handles two menu commands on the Sudoku form. The paste command clears the grid, then copies
' each nonzero value from the 9x9 array Tarray99 into the flat 81-entry TEXTBOXARRAY, row by row,
' and finally calls box1_click. The validity command reads the eighteen row and column total boxes
' and flags any total above 45. It then marks the grid invalid when any row has exactly one empty
' cell. The result is left in the shared VALIDGRID flag, and SHOWMSGBOX decides whether the user
' also sees a message or the check runs silently.
Imports Microsoft.Win32
Imports System
Imports System.IO.Path
Imports System.Threading.Thread
Imports System.Diagnostics.Process
Imports System.Reflection.Assembly
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports System.Activator
Imports System.AppDomain
Imports System.Math
Imports System.Windows.Forms.Cursor
Imports System.Diagnostics
Imports rrice


Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form
    Private Sub mnu_paste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_paste.Click
        ' Clearing first matters because zero cells are skipped below; without it, those cells
        ' would keep whatever they held before the paste.
        mnu_cleargrid_Click(100, e) 'clear the grid
        ' Cell (r, c) goes to flat index (r - 1) * 9 + c, so row 1 fills 1 to 9; for example (4,
        ' 7) lands at 27 + 7 = 34. Str gives a leading space for non-negative numbers, so a 5 is
        ' stored as " 5".
        If Tarray99(1, 1) = 0 Then  Else TEXTBOXARRAY(1) = Str(Tarray99(1, 1))
        If Tarray99(1, 2) = 0 Then  Else TEXTBOXARRAY(2) = Str(Tarray99(1, 2))
        If Tarray99(1, 3) = 0 Then  Else TEXTBOXARRAY(3) = Str(Tarray99(1, 3))
        If Tarray99(1, 4) = 0 Then  Else TEXTBOXARRAY(4) = Str(Tarray99(1, 4))
        If Tarray99(1, 5) = 0 Then  Else TEXTBOXARRAY(5) = Str(Tarray99(1, 5))
        If Tarray99(1, 6) = 0 Then  Else TEXTBOXARRAY(6) = Str(Tarray99(1, 6))
        If Tarray99(1, 7) = 0 Then  Else TEXTBOXARRAY(7) = Str(Tarray99(1, 7))
        If Tarray99(1, 8) = 0 Then  Else TEXTBOXARRAY(8) = Str(Tarray99(1, 8))
        If Tarray99(1, 9) = 0 Then  Else TEXTBOXARRAY(9) = Str(Tarray99(1, 9))
        'ROW 2
        If Tarray99(2, 1) = 0 Then  Else TEXTBOXARRAY(10) = Str(Tarray99(2, 1))
        If Tarray99(2, 2) = 0 Then  Else TEXTBOXARRAY(11) = Str(Tarray99(2, 2))
        If Tarray99(2, 3) = 0 Then  Else TEXTBOXARRAY(12) = Str(Tarray99(2, 3))
        If Tarray99(2, 4) = 0 Then  Else TEXTBOXARRAY(13) = Str(Tarray99(2, 4))
        If Tarray99(2, 5) = 0 Then  Else TEXTBOXARRAY(14) = Str(Tarray99(2, 5))
        If Tarray99(2, 6) = 0 Then  Else TEXTBOXARRAY(15) = Str(Tarray99(2, 6))
        If Tarray99(2, 7) = 0 Then  Else TEXTBOXARRAY(16) = Str(Tarray99(2, 7))
        If Tarray99(2, 8) = 0 Then  Else TEXTBOXARRAY(17) = Str(Tarray99(2, 8))
        If Tarray99(2, 9) = 0 Then  Else TEXTBOXARRAY(18) = Str(Tarray99(2, 9))
        'ROW 3
        If Tarray99(3, 1) = 0 Then  Else TEXTBOXARRAY(19) = Str(Tarray99(3, 1))
        If Tarray99(3, 2) = 0 Then  Else TEXTBOXARRAY(20) = Str(Tarray99(3, 2))
        If Tarray99(3, 3) = 0 Then  Else TEXTBOXARRAY(21) = Str(Tarray99(3, 3))
        If Tarray99(3, 4) = 0 Then  Else TEXTBOXARRAY(22) = Str(Tarray99(3, 4))
        If Tarray99(3, 5) = 0 Then  Else TEXTBOXARRAY(23) = Str(Tarray99(3, 5))
        If Tarray99(3, 6) = 0 Then  Else TEXTBOXARRAY(24) = Str(Tarray99(3, 6))
        If Tarray99(3, 7) = 0 Then  Else TEXTBOXARRAY(25) = Str(Tarray99(3, 7))
        If Tarray99(3, 8) = 0 Then  Else TEXTBOXARRAY(26) = Str(Tarray99(3, 8))
        If Tarray99(3, 9) = 0 Then  Else TEXTBOXARRAY(27) = Str(Tarray99(3, 9))
        'ROW 4
        If Tarray99(4, 1) = 0 Then  Else TEXTBOXARRAY(28) = Str(Tarray99(4, 1))
        If Tarray99(4, 2) = 0 Then  Else TEXTBOXARRAY(29) = Str(Tarray99(4, 2))
        If Tarray99(4, 3) = 0 Then  Else TEXTBOXARRAY(30) = Str(Tarray99(4, 3))
        If Tarray99(4, 4) = 0 Then  Else TEXTBOXARRAY(31) = Str(Tarray99(4, 4))
        If Tarray99(4, 5) = 0 Then  Else TEXTBOXARRAY(32) = Str(Tarray99(4, 5))
        If Tarray99(4, 6) = 0 Then  Else TEXTBOXARRAY(33) = Str(Tarray99(4, 6))
        If Tarray99(4, 7) = 0 Then  Else TEXTBOXARRAY(34) = Str(Tarray99(4, 7))
        If Tarray99(4, 8) = 0 Then  Else TEXTBOXARRAY(35) = Str(Tarray99(4, 8))
        If Tarray99(4, 9) = 0 Then  Else TEXTBOXARRAY(36) = Str(Tarray99(4, 9))
        'ROW 5
        If Tarray99(5, 1) = 0 Then  Else TEXTBOXARRAY(37) = Str(Tarray99(5, 1))
        If Tarray99(5, 2) = 0 Then  Else TEXTBOXARRAY(38) = Str(Tarray99(5, 2))
        If Tarray99(5, 3) = 0 Then  Else TEXTBOXARRAY(39) = Str(Tarray99(5, 3))
        If Tarray99(5, 4) = 0 Then  Else TEXTBOXARRAY(40) = Str(Tarray99(5, 4))
        If Tarray99(5, 5) = 0 Then  Else TEXTBOXARRAY(41) = Str(Tarray99(5, 5))
        If Tarray99(5, 6) = 0 Then  Else TEXTBOXARRAY(42) = Str(Tarray99(5, 6))
        If Tarray99(5, 7) = 0 Then  Else TEXTBOXARRAY(43) = Str(Tarray99(5, 7))
        If Tarray99(5, 8) = 0 Then  Else TEXTBOXARRAY(44) = Str(Tarray99(5, 8))
        If Tarray99(5, 9) = 0 Then  Else TEXTBOXARRAY(45) = Str(Tarray99(5, 9))
        'ROW 6
        If Tarray99(6, 1) = 0 Then  Else TEXTBOXARRAY(46) = Str(Tarray99(6, 1))
        If Tarray99(6, 2) = 0 Then  Else TEXTBOXARRAY(47) = Str(Tarray99(6, 2))
        If Tarray99(6, 3) = 0 Then  Else TEXTBOXARRAY(48) = Str(Tarray99(6, 3))
        If Tarray99(6, 4) = 0 Then  Else TEXTBOXARRAY(49) = Str(Tarray99(6, 4))
        If Tarray99(6, 5) = 0 Then  Else TEXTBOXARRAY(50) = Str(Tarray99(6, 5))
        If Tarray99(6, 6) = 0 Then  Else TEXTBOXARRAY(51) = Str(Tarray99(6, 6))
        If Tarray99(6, 7) = 0 Then  Else TEXTBOXARRAY(52) = Str(Tarray99(6, 7))
        If Tarray99(6, 8) = 0 Then  Else TEXTBOXARRAY(53) = Str(Tarray99(6, 8))
        If Tarray99(6, 9) = 0 Then  Else TEXTBOXARRAY(54) = Str(Tarray99(6, 9))
        'ROW 7
        If Tarray99(7, 1) = 0 Then  Else TEXTBOXARRAY(55) = Str(Tarray99(7, 1))
        If Tarray99(7, 2) = 0 Then  Else TEXTBOXARRAY(56) = Str(Tarray99(7, 2))
        If Tarray99(7, 3) = 0 Then  Else TEXTBOXARRAY(57) = Str(Tarray99(7, 3))
        If Tarray99(7, 4) = 0 Then  Else TEXTBOXARRAY(58) = Str(Tarray99(7, 4))
        If Tarray99(7, 5) = 0 Then  Else TEXTBOXARRAY(59) = Str(Tarray99(7, 5))
        If Tarray99(7, 6) = 0 Then  Else TEXTBOXARRAY(60) = Str(Tarray99(7, 6))
        If Tarray99(7, 7) = 0 Then  Else TEXTBOXARRAY(61) = Str(Tarray99(7, 7))
        If Tarray99(7, 8) = 0 Then  Else TEXTBOXARRAY(62) = Str(Tarray99(7, 8))
        If Tarray99(7, 9) = 0 Then  Else TEXTBOXARRAY(63) = Str(Tarray99(7, 9))
        'ROW 8
        If Tarray99(8, 1) = 0 Then  Else TEXTBOXARRAY(64) = Str(Tarray99(8, 1))
        If Tarray99(8, 2) = 0 Then  Else TEXTBOXARRAY(65) = Str(Tarray99(8, 2))
        If Tarray99(8, 3) = 0 Then  Else TEXTBOXARRAY(66) = Str(Tarray99(8, 3))
        If Tarray99(8, 4) = 0 Then  Else TEXTBOXARRAY(67) = Str(Tarray99(8, 4))
        If Tarray99(8, 5) = 0 Then  Else TEXTBOXARRAY(68) = Str(Tarray99(8, 5))
        If Tarray99(8, 6) = 0 Then  Else TEXTBOXARRAY(69) = Str(Tarray99(8, 6))
        If Tarray99(8, 7) = 0 Then  Else TEXTBOXARRAY(70) = Str(Tarray99(8, 7))
        If Tarray99(8, 8) = 0 Then  Else TEXTBOXARRAY(71) = Str(Tarray99(8, 8))
        If Tarray99(8, 9) = 0 Then  Else TEXTBOXARRAY(72) = Str(Tarray99(8, 9))
        'ROW 9
        If Tarray99(9, 1) = 0 Then  Else TEXTBOXARRAY(73) = Str(Tarray99(9, 1))
        If Tarray99(9, 2) = 0 Then  Else TEXTBOXARRAY(74) = Str(Tarray99(9, 2))
        If Tarray99(9, 3) = 0 Then  Else TEXTBOXARRAY(75) = Str(Tarray99(9, 3))
        If Tarray99(9, 4) = 0 Then  Else TEXTBOXARRAY(76) = Str(Tarray99(9, 4))
        If Tarray99(9, 5) = 0 Then  Else TEXTBOXARRAY(77) = Str(Tarray99(9, 5))
        If Tarray99(9, 6) = 0 Then  Else TEXTBOXARRAY(78) = Str(Tarray99(9, 6))
        If Tarray99(9, 7) = 0 Then  Else TEXTBOXARRAY(79) = Str(Tarray99(9, 7))
        If Tarray99(9, 8) = 0 Then  Else TEXTBOXARRAY(80) = Str(Tarray99(9, 8))
        If Tarray99(9, 9) = 0 Then  Else TEXTBOXARRAY(81) = Str(Tarray99(9, 9))
        ' Once all 81 cells are written, box1_click is invoked directly with the number 100 as its
        ' sender, in the same way the clear handler was called above.
        box1_click(100, e)
    End Sub
    ''' <summary>
    ''' The outcome is stored in VALIDGRID, so callers can set SHOWMSGBOX and run this check without
    ''' any message appearing.
    ''' </summary>
    Private Sub mnu_gridvalid_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu_gridvalid.Click
        ' Any runtime error jumps to Error1 at the end, so the method returns quietly with
        ' VALIDGRID as last set, or unchanged if the error came before the flag was assigned.
        On Error GoTo Error1
        Dim total, count As Integer
        Dim i, j As Integer
        ' total counts rows and columns whose sum is too large; count counts empty cells in one
        ' row and is reset after each row.
        total = 0 : count = 0
        ' 45 is 1 + 2 + ... + 9, so a full valid row sums to exactly 45, and no set of distinct
        ' digits 1 to 9 can exceed it. A sum under 45 passes, so partly filled rows are accepted
        ' here.
        If Val(txt_r1a) > 45 Then total = total + 1
        If Val(txt_r2a) > 45 Then total = total + 1
        If Val(txt_r3a) > 45 Then total = total + 1
        If Val(txt_r4a) > 45 Then total = total + 1
        If Val(txt_r5a) > 45 Then total = total + 1
        If Val(txt_r6a) > 45 Then total = total + 1
        If Val(txt_r7a) > 45 Then total = total + 1
        If Val(txt_r8a) > 45 Then total = total + 1
        If Val(txt_r9a) > 45 Then total = total + 1
        ' The nine column totals get the same test, so total ends between 0 and 18.
        If Val(txt_c1a) > 45 Then total = total + 1
        If Val(txt_c2a) > 45 Then total = total + 1
        If Val(txt_c3a) > 45 Then total = total + 1
        If Val(txt_c4a) > 45 Then total = total + 1
        If Val(txt_c5a) > 45 Then total = total + 1
        If Val(txt_c6a) > 45 Then total = total + 1
        If Val(txt_c7a) > 45 Then total = total + 1
        If Val(txt_c8a) > 45 Then total = total + 1
        If Val(txt_c9a) > 45 Then total = total + 1
        ' With SHOWMSGBOX off, the result is also reported. The message notes duplicates are not
        ' checked: a row holding 9, 9, 9, 9, 9 sums to exactly 45 and passes.
        If Not SHOWMSGBOX Then
            If total > 0 Then VALIDGRID = False : MsgBox("Grid invalid, row / column total > 45", vbExclamation)
            If total = 0 Then VALIDGRID = True : MsgBox("Grid appears OK (duplicates not checked)", vbExclamation)
        End If
        ' With SHOWMSGBOX on, only the flag is set and nothing is shown.
        If SHOWMSGBOX Then
            If total > 0 Then VALIDGRID = False
            If total = 0 Then VALIDGRID = True
        End If
        ' This second pass runs after any message has been shown, so it can set VALIDGRID to False
        ' without the user being told.
        For i = 1 To 9 'to check if the row is empty
            For j = 1 To 9
                ' j + i * 9 - 9 is the same flat index the paste uses: row 2, column 3 gives 3 +
                ' 18 - 9 = 12. A cell equal to 0 counts as empty.
                If TEXTBOXARRAY(j + i * 9 - 9) <> 0 Then
                Else
                    count = count + 1
                End If
            Next
            ' A row fails only when it has exactly one empty cell; rows with no empty cells, or
            ' two or more, leave VALIDGRID as it was.
            If count = 1 Then VALIDGRID = False
            ' count is reset so that each row is judged on its own empty cells.
            count = 0
        Next
        ' Exit Sub keeps the normal path from running into the Error1 label.
        Exit Sub
Error1:
    End Sub


End Class
