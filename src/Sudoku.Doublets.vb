Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Menu handler that runs the pencil check and the evaluation, then writes candidate digits
    ''' into the label of each empty cell: two digits in red, one digit in white. Cells are numbered
    ''' 1 to 81. Every block below must use the same number for TEXTBOXARRAY, the array5 column and
    ''' the lbl_ control, or one cell's digits end up on another cell's label.
    ''' </summary>
    Private Sub mnu_doubletpairs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_doubletpairs.Click
        ' Passed as sender to the two handlers called below, so they receive the boxed value 100
        ' rather than the menu item. The event arguments e are forwarded unchanged.
        Const R As Integer = 100
        ' Any runtime error from here on jumps to ErrorCatch. That includes an error raised inside
        ' the called handlers that they do not handle themselves. Labels written before the error
        ' keep their new values; nothing is rolled back, so a failed run can leave the grid partly
        ' updated.
        On Error GoTo ErrorCatch

        ' If the pencil check raises an error that it does not handle itself, control goes
        ' straight to ErrorCatch. The zeroing, the repaint and Button28_Click are all skipped. At
        ' that point no label in this method has been written yet, so every label keeps exactly
        ' the state it had before the menu item was clicked.
        cmd_new8_Click(R, e)        'Pencil check ALL cells before you begin
        ' These four are zeroed after the pencil check and before Button28_Click. Button28_Click
        ' therefore always starts with all four at zero, whatever the pencil check left in them.
        SELECTEDNUMBER1 = 0
        ' These four assignments do not depend on one another, so their order among themselves is
        ' free. Only their position between cmd_new8_Click and Button28_Click matters.
        SELECTEDNUMBER2 = 0
        SELECTEDNUMBER3 = 0
        SELECTEDNUMBER4 = 0
        ' This handler runs on the UI thread and blocks message processing until it returns.
        ' Without these calls, a pending change to the two boxes might not be painted until the
        ' whole evaluation has finished. Update paints the region already marked invalid; Refresh
        ' invalidates the whole control and repaints it at once.
        txt_row.Update()
        ' Only the two text boxes are forced to paint here. The labels written further down are
        ' not, so their new text and colours appear once this handler returns and the message loop
        ' processes the pending paint requests.
        txt_col.Update()
        txt_row.Refresh()
        txt_col.Refresh()

        ' Both passes below only read array5, and nothing in this method writes to it. The digits
        ' they show are therefore whatever the two calls above left in rows 30, 32 and 33. Running
        ' the passes before these calls would display values from an earlier state.
        Button28_Click(R, e)


        ' First pass: doublets. A cell qualifies only when its text box reads as 0 (Val returns 0
        ' for empty or non-numeric text, so a blank cell counts as empty) and row 30 of array5 for
        ' that cell is exactly 2. Rows 32 and 33 supply the two digits shown. And does not
        ' short-circuit, so array5 is read for every cell, filled or not.
        If Val(TEXTBOXARRAY(1)) = 0 And Val(array5(30, 1)) = 2 Then
            ' Visible is set on every match because this method never sets it to False. A label
            ' hidden elsewhere becomes visible again as soon as its cell qualifies.
            lbl_1.Visible = True
            ' Str puts a leading space before a non-negative number, so digits 3 and 7 become " 3"
            ' and " 7" and the label reads " 3 7". That leading space is the only thing separating
            ' the two digits; swapping Str for a plain conversion would run them together as "37".
            lbl_1.Text = Str(array5(32, 1)) & Str(array5(33, 1))
            ' The colour is set on every match, not left to the default. The same label may still
            ' be white from an earlier run in which its cell had a single candidate.
            lbl_1.ForeColor = Color.Red
        End If
        ' Every block in this pass repeats the same test; only the cell number differs. A change
        ' to the rule has to be made in all 81 blocks, or some cells will follow the old rule.
        If Val(TEXTBOXARRAY(2)) = 0 And Val(array5(30, 2)) = 2 Then
            ' Worked case for cell 2: the box is blank, so Val("") gives 0. array5(30, 2) is 2,
            ' array5(32, 2) is 1 and array5(33, 2) is 8. Both tests pass, so lbl_2 becomes visible
            ' and reads " 1 8" in red.
            lbl_2.Visible = True
            lbl_2.Text = Str(array5(32, 2)) & Str(array5(33, 2))
            lbl_2.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(3)) = 0 And Val(array5(30, 3)) = 2 Then
            ' A box showing "0" also gives Val 0. A cell whose text is the digit zero is therefore
            ' treated exactly like a blank cell and can receive a candidate label.
            lbl_3.Visible = True
            lbl_3.Text = Str(array5(32, 3)) & Str(array5(33, 3))
            lbl_3.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(4)) = 0 And Val(array5(30, 4)) = 2 Then
            ' Val skips spaces and stops at the first character it cannot read as part of a
            ' number, so " 4 " and "4x" both give 4. Such a cell counts as filled, and its label
            ' is left alone even when its row-30 entry is 2.
            lbl_4.Visible = True
            lbl_4.Text = Str(array5(32, 4)) & Str(array5(33, 4))
            lbl_4.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(5)) = 0 And Val(array5(30, 5)) = 2 Then
            ' Text that starts with a letter, such as "x", gives Val 0. The cell then counts as
            ' empty, and its label can be written even though the box is not blank.
            lbl_5.Visible = True
            lbl_5.Text = Str(array5(32, 5)) & Str(array5(33, 5))
            lbl_5.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(6)) = 0 And Val(array5(30, 6)) = 2 Then
            ' Assigning Text replaces the whole label text rather than adding to it. If lbl_6 read
            ' " 2 5" from an earlier run and rows 32 and 33 now hold 2 and 9, it reads " 2 9"
            ' afterwards.
            lbl_6.Visible = True
            lbl_6.Text = Str(array5(32, 6)) & Str(array5(33, 6))
            lbl_6.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(7)) = 0 And Val(array5(30, 7)) = 2 Then
            ' The count is compared with exact equality after Val. A row-30 entry of 3, 0 or 2.5
            ' therefore fails this test and the singles test alike, and lbl_7 stays as it was.
            lbl_7.Visible = True
            lbl_7.Text = Str(array5(32, 7)) & Str(array5(33, 7))
            lbl_7.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(8)) = 0 And Val(array5(30, 8)) = 2 Then
            ' Rows 32 and 33 are read only inside the Then branch. Their contents matter only for
            ' a cell that passed both tests; for any other cell they are never looked at in this
            ' pass.
            lbl_8.Visible = True
            lbl_8.Text = Str(array5(32, 8)) & Str(array5(33, 8))
            lbl_8.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(9)) = 0 And Val(array5(30, 9)) = 2 Then
            ' Neither row 32 nor row 33 is checked before display. If array5(33, 9) held 0 while
            ' row 30 held 2 and row 32 held 4, Str(0) gives " 0" and lbl_9 would read " 4 0".
            lbl_9.Visible = True
            lbl_9.Text = Str(array5(32, 9)) & Str(array5(33, 9))
            lbl_9.ForeColor = Color.Red
        End If

        If Val(TEXTBOXARRAY(10)) = 0 And Val(array5(30, 10)) = 2 Then
            lbl_10.Visible = True
            ' Str gives no leading space to a negative number. Values -1 and 4 would produce "-1
            ' 4": the minus sign takes the place of the first space, and the gap between the two
            ' numbers still comes from the second Str.
            lbl_10.Text = Str(array5(32, 10)) & Str(array5(33, 10))
            lbl_10.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(11)) = 0 And Val(array5(30, 11)) = 2 Then
            ' The three property writes in a block could run in any order with the same result on
            ' screen, because the label is not painted until the handler returns. What must stay
            ' fixed is that all three use the same cell number.
            lbl_11.Visible = True
            lbl_11.Text = Str(array5(32, 11)) & Str(array5(33, 11))
            lbl_11.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(12)) = 0 And Val(array5(30, 12)) = 2 Then
            lbl_12.Visible = True
            lbl_12.Text = Str(array5(32, 12)) & Str(array5(33, 12))
            lbl_12.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(13)) = 0 And Val(array5(30, 13)) = 2 Then
            lbl_13.Visible = True
            lbl_13.Text = Str(array5(32, 13)) & Str(array5(33, 13))
            lbl_13.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(14)) = 0 And Val(array5(30, 14)) = 2 Then
            ' Cell 14 holding "7" gives Val 7, so nothing in the block runs. lbl_14 keeps the
            ' text, colour and visibility it had before, whatever array5(30, 14) says.
            lbl_14.Visible = True
            lbl_14.Text = Str(array5(32, 14)) & Str(array5(33, 14))
            lbl_14.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(15)) = 0 And Val(array5(30, 15)) = 2 Then
            lbl_15.Visible = True
            lbl_15.Text = Str(array5(32, 15)) & Str(array5(33, 15))
            lbl_15.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(16)) = 0 And Val(array5(30, 16)) = 2 Then
            lbl_16.Visible = True
            lbl_16.Text = Str(array5(32, 16)) & Str(array5(33, 16))
            lbl_16.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(17)) = 0 And Val(array5(30, 17)) = 2 Then
            lbl_17.Visible = True
            lbl_17.Text = Str(array5(32, 17)) & Str(array5(33, 17))
            lbl_17.ForeColor = Color.Red
        End If

        ' A box containing only spaces gives Val 0 as well. Cell 18 then counts as empty, just
        ' like a truly blank box.
        If Val(TEXTBOXARRAY(18)) = 0 And Val(array5(30, 18)) = 2 Then
            lbl_18.Visible = True
            lbl_18.Text = Str(array5(32, 18)) & Str(array5(33, 18))
            lbl_18.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(19)) = 0 And Val(array5(30, 19)) = 2 Then
            lbl_19.Visible = True
            lbl_19.Text = Str(array5(32, 19)) & Str(array5(33, 19))
            lbl_19.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(20)) = 0 And Val(array5(30, 20)) = 2 Then
            lbl_20.Visible = True
            lbl_20.Text = Str(array5(32, 20)) & Str(array5(33, 20))
            lbl_20.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(21)) = 0 And Val(array5(30, 21)) = 2 Then
            lbl_21.Visible = True
            lbl_21.Text = Str(array5(32, 21)) & Str(array5(33, 21))
            lbl_21.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(22)) = 0 And Val(array5(30, 22)) = 2 Then
            lbl_22.Visible = True
            lbl_22.Text = Str(array5(32, 22)) & Str(array5(33, 22))
            lbl_22.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(23)) = 0 And Val(array5(30, 23)) = 2 Then
            lbl_23.Visible = True
            lbl_23.Text = Str(array5(32, 23)) & Str(array5(33, 23))
            lbl_23.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(24)) = 0 And Val(array5(30, 24)) = 2 Then
            lbl_24.Visible = True
            lbl_24.Text = Str(array5(32, 24)) & Str(array5(33, 24))
            lbl_24.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(25)) = 0 And Val(array5(30, 25)) = 2 Then
            lbl_25.Visible = True
            lbl_25.Text = Str(array5(32, 25)) & Str(array5(33, 25))
            lbl_25.ForeColor = Color.Red
        End If

        ' When this test passes, lbl_26 gets all three properties together; when it fails, it gets
        ' none. No label therefore ends this pass with new text but an old colour, or the reverse.
        If Val(TEXTBOXARRAY(26)) = 0 And Val(array5(30, 26)) = 2 Then
            lbl_26.Visible = True
            lbl_26.Text = Str(array5(32, 26)) & Str(array5(33, 26))
            lbl_26.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(27)) = 0 And Val(array5(30, 27)) = 2 Then
            lbl_27.Visible = True
            lbl_27.Text = Str(array5(32, 27)) & Str(array5(33, 27))
            lbl_27.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(28)) = 0 And Val(array5(30, 28)) = 2 Then
            lbl_28.Visible = True
            lbl_28.Text = Str(array5(32, 28)) & Str(array5(33, 28))
            lbl_28.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(29)) = 0 And Val(array5(30, 29)) = 2 Then
            lbl_29.Visible = True
            lbl_29.Text = Str(array5(32, 29)) & Str(array5(33, 29))
            lbl_29.ForeColor = Color.Red
        End If
        ' In array5(30, 30) the first index selects the row holding the count and the second
        ' selects cell 30. The two numbers are equal here only because this is cell 30; the same
        ' overlap occurs for cells 32 and 33 below.
        If Val(TEXTBOXARRAY(30)) = 0 And Val(array5(30, 30)) = 2 Then
            lbl_30.Visible = True
            lbl_30.Text = Str(array5(32, 30)) & Str(array5(33, 30))
            lbl_30.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(31)) = 0 And Val(array5(30, 31)) = 2 Then
            lbl_31.Visible = True
            lbl_31.Text = Str(array5(32, 31)) & Str(array5(33, 31))
            lbl_31.ForeColor = Color.Red
        End If
        ' For cell 32 the first digit comes from array5(32, 32) and the second from array5(33,
        ' 32). Swapping the indexes in the second term would read array5(32, 33), which is row 32
        ' for cell 33.
        If Val(TEXTBOXARRAY(32)) = 0 And Val(array5(30, 32)) = 2 Then
            lbl_32.Visible = True
            lbl_32.Text = Str(array5(32, 32)) & Str(array5(33, 32))
            lbl_32.ForeColor = Color.Red
        End If
        ' array5(33, 33) here is row 33 of cell 33, the second displayed value, not a count. Only
        ' row 30 is ever compared with 2 or 1.
        If Val(TEXTBOXARRAY(33)) = 0 And Val(array5(30, 33)) = 2 Then
            lbl_33.Visible = True
            lbl_33.Text = Str(array5(32, 33)) & Str(array5(33, 33))
            lbl_33.ForeColor = Color.Red
        End If

        If Val(TEXTBOXARRAY(34)) = 0 And Val(array5(30, 34)) = 2 Then
            lbl_34.Visible = True
            lbl_34.Text = Str(array5(32, 34)) & Str(array5(33, 34))
            lbl_34.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(35)) = 0 And Val(array5(30, 35)) = 2 Then
            lbl_35.Visible = True
            lbl_35.Text = Str(array5(32, 35)) & Str(array5(33, 35))
            lbl_35.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(36)) = 0 And Val(array5(30, 36)) = 2 Then
            lbl_36.Visible = True
            lbl_36.Text = Str(array5(32, 36)) & Str(array5(33, 36))
            lbl_36.ForeColor = Color.Red
        End If
        ' Nothing checks that the two values differ. Rows 32 and 33 both holding 5 for cell 37
        ' would give " 5 5" in red.
        If Val(TEXTBOXARRAY(37)) = 0 And Val(array5(30, 37)) = 2 Then
            lbl_37.Visible = True
            lbl_37.Text = Str(array5(32, 37)) & Str(array5(33, 37))
            lbl_37.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(38)) = 0 And Val(array5(30, 38)) = 2 Then
            lbl_38.Visible = True
            lbl_38.Text = Str(array5(32, 38)) & Str(array5(33, 38))
            lbl_38.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(39)) = 0 And Val(array5(30, 39)) = 2 Then
            lbl_39.Visible = True
            lbl_39.Text = Str(array5(32, 39)) & Str(array5(33, 39))
            lbl_39.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(40)) = 0 And Val(array5(30, 40)) = 2 Then
            ' Cell 40 with a blank box and array5(30, 40) equal to 1 fails here because 1 is not
            ' 2. Its label is written only in the singles pass further down.
            lbl_40.Visible = True
            lbl_40.Text = Str(array5(32, 40)) & Str(array5(33, 40))
            lbl_40.ForeColor = Color.Red
        End If

        If Val(TEXTBOXARRAY(41)) = 0 And Val(array5(30, 41)) = 2 Then
            lbl_41.Visible = True
            lbl_41.Text = Str(array5(32, 41)) & Str(array5(33, 41))
            lbl_41.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(42)) = 0 And Val(array5(30, 42)) = 2 Then
            lbl_42.Visible = True
            lbl_42.Text = Str(array5(32, 42)) & Str(array5(33, 42))
            lbl_42.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(43)) = 0 And Val(array5(30, 43)) = 2 Then
            lbl_43.Visible = True
            lbl_43.Text = Str(array5(32, 43)) & Str(array5(33, 43))
            lbl_43.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(44)) = 0 And Val(array5(30, 44)) = 2 Then
            lbl_44.Visible = True
            lbl_44.Text = Str(array5(32, 44)) & Str(array5(33, 44))
            lbl_44.ForeColor = Color.Red
        End If
        ' A box reading "0.0" or "00" still gives Val 0 and counts as empty, while "0.5" gives 0.5
        ' and counts as filled.
        If Val(TEXTBOXARRAY(45)) = 0 And Val(array5(30, 45)) = 2 Then
            lbl_45.Visible = True
            lbl_45.Text = Str(array5(32, 45)) & Str(array5(33, 45))
            lbl_45.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(46)) = 0 And Val(array5(30, 46)) = 2 Then
            lbl_46.Visible = True
            lbl_46.Text = Str(array5(32, 46)) & Str(array5(33, 46))
            lbl_46.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(47)) = 0 And Val(array5(30, 47)) = 2 Then
            lbl_47.Visible = True
            lbl_47.Text = Str(array5(32, 47)) & Str(array5(33, 47))
            lbl_47.ForeColor = Color.Red
        End If

        If Val(TEXTBOXARRAY(48)) = 0 And Val(array5(30, 48)) = 2 Then
            lbl_48.Visible = True
            lbl_48.Text = Str(array5(32, 48)) & Str(array5(33, 48))
            lbl_48.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(49)) = 0 And Val(array5(30, 49)) = 2 Then
            lbl_49.Visible = True
            lbl_49.Text = Str(array5(32, 49)) & Str(array5(33, 49))
            lbl_49.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(50)) = 0 And Val(array5(30, 50)) = 2 Then
            lbl_50.Visible = True
            lbl_50.Text = Str(array5(32, 50)) & Str(array5(33, 50))
            lbl_50.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(51)) = 0 And Val(array5(30, 51)) = 2 Then
            lbl_51.Visible = True
            lbl_51.Text = Str(array5(32, 51)) & Str(array5(33, 51))
            lbl_51.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(52)) = 0 And Val(array5(30, 52)) = 2 Then
            lbl_52.Visible = True
            lbl_52.Text = Str(array5(32, 52)) & Str(array5(33, 52))
            lbl_52.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(53)) = 0 And Val(array5(30, 53)) = 2 Then
            lbl_53.Visible = True
            lbl_53.Text = Str(array5(32, 53)) & Str(array5(33, 53))
            lbl_53.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(54)) = 0 And Val(array5(30, 54)) = 2 Then
            lbl_54.Visible = True
            lbl_54.Text = Str(array5(32, 54)) & Str(array5(33, 54))
            lbl_54.ForeColor = Color.Red
        End If

        If Val(TEXTBOXARRAY(55)) = 0 And Val(array5(30, 55)) = 2 Then
            ' The blank lines between groups of blocks have no effect. Each block reads only its
            ' own cell's entries and writes only its own label, so the blocks within a pass could
            ' be reordered without changing the result.
            lbl_55.Visible = True
            lbl_55.Text = Str(array5(32, 55)) & Str(array5(33, 55))
            lbl_55.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(56)) = 0 And Val(array5(30, 56)) = 2 Then
            lbl_56.Visible = True
            lbl_56.Text = Str(array5(32, 56)) & Str(array5(33, 56))
            lbl_56.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(57)) = 0 And Val(array5(30, 57)) = 2 Then
            lbl_57.Visible = True
            lbl_57.Text = Str(array5(32, 57)) & Str(array5(33, 57))
            lbl_57.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(58)) = 0 And Val(array5(30, 58)) = 2 Then
            lbl_58.Visible = True
            lbl_58.Text = Str(array5(32, 58)) & Str(array5(33, 58))
            lbl_58.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(59)) = 0 And Val(array5(30, 59)) = 2 Then
            lbl_59.Visible = True
            lbl_59.Text = Str(array5(32, 59)) & Str(array5(33, 59))
            lbl_59.ForeColor = Color.Red
        End If

        If Val(TEXTBOXARRAY(60)) = 0 And Val(array5(30, 60)) = 2 Then
            lbl_60.Visible = True
            lbl_60.Text = Str(array5(32, 60)) & Str(array5(33, 60))
            lbl_60.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(61)) = 0 And Val(array5(30, 61)) = 2 Then
            lbl_61.Visible = True
            lbl_61.Text = Str(array5(32, 61)) & Str(array5(33, 61))
            lbl_61.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(62)) = 0 And Val(array5(30, 62)) = 2 Then
            lbl_62.Visible = True
            lbl_62.Text = Str(array5(32, 62)) & Str(array5(33, 62))
            lbl_62.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(63)) = 0 And Val(array5(30, 63)) = 2 Then
            lbl_63.Visible = True
            lbl_63.Text = Str(array5(32, 63)) & Str(array5(33, 63))
            lbl_63.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(64)) = 0 And Val(array5(30, 64)) = 2 Then
            lbl_64.Visible = True
            lbl_64.Text = Str(array5(32, 64)) & Str(array5(33, 64))
            lbl_64.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(65)) = 0 And Val(array5(30, 65)) = 2 Then
            lbl_65.Visible = True
            lbl_65.Text = Str(array5(32, 65)) & Str(array5(33, 65))
            lbl_65.ForeColor = Color.Red
        End If

        ' Str renders the whole stored number, so a value of 12 in row 32 would show as " 12". The
        ' label shows what array5 holds, with no limit to one digit.
        If Val(TEXTBOXARRAY(66)) = 0 And Val(array5(30, 66)) = 2 Then
            lbl_66.Visible = True
            lbl_66.Text = Str(array5(32, 66)) & Str(array5(33, 66))
            lbl_66.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(67)) = 0 And Val(array5(30, 67)) = 2 Then
            lbl_67.Visible = True
            lbl_67.Text = Str(array5(32, 67)) & Str(array5(33, 67))
            lbl_67.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(68)) = 0 And Val(array5(30, 68)) = 2 Then
            lbl_68.Visible = True
            lbl_68.Text = Str(array5(32, 68)) & Str(array5(33, 68))
            lbl_68.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(69)) = 0 And Val(array5(30, 69)) = 2 Then
            lbl_69.Visible = True
            lbl_69.Text = Str(array5(32, 69)) & Str(array5(33, 69))
            lbl_69.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(70)) = 0 And Val(array5(30, 70)) = 2 Then
            ' The values appear in row order, row 32 then row 33, without sorting. For cell 70, 3
            ' and 6 give " 3 6", while 6 and 3 would give " 6 3".
            lbl_70.Visible = True
            lbl_70.Text = Str(array5(32, 70)) & Str(array5(33, 70))
            lbl_70.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(71)) = 0 And Val(array5(30, 71)) = 2 Then
            lbl_71.Visible = True
            lbl_71.Text = Str(array5(32, 71)) & Str(array5(33, 71))
            lbl_71.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(72)) = 0 And Val(array5(30, 72)) = 2 Then
            lbl_72.Visible = True
            lbl_72.Text = Str(array5(32, 72)) & Str(array5(33, 72))
            lbl_72.ForeColor = Color.Red
        End If

        If Val(TEXTBOXARRAY(73)) = 0 And Val(array5(30, 73)) = 2 Then
            lbl_73.Visible = True
            lbl_73.Text = Str(array5(32, 73)) & Str(array5(33, 73))
            lbl_73.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(74)) = 0 And Val(array5(30, 74)) = 2 Then
            lbl_74.Visible = True
            lbl_74.Text = Str(array5(32, 74)) & Str(array5(33, 74))
            lbl_74.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(75)) = 0 And Val(array5(30, 75)) = 2 Then
            lbl_75.Visible = True
            lbl_75.Text = Str(array5(32, 75)) & Str(array5(33, 75))
            lbl_75.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(76)) = 0 And Val(array5(30, 76)) = 2 Then
            lbl_76.Visible = True
            lbl_76.Text = Str(array5(32, 76)) & Str(array5(33, 76))
            lbl_76.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(77)) = 0 And Val(array5(30, 77)) = 2 Then
            lbl_77.Visible = True
            lbl_77.Text = Str(array5(32, 77)) & Str(array5(33, 77))
            lbl_77.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(78)) = 0 And Val(array5(30, 78)) = 2 Then
            lbl_78.Visible = True
            lbl_78.Text = Str(array5(32, 78)) & Str(array5(33, 78))
            lbl_78.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(79)) = 0 And Val(array5(30, 79)) = 2 Then
            lbl_79.Visible = True
            lbl_79.Text = Str(array5(32, 79)) & Str(array5(33, 79))
            lbl_79.ForeColor = Color.Red
        End If
        If Val(TEXTBOXARRAY(80)) = 0 And Val(array5(30, 80)) = 2 Then
            lbl_80.Visible = True
            lbl_80.Text = Str(array5(32, 80)) & Str(array5(33, 80))
            lbl_80.ForeColor = Color.Red
        End If

        ' This last block reads TEXTBOXARRAY(81) and array5 at rows 30, 32 and 33 of column 81, so
        ' both arrays must accept these indexes. Otherwise the out-of-range error jumps to
        ' ErrorCatch, and the labels of cells 1 to 80 have already been written.
        If Val(TEXTBOXARRAY(81)) = 0 And Val(array5(30, 81)) = 2 Then
            lbl_81.Visible = True
            lbl_81.Text = Str(array5(32, 81)) & Str(array5(33, 81))
            lbl_81.ForeColor = Color.Red
        End If

        ' Second pass: singles. It uses the same emptiness test, but the row-30 value must be
        ' exactly 1, and only row 32 is shown. No cell can match both passes because its row-30
        ' value cannot equal 2 and 1 at once, so the order of the two passes makes no difference
        ' to any cell.
        If Val(TEXTBOXARRAY(1)) = 0 And Val(array5(30, 1)) = 1 Then
            ' Row 33 is not read in this pass, so whatever it holds for cell 1 has no effect on a
            ' cell whose count is 1.
            lbl_1.Visible = True
            ' A single digit 5 is shown as " 5", with the same leading space Str adds in the first
            ' pass.
            lbl_1.Text = Str(array5(32, 1))
            ' White is set on every match because the same label may still be red from an earlier
            ' run in which its cell had two candidates.
            lbl_1.ForeColor = Color.White
        End If
        ' As in the first pass, a change to this rule has to be made in all 81 blocks. It must
        ' also stay in step with the first pass, so that the two row-30 values remain distinct and
        ' no cell is written twice.
        If Val(TEXTBOXARRAY(2)) = 0 And Val(array5(30, 2)) = 1 Then
            ' Worked case for cell 2: the box is blank, array5(30, 2) is 1 and array5(32, 2) is 6,
            ' so lbl_2 reads " 6" in white. With a count of 2 the same cell would have been
            ' written in the first pass and would not match here.
            lbl_2.Visible = True
            lbl_2.Text = Str(array5(32, 2))
            lbl_2.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(3)) = 0 And Val(array5(30, 3)) = 1 Then
            ' The box text is read a second time here. Nothing in this method writes to
            ' TEXTBOXARRAY between the passes, so each cell gets the same emptiness result in both
            ' passes.
            lbl_3.Visible = True
            lbl_3.Text = Str(array5(32, 3))
            lbl_3.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(4)) = 0 And Val(array5(30, 4)) = 1 Then
            lbl_4.Visible = True
            lbl_4.Text = Str(array5(32, 4))
            lbl_4.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(5)) = 0 And Val(array5(30, 5)) = 1 Then
            lbl_5.Visible = True
            lbl_5.Text = Str(array5(32, 5))
            lbl_5.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(6)) = 0 And Val(array5(30, 6)) = 1 Then
            lbl_6.Visible = True
            lbl_6.Text = Str(array5(32, 6))
            lbl_6.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(7)) = 0 And Val(array5(30, 7)) = 1 Then
            lbl_7.Visible = True
            lbl_7.Text = Str(array5(32, 7))
            lbl_7.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(8)) = 0 And Val(array5(30, 8)) = 1 Then
            lbl_8.Visible = True
            lbl_8.Text = Str(array5(32, 8))
            lbl_8.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(9)) = 0 And Val(array5(30, 9)) = 1 Then
            lbl_9.Visible = True
            lbl_9.Text = Str(array5(32, 9))
            lbl_9.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(10)) = 0 And Val(array5(30, 10)) = 1 Then
            lbl_10.Visible = True
            lbl_10.Text = Str(array5(32, 10))
            lbl_10.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(11)) = 0 And Val(array5(30, 11)) = 1 Then
            lbl_11.Visible = True
            lbl_11.Text = Str(array5(32, 11))
            lbl_11.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(12)) = 0 And Val(array5(30, 12)) = 1 Then
            lbl_12.Visible = True
            lbl_12.Text = Str(array5(32, 12))
            lbl_12.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(13)) = 0 And Val(array5(30, 13)) = 1 Then
            lbl_13.Visible = True
            lbl_13.Text = Str(array5(32, 13))
            lbl_13.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(14)) = 0 And Val(array5(30, 14)) = 1 Then
            lbl_14.Visible = True
            lbl_14.Text = Str(array5(32, 14))
            lbl_14.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(15)) = 0 And Val(array5(30, 15)) = 1 Then
            ' A label that read " 1 8" in red and whose cell now has a count of 1, with row 32 at
            ' 8, becomes " 8" in white. Text and ForeColor are both replaced, so neither the
            ' second value nor the red remains.
            lbl_15.Visible = True
            lbl_15.Text = Str(array5(32, 15))
            lbl_15.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(16)) = 0 And Val(array5(30, 16)) = 1 Then
            lbl_16.Visible = True
            lbl_16.Text = Str(array5(32, 16))
            lbl_16.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(17)) = 0 And Val(array5(30, 17)) = 1 Then
            lbl_17.Visible = True
            lbl_17.Text = Str(array5(32, 17))
            lbl_17.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(18)) = 0 And Val(array5(30, 18)) = 1 Then
            lbl_18.Visible = True
            lbl_18.Text = Str(array5(32, 18))
            lbl_18.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(19)) = 0 And Val(array5(30, 19)) = 1 Then
            lbl_19.Visible = True
            lbl_19.Text = Str(array5(32, 19))
            lbl_19.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(20)) = 0 And Val(array5(30, 20)) = 1 Then
            lbl_20.Visible = True
            lbl_20.Text = Str(array5(32, 20))
            lbl_20.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(21)) = 0 And Val(array5(30, 21)) = 1 Then
            lbl_21.Visible = True
            lbl_21.Text = Str(array5(32, 21))
            lbl_21.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(22)) = 0 And Val(array5(30, 22)) = 1 Then
            lbl_22.Visible = True
            lbl_22.Text = Str(array5(32, 22))
            lbl_22.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(23)) = 0 And Val(array5(30, 23)) = 1 Then
            lbl_23.Visible = True
            lbl_23.Text = Str(array5(32, 23))
            lbl_23.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(24)) = 0 And Val(array5(30, 24)) = 1 Then
            lbl_24.Visible = True
            lbl_24.Text = Str(array5(32, 24))
            lbl_24.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(25)) = 0 And Val(array5(30, 25)) = 1 Then
            lbl_25.Visible = True
            lbl_25.Text = Str(array5(32, 25))
            lbl_25.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(26)) = 0 And Val(array5(30, 26)) = 1 Then
            lbl_26.Visible = True
            lbl_26.Text = Str(array5(32, 26))
            lbl_26.ForeColor = Color.White
        End If
        ' After one run, red pairs from the first pass and white singles from this pass can sit
        ' side by side on the grid. The colour alone shows which count a cell had.
        If Val(TEXTBOXARRAY(27)) = 0 And Val(array5(30, 27)) = 1 Then
            lbl_27.Visible = True
            lbl_27.Text = Str(array5(32, 27))
            lbl_27.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(28)) = 0 And Val(array5(30, 28)) = 1 Then
            lbl_28.Visible = True
            lbl_28.Text = Str(array5(32, 28))
            lbl_28.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(29)) = 0 And Val(array5(30, 29)) = 1 Then
            lbl_29.Visible = True
            lbl_29.Text = Str(array5(32, 29))
            lbl_29.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(30)) = 0 And Val(array5(30, 30)) = 1 Then
            lbl_30.Visible = True
            lbl_30.Text = Str(array5(32, 30))
            lbl_30.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(31)) = 0 And Val(array5(30, 31)) = 1 Then
            lbl_31.Visible = True
            lbl_31.Text = Str(array5(32, 31))
            lbl_31.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(32)) = 0 And Val(array5(30, 32)) = 1 Then
            lbl_32.Visible = True
            lbl_32.Text = Str(array5(32, 32))
            lbl_32.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(33)) = 0 And Val(array5(30, 33)) = 1 Then
            lbl_33.Visible = True
            lbl_33.Text = Str(array5(32, 33))
            lbl_33.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(34)) = 0 And Val(array5(30, 34)) = 1 Then
            lbl_34.Visible = True
            lbl_34.Text = Str(array5(32, 34))
            lbl_34.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(35)) = 0 And Val(array5(30, 35)) = 1 Then
            lbl_35.Visible = True
            lbl_35.Text = Str(array5(32, 35))
            lbl_35.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(36)) = 0 And Val(array5(30, 36)) = 1 Then
            ' A single one-digit value gives a two-character text such as " 9". A doublet of
            ' one-digit values gives four characters, such as " 3 9".
            lbl_36.Visible = True
            lbl_36.Text = Str(array5(32, 36))
            lbl_36.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(37)) = 0 And Val(array5(30, 37)) = 1 Then
            lbl_37.Visible = True
            lbl_37.Text = Str(array5(32, 37))
            lbl_37.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(38)) = 0 And Val(array5(30, 38)) = 1 Then
            lbl_38.Visible = True
            lbl_38.Text = Str(array5(32, 38))
            lbl_38.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(39)) = 0 And Val(array5(30, 39)) = 1 Then
            lbl_39.Visible = True
            lbl_39.Text = Str(array5(32, 39))
            lbl_39.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(40)) = 0 And Val(array5(30, 40)) = 1 Then
            lbl_40.Visible = True
            lbl_40.Text = Str(array5(32, 40))
            lbl_40.ForeColor = Color.White
        End If
        ' Row 30 again goes through Val, so only an entry that reads as exactly 1 matches. An
        ' entry reading 1.5 gives 1.5 and fails.
        If Val(TEXTBOXARRAY(41)) = 0 And Val(array5(30, 41)) = 1 Then
            lbl_41.Visible = True
            lbl_41.Text = Str(array5(32, 41))
            lbl_41.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(42)) = 0 And Val(array5(30, 42)) = 1 Then
            lbl_42.Visible = True
            lbl_42.Text = Str(array5(32, 42))
            lbl_42.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(43)) = 0 And Val(array5(30, 43)) = 1 Then
            lbl_43.Visible = True
            lbl_43.Text = Str(array5(32, 43))
            lbl_43.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(44)) = 0 And Val(array5(30, 44)) = 1 Then
            lbl_44.Visible = True
            lbl_44.Text = Str(array5(32, 44))
            lbl_44.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(45)) = 0 And Val(array5(30, 45)) = 1 Then
            lbl_45.Visible = True
            lbl_45.Text = Str(array5(32, 45))
            lbl_45.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(46)) = 0 And Val(array5(30, 46)) = 1 Then
            lbl_46.Visible = True
            lbl_46.Text = Str(array5(32, 46))
            lbl_46.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(47)) = 0 And Val(array5(30, 47)) = 1 Then
            lbl_47.Visible = True
            lbl_47.Text = Str(array5(32, 47))
            lbl_47.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(48)) = 0 And Val(array5(30, 48)) = 1 Then
            lbl_48.Visible = True
            lbl_48.Text = Str(array5(32, 48))
            lbl_48.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(49)) = 0 And Val(array5(30, 49)) = 1 Then
            lbl_49.Visible = True
            lbl_49.Text = Str(array5(32, 49))
            lbl_49.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(50)) = 0 And Val(array5(30, 50)) = 1 Then
            lbl_50.Visible = True
            lbl_50.Text = Str(array5(32, 50))
            lbl_50.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(51)) = 0 And Val(array5(30, 51)) = 1 Then
            lbl_51.Visible = True
            lbl_51.Text = Str(array5(32, 51))
            lbl_51.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(52)) = 0 And Val(array5(30, 52)) = 1 Then
            lbl_52.Visible = True
            lbl_52.Text = Str(array5(32, 52))
            lbl_52.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(53)) = 0 And Val(array5(30, 53)) = 1 Then
            lbl_53.Visible = True
            lbl_53.Text = Str(array5(32, 53))
            lbl_53.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(54)) = 0 And Val(array5(30, 54)) = 1 Then
            lbl_54.Visible = True
            lbl_54.Text = Str(array5(32, 54))
            lbl_54.ForeColor = Color.White
        End If

        If Val(TEXTBOXARRAY(55)) = 0 And Val(array5(30, 55)) = 1 Then
            lbl_55.Visible = True
            lbl_55.Text = Str(array5(32, 55))
            lbl_55.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(56)) = 0 And Val(array5(30, 56)) = 1 Then
            lbl_56.Visible = True
            lbl_56.Text = Str(array5(32, 56))
            lbl_56.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(57)) = 0 And Val(array5(30, 57)) = 1 Then
            lbl_57.Visible = True
            lbl_57.Text = Str(array5(32, 57))
            lbl_57.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(58)) = 0 And Val(array5(30, 58)) = 1 Then
            lbl_58.Visible = True
            lbl_58.Text = Str(array5(32, 58))
            lbl_58.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(59)) = 0 And Val(array5(30, 59)) = 1 Then
            lbl_59.Visible = True
            lbl_59.Text = Str(array5(32, 59))
            lbl_59.ForeColor = Color.White
        End If

        If Val(TEXTBOXARRAY(60)) = 0 And Val(array5(30, 60)) = 1 Then
            ' Cell 60 with a count of 1 and row 32 at 0 would show " 0" in white. As in the first
            ' pass, row 32 is displayed without being checked.
            lbl_60.Visible = True
            lbl_60.Text = Str(array5(32, 60))
            lbl_60.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(61)) = 0 And Val(array5(30, 61)) = 1 Then
            lbl_61.Visible = True
            lbl_61.Text = Str(array5(32, 61))
            lbl_61.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(62)) = 0 And Val(array5(30, 62)) = 1 Then
            lbl_62.Visible = True
            lbl_62.Text = Str(array5(32, 62))
            lbl_62.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(63)) = 0 And Val(array5(30, 63)) = 1 Then
            lbl_63.Visible = True
            lbl_63.Text = Str(array5(32, 63))
            lbl_63.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(64)) = 0 And Val(array5(30, 64)) = 1 Then
            lbl_64.Visible = True
            lbl_64.Text = Str(array5(32, 64))
            lbl_64.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(65)) = 0 And Val(array5(30, 65)) = 1 Then
            lbl_65.Visible = True
            lbl_65.Text = Str(array5(32, 65))
            lbl_65.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(66)) = 0 And Val(array5(30, 66)) = 1 Then
            lbl_66.Visible = True
            lbl_66.Text = Str(array5(32, 66))
            lbl_66.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(67)) = 0 And Val(array5(30, 67)) = 1 Then
            lbl_67.Visible = True
            lbl_67.Text = Str(array5(32, 67))
            lbl_67.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(68)) = 0 And Val(array5(30, 68)) = 1 Then
            lbl_68.Visible = True
            lbl_68.Text = Str(array5(32, 68))
            lbl_68.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(69)) = 0 And Val(array5(30, 69)) = 1 Then
            lbl_69.Visible = True
            lbl_69.Text = Str(array5(32, 69))
            lbl_69.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(70)) = 0 And Val(array5(30, 70)) = 1 Then
            lbl_70.Visible = True
            lbl_70.Text = Str(array5(32, 70))
            lbl_70.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(71)) = 0 And Val(array5(30, 71)) = 1 Then
            lbl_71.Visible = True
            lbl_71.Text = Str(array5(32, 71))
            lbl_71.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(72)) = 0 And Val(array5(30, 72)) = 1 Then
            lbl_72.Visible = True
            lbl_72.Text = Str(array5(32, 72))
            lbl_72.ForeColor = Color.White
        End If

        If Val(TEXTBOXARRAY(73)) = 0 And Val(array5(30, 73)) = 1 Then
            lbl_73.Visible = True
            lbl_73.Text = Str(array5(32, 73))
            lbl_73.ForeColor = Color.White
        End If
        ' For cell 74, a blank box with array5(30, 74) at 1 and array5(32, 74) at 3 gives " 3" in
        ' white. With a count of 2 and row 33 at 7, the first pass would already have written " 3
        ' 7" in red, and this block would not run.
        If Val(TEXTBOXARRAY(74)) = 0 And Val(array5(30, 74)) = 1 Then
            lbl_74.Visible = True
            lbl_74.Text = Str(array5(32, 74))
            lbl_74.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(75)) = 0 And Val(array5(30, 75)) = 1 Then
            lbl_75.Visible = True
            lbl_75.Text = Str(array5(32, 75))
            lbl_75.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(76)) = 0 And Val(array5(30, 76)) = 1 Then
            lbl_76.Visible = True
            lbl_76.Text = Str(array5(32, 76))
            lbl_76.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(77)) = 0 And Val(array5(30, 77)) = 1 Then
            lbl_77.Visible = True
            lbl_77.Text = Str(array5(32, 77))
            lbl_77.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(78)) = 0 And Val(array5(30, 78)) = 1 Then
            lbl_78.Visible = True
            lbl_78.Text = Str(array5(32, 78))
            lbl_78.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(79)) = 0 And Val(array5(30, 79)) = 1 Then
            lbl_79.Visible = True
            lbl_79.Text = Str(array5(32, 79))
            lbl_79.ForeColor = Color.White
        End If
        If Val(TEXTBOXARRAY(80)) = 0 And Val(array5(30, 80)) = 1 Then
            lbl_80.Visible = True
            lbl_80.Text = Str(array5(32, 80))
            lbl_80.ForeColor = Color.White
        End If
        ' This block ends the singles pass at cell 81, as the last block of the first pass ends
        ' the doublets pass. Any cell number beyond 81 would need a block in each pass, plus a
        ' matching text box entry, array5 column and lbl_ control.
        If Val(TEXTBOXARRAY(81)) = 0 And Val(array5(30, 81)) = 1 Then
            lbl_81.Visible = True
            lbl_81.Text = Str(array5(32, 81))
            lbl_81.ForeColor = Color.White
        End If

        ' Cells that already hold a digit, and cells whose row-30 value is neither 1 nor 2, are
        ' never touched. Their labels keep whatever Visible, Text and ForeColor an earlier run
        ' gave them, since nothing in this method hides or clears a label. Without this Exit Sub,
        ' a successful run would fall through into ErrorCatch and show the failure message.
        Exit Sub


' No Resume follows, so after an error the remaining blocks never run. Cells numbered before the
' failing block carry their new labels, and cells after it keep their old ones. An error raised
' inside this handler itself is not caught here and passes to the caller.
ErrorCatch:
        ' MsgBoxStyle.Information gives an OK button with the information icon. The text is
        ' the same whatever failed, and no error details are shown to the user.
        MsgBox("Not able to evaluate choices", MsgBoxStyle.Information)
        ' The error ends here. The caller sees a normal return, not an exception, so code that
        ' calls this handler directly cannot tell that the evaluation failed.
        Exit Sub
    End Sub

#End Region

End Class
