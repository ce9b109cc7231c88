' Clears one cell of a nine-by-nine grid, chosen by a row and a column the user types in. The
' handler for cmd_delete1 reads txt_row and txt_col, then blanks both the matching slot of
' TEXTBOXARRAY and the matching numbered label, so the stored value and the shown value stay in
' step. Slots and labels are numbered 1 to 81 in row-major order, so slot 0 is never touched here.
' After the clearing step, control always passes on to dump_Click.
Option Explicit On
Imports rrice.controls.Mobile
Imports System.Windows.Forms.ScrollBars
Imports System.Drawing.SystemColors
Imports System.Drawing.ColorTranslator
Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the 81 tests below compares the raw text of txt_row and txt_col with one exact digit
    ''' pair. Input such as " 3", "03" or "3.0" matches no test and leaves the grid unchanged. No
    ''' two tests share a pair, so at most one cell is cleared per click. The And operator evaluates
    ''' both comparisons on every line, with no short-circuit, which costs only a string compare
    ''' each.
    ''' </summary>
    Private Sub cmd_delete1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_delete1.Click
        ' The index follows (row - 1) * 9 + column, so row 1, column 1 gives 0 * 9 + 1 = 1. The
        ' colon joins two statements under the single-line If. Both the array slot and the label
        ' are therefore cleared only when the test passes.
        If txt_row.Text = "1" And txt_col.Text = "1" Then TEXTBOXARRAY(1) = "" : lbl_1.Text = ""
        If txt_row.Text = "1" And txt_col.Text = "2" Then TEXTBOXARRAY(2) = "" : lbl_2.Text = ""
        If txt_row.Text = "1" And txt_col.Text = "3" Then TEXTBOXARRAY(3) = "" : lbl_3.Text = ""
        If txt_row.Text = "1" And txt_col.Text = "4" Then TEXTBOXARRAY(4) = "" : lbl_4.Text = ""
        If txt_row.Text = "1" And txt_col.Text = "5" Then TEXTBOXARRAY(5) = "" : lbl_5.Text = ""
        If txt_row.Text = "1" And txt_col.Text = "6" Then TEXTBOXARRAY(6) = "" : lbl_6.Text = ""
        If txt_row.Text = "1" And txt_col.Text = "7" Then TEXTBOXARRAY(7) = "" : lbl_7.Text = ""
        If txt_row.Text = "1" And txt_col.Text = "8" Then TEXTBOXARRAY(8) = "" : lbl_8.Text = ""
        If txt_row.Text = "1" And txt_col.Text = "9" Then TEXTBOXARRAY(9) = "" : lbl_9.Text = ""
        ' Row 2 starts a new block of nine. For column 1, (2 - 1) * 9 + 1 = 10, so slots and
        ' labels 10 to 18 hold the second row.
        If txt_row.Text = "2" And txt_col.Text = "1" Then TEXTBOXARRAY(10) = "" : lbl_10.Text = ""
        If txt_row.Text = "2" And txt_col.Text = "2" Then TEXTBOXARRAY(11) = "" : lbl_11.Text = ""
        If txt_row.Text = "2" And txt_col.Text = "3" Then TEXTBOXARRAY(12) = "" : lbl_12.Text = ""
        If txt_row.Text = "2" And txt_col.Text = "4" Then TEXTBOXARRAY(13) = "" : lbl_13.Text = ""
        If txt_row.Text = "2" And txt_col.Text = "5" Then TEXTBOXARRAY(14) = "" : lbl_14.Text = ""
        If txt_row.Text = "2" And txt_col.Text = "6" Then TEXTBOXARRAY(15) = "" : lbl_15.Text = ""
        If txt_row.Text = "2" And txt_col.Text = "7" Then TEXTBOXARRAY(16) = "" : lbl_16.Text = ""
        If txt_row.Text = "2" And txt_col.Text = "8" Then TEXTBOXARRAY(17) = "" : lbl_17.Text = ""
        If txt_row.Text = "2" And txt_col.Text = "9" Then TEXTBOXARRAY(18) = "" : lbl_18.Text = ""
        ' Row 3 begins at 2 * 9 + 1 = 19 and ends at 27 on the column 9 line.
        If txt_row.Text = "3" And txt_col.Text = "1" Then TEXTBOXARRAY(19) = "" : lbl_19.Text = ""
        If txt_row.Text = "3" And txt_col.Text = "2" Then TEXTBOXARRAY(20) = "" : lbl_20.Text = ""
        If txt_row.Text = "3" And txt_col.Text = "3" Then TEXTBOXARRAY(21) = "" : lbl_21.Text = ""
        If txt_row.Text = "3" And txt_col.Text = "4" Then TEXTBOXARRAY(22) = "" : lbl_22.Text = ""
        If txt_row.Text = "3" And txt_col.Text = "5" Then TEXTBOXARRAY(23) = "" : lbl_23.Text = ""
        If txt_row.Text = "3" And txt_col.Text = "6" Then TEXTBOXARRAY(24) = "" : lbl_24.Text = ""
        If txt_row.Text = "3" And txt_col.Text = "7" Then TEXTBOXARRAY(25) = "" : lbl_25.Text = ""
        If txt_row.Text = "3" And txt_col.Text = "8" Then TEXTBOXARRAY(26) = "" : lbl_26.Text = ""
        If txt_row.Text = "3" And txt_col.Text = "9" Then TEXTBOXARRAY(27) = "" : lbl_27.Text = ""
        If txt_row.Text = "4" And txt_col.Text = "1" Then TEXTBOXARRAY(28) = "" : lbl_28.Text = ""
        If txt_row.Text = "4" And txt_col.Text = "2" Then TEXTBOXARRAY(29) = "" : lbl_29.Text = ""
        If txt_row.Text = "4" And txt_col.Text = "3" Then TEXTBOXARRAY(30) = "" : lbl_30.Text = ""
        ' The centre cell, row 5, column 5, works out to 4 * 9 + 5 = 41. A mismatch between a
        ' label suffix and its array index here would leave the screen showing a value the array
        ' no longer holds.
        If txt_row.Text = "4" And txt_col.Text = "4" Then TEXTBOXARRAY(31) = "" : lbl_31.Text = ""
        If txt_row.Text = "4" And txt_col.Text = "5" Then TEXTBOXARRAY(32) = "" : lbl_32.Text = ""
        If txt_row.Text = "4" And txt_col.Text = "6" Then TEXTBOXARRAY(33) = "" : lbl_33.Text = ""
        If txt_row.Text = "4" And txt_col.Text = "7" Then TEXTBOXARRAY(34) = "" : lbl_34.Text = ""
        If txt_row.Text = "4" And txt_col.Text = "8" Then TEXTBOXARRAY(35) = "" : lbl_35.Text = ""
        If txt_row.Text = "4" And txt_col.Text = "9" Then TEXTBOXARRAY(36) = "" : lbl_36.Text = ""
        If txt_row.Text = "5" And txt_col.Text = "1" Then TEXTBOXARRAY(37) = "" : lbl_37.Text = ""
        If txt_row.Text = "5" And txt_col.Text = "2" Then TEXTBOXARRAY(38) = "" : lbl_38.Text = ""
        If txt_row.Text = "5" And txt_col.Text = "3" Then TEXTBOXARRAY(39) = "" : lbl_39.Text = ""
        If txt_row.Text = "5" And txt_col.Text = "4" Then TEXTBOXARRAY(40) = "" : lbl_40.Text = ""
        If txt_row.Text = "5" And txt_col.Text = "5" Then TEXTBOXARRAY(41) = "" : lbl_41.Text = ""
        If txt_row.Text = "5" And txt_col.Text = "6" Then TEXTBOXARRAY(42) = "" : lbl_42.Text = ""
        If txt_row.Text = "5" And txt_col.Text = "7" Then TEXTBOXARRAY(43) = "" : lbl_43.Text = ""
        If txt_row.Text = "5" And txt_col.Text = "8" Then TEXTBOXARRAY(44) = "" : lbl_44.Text = ""
        If txt_row.Text = "5" And txt_col.Text = "9" Then TEXTBOXARRAY(45) = "" : lbl_45.Text = ""
        ' Row 6, column 1 gives 5 * 9 + 1 = 46. Rows 4 to 6 form the middle band of the grid,
        ' indices 28 to 54.
        If txt_row.Text = "6" And txt_col.Text = "1" Then TEXTBOXARRAY(46) = "" : lbl_46.Text = ""
        If txt_row.Text = "6" And txt_col.Text = "2" Then TEXTBOXARRAY(47) = "" : lbl_47.Text = ""
        If txt_row.Text = "6" And txt_col.Text = "3" Then TEXTBOXARRAY(48) = "" : lbl_48.Text = ""
        If txt_row.Text = "6" And txt_col.Text = "4" Then TEXTBOXARRAY(49) = "" : lbl_49.Text = ""
        If txt_row.Text = "6" And txt_col.Text = "5" Then TEXTBOXARRAY(50) = "" : lbl_50.Text = ""
        If txt_row.Text = "6" And txt_col.Text = "6" Then TEXTBOXARRAY(51) = "" : lbl_51.Text = ""
        If txt_row.Text = "6" And txt_col.Text = "7" Then TEXTBOXARRAY(52) = "" : lbl_52.Text = ""
        If txt_row.Text = "6" And txt_col.Text = "8" Then TEXTBOXARRAY(53) = "" : lbl_53.Text = ""
        If txt_row.Text = "6" And txt_col.Text = "9" Then TEXTBOXARRAY(54) = "" : lbl_54.Text = ""
        ' Row 7, column 1 gives 6 * 9 + 1 = 55. If the grid size changed, every index and every
        ' label name in these lines would need recomputing by the same formula.
        If txt_row.Text = "7" And txt_col.Text = "1" Then TEXTBOXARRAY(55) = "" : lbl_55.Text = ""
        If txt_row.Text = "7" And txt_col.Text = "2" Then TEXTBOXARRAY(56) = "" : lbl_56.Text = ""
        If txt_row.Text = "7" And txt_col.Text = "3" Then TEXTBOXARRAY(57) = "" : lbl_57.Text = ""
        If txt_row.Text = "7" And txt_col.Text = "4" Then TEXTBOXARRAY(58) = "" : lbl_58.Text = ""
        If txt_row.Text = "7" And txt_col.Text = "5" Then TEXTBOXARRAY(59) = "" : lbl_59.Text = ""
        If txt_row.Text = "7" And txt_col.Text = "6" Then TEXTBOXARRAY(60) = "" : lbl_60.Text = ""
        If txt_row.Text = "7" And txt_col.Text = "7" Then TEXTBOXARRAY(61) = "" : lbl_61.Text = ""
        If txt_row.Text = "7" And txt_col.Text = "8" Then TEXTBOXARRAY(62) = "" : lbl_62.Text = ""
        If txt_row.Text = "7" And txt_col.Text = "9" Then TEXTBOXARRAY(63) = "" : lbl_63.Text = ""
        If txt_row.Text = "8" And txt_col.Text = "1" Then TEXTBOXARRAY(64) = "" : lbl_64.Text = ""
        If txt_row.Text = "8" And txt_col.Text = "2" Then TEXTBOXARRAY(65) = "" : lbl_65.Text = ""
        If txt_row.Text = "8" And txt_col.Text = "3" Then TEXTBOXARRAY(66) = "" : lbl_66.Text = ""
        If txt_row.Text = "8" And txt_col.Text = "4" Then TEXTBOXARRAY(67) = "" : lbl_67.Text = ""
        If txt_row.Text = "8" And txt_col.Text = "5" Then TEXTBOXARRAY(68) = "" : lbl_68.Text = ""
        If txt_row.Text = "8" And txt_col.Text = "6" Then TEXTBOXARRAY(69) = "" : lbl_69.Text = ""
        If txt_row.Text = "8" And txt_col.Text = "7" Then TEXTBOXARRAY(70) = "" : lbl_70.Text = ""
        If txt_row.Text = "8" And txt_col.Text = "8" Then TEXTBOXARRAY(71) = "" : lbl_71.Text = ""
        If txt_row.Text = "8" And txt_col.Text = "9" Then TEXTBOXARRAY(72) = "" : lbl_72.Text = ""
        ' Row 9 begins at 8 * 9 + 1 = 73, the final block of 73 to 81.
        If txt_row.Text = "9" And txt_col.Text = "1" Then TEXTBOXARRAY(73) = "" : lbl_73.Text = ""
        If txt_row.Text = "9" And txt_col.Text = "2" Then TEXTBOXARRAY(74) = "" : lbl_74.Text = ""
        If txt_row.Text = "9" And txt_col.Text = "3" Then TEXTBOXARRAY(75) = "" : lbl_75.Text = ""
        If txt_row.Text = "9" And txt_col.Text = "4" Then TEXTBOXARRAY(76) = "" : lbl_76.Text = ""
        If txt_row.Text = "9" And txt_col.Text = "5" Then TEXTBOXARRAY(77) = "" : lbl_77.Text = ""
        If txt_row.Text = "9" And txt_col.Text = "6" Then TEXTBOXARRAY(78) = "" : lbl_78.Text = ""
        If txt_row.Text = "9" And txt_col.Text = "7" Then TEXTBOXARRAY(79) = "" : lbl_79.Text = ""
        If txt_row.Text = "9" And txt_col.Text = "8" Then TEXTBOXARRAY(80) = "" : lbl_80.Text = ""
        ' The last cell, 8 * 9 + 9 = 81, is the highest index written, so TEXTBOXARRAY needs an
        ' upper bound of at least 81.
        If txt_row.Text = "9" And txt_col.Text = "9" Then TEXTBOXARRAY(81) = "" : lbl_81.Text = ""

        ' This call runs whether or not any cell matched, so an empty or out-of-range row or
        ' column still triggers dump_Click. The integer 100 is passed as the sender in place of
        ' the button. Code in dump_Click that inspects sender therefore sees that boxed integer
        ' rather than cmd_delete1, while e is the original click arguments passed through
        ' unchanged.
        dump_Click(100, e)
    End Sub

End Class
