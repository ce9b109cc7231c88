Partial Class Sudoku
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Maps the typed row and column to a single cell index, (row - 1) * 9 + col, so indices run 1
    ''' to 81 and slot 0 is never written here. For example, row 3, column 5 gives 2 * 9 + 5 = 23.
    ''' The new digit replaces whatever the cell already held, with no check that the digit fits the
    ''' row, column or box.
    ''' </summary>
    Private Sub cmd_displaynumber_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        'This subroutine will add a number that the user clicks on to the puzzle.
        If txt_row.Text = "1" And txt_col.Text = "1" Then
            ' Str puts a leading space in front of non-negative numbers, so the stored text is "
            ' 5" and not "5". Any code that compares this text must allow for that space.
            TEXTBOXARRAY(1) = Str(CHOSENNUMBER)
            ' The marker goes at the same index as the digit, so the two arrays stay aligned cell
            ' for cell. Changing the index in only one of the two lines would split a cell's value
            ' from its marker.
            ADDEDBYWHOM(1) = 8
        End If
        ' Each cell has its own If block instead of an ElseIf chain, so all 81 tests run on every
        ' click. At most one block can match, because each block needs an exact pair of strings,
        ' one for the row and one for the column, each from "1" to "9".
        If txt_row.Text = "1" And txt_col.Text = "2" Then
            TEXTBOXARRAY(2) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(2) = 8
        End If
        If txt_row.Text = "1" And txt_col.Text = "3" Then
            TEXTBOXARRAY(3) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(3) = 8
        End If
        If txt_row.Text = "1" And txt_col.Text = "4" Then
            TEXTBOXARRAY(4) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(4) = 8
        End If
        ' The tests compare the raw text exactly, so a column typed as " 5", "05" or "5 " matches
        ' no block. In that case neither array changes, yet the refresh at the end still runs and
        ' redraws the grid as it was.
        If txt_row.Text = "1" And txt_col.Text = "5" Then
            TEXTBOXARRAY(5) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(5) = 8
        End If
        If txt_row.Text = "1" And txt_col.Text = "6" Then
            TEXTBOXARRAY(6) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(6) = 8
        End If
        If txt_row.Text = "1" And txt_col.Text = "7" Then
            TEXTBOXARRAY(7) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(7) = 8
        End If
        If txt_row.Text = "1" And txt_col.Text = "8" Then
            TEXTBOXARRAY(8) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(8) = 8
        End If
        If txt_row.Text = "1" And txt_col.Text = "9" Then
            TEXTBOXARRAY(9) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(9) = 8
        End If
        ' Row 2 starts at 10 because each row takes nine slots: (2 - 1) * 9 + 1 = 10.
        If txt_row.Text = "2" And txt_col.Text = "1" Then
            TEXTBOXARRAY(10) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(10) = 8
        End If
        If txt_row.Text = "2" And txt_col.Text = "2" Then
            TEXTBOXARRAY(11) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(11) = 8
        End If
        If txt_row.Text = "2" And txt_col.Text = "3" Then
            TEXTBOXARRAY(12) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(12) = 8
        End If
        If txt_row.Text = "2" And txt_col.Text = "4" Then
            TEXTBOXARRAY(13) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(13) = 8
        End If
        If txt_row.Text = "2" And txt_col.Text = "5" Then
            TEXTBOXARRAY(14) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(14) = 8
        End If
        If txt_row.Text = "2" And txt_col.Text = "6" Then
            TEXTBOXARRAY(15) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(15) = 8
        End If
        If txt_row.Text = "2" And txt_col.Text = "7" Then
            TEXTBOXARRAY(16) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(16) = 8
        End If
        If txt_row.Text = "2" And txt_col.Text = "8" Then
            TEXTBOXARRAY(17) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(17) = 8
        End If
        If txt_row.Text = "2" And txt_col.Text = "9" Then
            TEXTBOXARRAY(18) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(18) = 8
        End If
        ' Row 3 begins at (3 - 1) * 9 + 1 = 19. To turn an index back into a cell, use row =
        ' (index - 1) \ 9 + 1 and column = (index - 1) Mod 9 + 1. For example, 27 gives row 3,
        ' column 9, which is this row's last block.
        If txt_row.Text = "3" And txt_col.Text = "1" Then
            TEXTBOXARRAY(19) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(19) = 8
        End If
        If txt_row.Text = "3" And txt_col.Text = "2" Then
            TEXTBOXARRAY(20) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(20) = 8
        End If
        If txt_row.Text = "3" And txt_col.Text = "3" Then
            TEXTBOXARRAY(21) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(21) = 8
        End If
        If txt_row.Text = "3" And txt_col.Text = "4" Then
            TEXTBOXARRAY(22) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(22) = 8
        End If
        If txt_row.Text = "3" And txt_col.Text = "5" Then
            TEXTBOXARRAY(23) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(23) = 8
        End If
        If txt_row.Text = "3" And txt_col.Text = "6" Then
            TEXTBOXARRAY(24) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(24) = 8
        End If
        If txt_row.Text = "3" And txt_col.Text = "7" Then
            TEXTBOXARRAY(25) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(25) = 8
        End If
        If txt_row.Text = "3" And txt_col.Text = "8" Then
            TEXTBOXARRAY(26) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(26) = 8
        End If
        If txt_row.Text = "3" And txt_col.Text = "9" Then
            TEXTBOXARRAY(27) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(27) = 8
        End If
        ' Row 4 column 1 lands at 28, one past 27, so each row fills its own unbroken run of nine
        ' slots. Every index from 1 to 81 appears in exactly one block, and each block uses the
        ' same index on both of its lines.
        If txt_row.Text = "4" And txt_col.Text = "1" Then
            TEXTBOXARRAY(28) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(28) = 8
        End If
        If txt_row.Text = "4" And txt_col.Text = "2" Then
            TEXTBOXARRAY(29) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(29) = 8
        End If
        If txt_row.Text = "4" And txt_col.Text = "3" Then
            TEXTBOXARRAY(30) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(30) = 8
        End If
        If txt_row.Text = "4" And txt_col.Text = "4" Then
            TEXTBOXARRAY(31) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(31) = 8
        End If
        If txt_row.Text = "4" And txt_col.Text = "5" Then
            TEXTBOXARRAY(32) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(32) = 8
        End If
        If txt_row.Text = "4" And txt_col.Text = "6" Then
            TEXTBOXARRAY(33) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(33) = 8
        End If
        If txt_row.Text = "4" And txt_col.Text = "7" Then
            TEXTBOXARRAY(34) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(34) = 8
        End If
        If txt_row.Text = "4" And txt_col.Text = "8" Then
            TEXTBOXARRAY(35) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(35) = 8
        End If
        If txt_row.Text = "4" And txt_col.Text = "9" Then
            TEXTBOXARRAY(36) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(36) = 8
        End If
        ' Row 5 column 1 gives 4 * 9 + 1 = 37. The centre cell, row 5 column 5, gives 4 * 9 + 5 =
        ' 41, which sits exactly in the middle of 1 to 81, with 40 slots on each side.
        If txt_row.Text = "5" And txt_col.Text = "1" Then
            TEXTBOXARRAY(37) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(37) = 8
        End If
        If txt_row.Text = "5" And txt_col.Text = "2" Then
            TEXTBOXARRAY(38) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(38) = 8
        End If
        If txt_row.Text = "5" And txt_col.Text = "3" Then
            TEXTBOXARRAY(39) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(39) = 8
        End If
        If txt_row.Text = "5" And txt_col.Text = "4" Then
            TEXTBOXARRAY(40) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(40) = 8
        End If
        ' Every block writes the same constant 8 to ADDEDBYWHOM, so the marker carries nothing
        ' about which digit or which cell was set. Any cell written here ends up with 8, and
        ' clicking the same cell again leaves 8 in place while the digit text is replaced.
        If txt_row.Text = "5" And txt_col.Text = "5" Then
            TEXTBOXARRAY(41) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(41) = 8
        End If
        If txt_row.Text = "5" And txt_col.Text = "6" Then
            TEXTBOXARRAY(42) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(42) = 8
        End If
        If txt_row.Text = "5" And txt_col.Text = "7" Then
            TEXTBOXARRAY(43) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(43) = 8
        End If
        If txt_row.Text = "5" And txt_col.Text = "8" Then
            TEXTBOXARRAY(44) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(44) = 8
        End If
        If txt_row.Text = "5" And txt_col.Text = "9" Then
            TEXTBOXARRAY(45) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(45) = 8
        End If
        ' Row 6 starts at 5 * 9 + 1 = 46, and row 7 starts at 55. Rows 4 to 6 therefore fill slots
        ' 28 through 54, which is 27 slots: three rows of nine.
        If txt_row.Text = "6" And txt_col.Text = "1" Then
            TEXTBOXARRAY(46) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(46) = 8
        End If
        If txt_row.Text = "6" And txt_col.Text = "2" Then
            TEXTBOXARRAY(47) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(47) = 8
        End If
        If txt_row.Text = "6" And txt_col.Text = "3" Then
            TEXTBOXARRAY(48) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(48) = 8
        End If
        If txt_row.Text = "6" And txt_col.Text = "4" Then
            TEXTBOXARRAY(49) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(49) = 8
        End If
        If txt_row.Text = "6" And txt_col.Text = "5" Then
            TEXTBOXARRAY(50) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(50) = 8
        End If
        If txt_row.Text = "6" And txt_col.Text = "6" Then
            TEXTBOXARRAY(51) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(51) = 8
        End If
        If txt_row.Text = "6" And txt_col.Text = "7" Then
            TEXTBOXARRAY(52) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(52) = 8
        End If
        If txt_row.Text = "6" And txt_col.Text = "8" Then
            TEXTBOXARRAY(53) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(53) = 8
        End If
        If txt_row.Text = "6" And txt_col.Text = "9" Then
            TEXTBOXARRAY(54) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(54) = 8
        End If
        ' Row 7 column 1 gives 6 * 9 + 1 = 55. Nothing here computes the index from the typed
        ' values. When a block is changed or added, its row string, column string, TEXTBOXARRAY
        ' index and ADDEDBYWHOM index must all be kept consistent by hand.
        If txt_row.Text = "7" And txt_col.Text = "1" Then
            TEXTBOXARRAY(55) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(55) = 8
        End If
        If txt_row.Text = "7" And txt_col.Text = "2" Then
            TEXTBOXARRAY(56) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(56) = 8
        End If
        If txt_row.Text = "7" And txt_col.Text = "3" Then
            TEXTBOXARRAY(57) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(57) = 8
        End If
        If txt_row.Text = "7" And txt_col.Text = "4" Then
            TEXTBOXARRAY(58) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(58) = 8
        End If
        If txt_row.Text = "7" And txt_col.Text = "5" Then
            TEXTBOXARRAY(59) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(59) = 8
        End If
        If txt_row.Text = "7" And txt_col.Text = "6" Then
            TEXTBOXARRAY(60) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(60) = 8
        End If
        If txt_row.Text = "7" And txt_col.Text = "7" Then
            TEXTBOXARRAY(61) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(61) = 8
        End If
        If txt_row.Text = "7" And txt_col.Text = "8" Then
            TEXTBOXARRAY(62) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(62) = 8
        End If
        If txt_row.Text = "7" And txt_col.Text = "9" Then
            TEXTBOXARRAY(63) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(63) = 8
        End If
        ' Row 8 begins at 7 * 9 + 1 = 64 and ends at 72. A block touches only the two arrays; the
        ' row and column text boxes keep their contents. Pressing the button again without editing
        ' them rewrites the same cell with whatever CHOSENNUMBER holds at that moment.
        If txt_row.Text = "8" And txt_col.Text = "1" Then
            TEXTBOXARRAY(64) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(64) = 8
        End If
        If txt_row.Text = "8" And txt_col.Text = "2" Then
            TEXTBOXARRAY(65) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(65) = 8
        End If
        If txt_row.Text = "8" And txt_col.Text = "3" Then
            TEXTBOXARRAY(66) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(66) = 8
        End If
        If txt_row.Text = "8" And txt_col.Text = "4" Then
            TEXTBOXARRAY(67) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(67) = 8
        End If
        If txt_row.Text = "8" And txt_col.Text = "5" Then
            TEXTBOXARRAY(68) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(68) = 8
        End If
        If txt_row.Text = "8" And txt_col.Text = "6" Then
            TEXTBOXARRAY(69) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(69) = 8
        End If
        If txt_row.Text = "8" And txt_col.Text = "7" Then
            TEXTBOXARRAY(70) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(70) = 8
        End If
        If txt_row.Text = "8" And txt_col.Text = "8" Then
            TEXTBOXARRAY(71) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(71) = 8
        End If
        If txt_row.Text = "8" And txt_col.Text = "9" Then
            TEXTBOXARRAY(72) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(72) = 8
        End If
        ' Row 9 starts at 8 * 9 + 1 = 73. The method writes only indices 1 to 81, so both arrays
        ' must have an upper bound of at least 81. Index 0 keeps whatever other code puts there.
        If txt_row.Text = "9" And txt_col.Text = "1" Then
            TEXTBOXARRAY(73) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(73) = 8
        End If
        If txt_row.Text = "9" And txt_col.Text = "2" Then
            TEXTBOXARRAY(74) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(74) = 8
        End If
        If txt_row.Text = "9" And txt_col.Text = "3" Then
            TEXTBOXARRAY(75) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(75) = 8
        End If
        If txt_row.Text = "9" And txt_col.Text = "4" Then
            TEXTBOXARRAY(76) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(76) = 8
        End If
        If txt_row.Text = "9" And txt_col.Text = "5" Then
            TEXTBOXARRAY(77) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(77) = 8
        End If
        If txt_row.Text = "9" And txt_col.Text = "6" Then
            TEXTBOXARRAY(78) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(78) = 8
        End If
        If txt_row.Text = "9" And txt_col.Text = "7" Then
            TEXTBOXARRAY(79) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(79) = 8
        End If
        ' Row 9 column 8 gives 8 * 9 + 8 = 80. Str builds a new string from CHOSENNUMBER at click
        ' time, so a later change to CHOSENNUMBER does not alter cells that are already written.
        If txt_row.Text = "9" And txt_col.Text = "8" Then
            TEXTBOXARRAY(80) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(80) = 8
        End If
        ' The last cell, row 9 and column 9, gives (9 - 1) * 9 + 9 = 81, the highest index this
        ' method writes.
        If txt_row.Text = "9" And txt_col.Text = "9" Then
            ' Index 81 completes the run, and its digit and marker share that index like every
            ' other block. Each block hard-codes its own index and its own row and column strings,
            ' with no size constant, so a grid of a different size would mean rewriting every
            ' block's literals.
            TEXTBOXARRAY(81) = Str(CHOSENNUMBER)
            ADDEDBYWHOM(81) = 8
        End If
        ' The refresh runs after both arrays are updated, so the display shows the new digit and
        ' its marker together. Moving this call above the branches would show the grid as it was
        ' before the click. The 100 is passed as the sender argument.
        cmd_dump2_Click(100, e)
    End Sub

End Class
