' Tries to place one digit in the nine-cell block whose cells the code addresses as rows 4 to 6
' and columns 1 to 3 (TEXTBOXARRAY indices 28 to 30, 37 to 39 and 46 to 48). The click handler
' first marks which cells hold no value. Only when the blank count falls within a window set by
' CheckBox1 does it call cmd_hint_Click once per blank cell, after pointing txt_row, txt_col and
' SELECTEDBOXCOUNT at that cell. The four SELECTEDNUMBER values left after each call are tallied
' in the shared NUMBERCOUNT array, and the lowest digit tallied exactly once is looked up in
' SELECTEDNUMBERS to find which cell position it came from. That cell gets the digit, ADDED grows,
' ADDEDBYWHOM records 8 for it, and the cmd_added caption shows the new total.
Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works entirely through form-level state: it reads TEXTBOXARRAY, SELECTEDNUMBER1 to 4 and
    ''' SELECTEDNUMBERS, and writes DEPTH, SELECTEDBOXCOUNT, NUMBERCOUNT, TEXTBOXARRAY, ADDED and
    ''' ADDEDBYWHOM, so calling it changes what other handlers see. At most one cell is filled per
    ''' call, because only one blankscancount value is ever acted on.
    ''' </summary>
    Private Sub cmd_row2_col1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only column 0 is used; entry n is set to 1 when block position n (1 to 9, read left to
        ' right, top to bottom) is blank.
        Dim rowscan(9, 5) As Object

        ' DEPTH is the exclusive upper bound on blank cells: with CheckBox1 ticked a block with 3
        ' to 6 blanks is searched, otherwise 3 to 5.
        If CheckBox1.Checked = True Then
            DEPTH = 7
        Else
            DEPTH = 6
        End If
        cmd_advanceprogress_Click(100, e)
        ' Called before any NUMBERCOUNT increment in this handler, so whatever it sets up is in
        ' place before the tally starts.
        cmd_resetcounts_Click(100, e)
        Dim blankcount, blankscancount, number, counselectednumbers, selectednumbercount As Integer
        rowscan(1, 0) = 0
        rowscan(2, 0) = 0
        rowscan(3, 0) = 0
        rowscan(4, 0) = 0
        rowscan(5, 0) = 0
        rowscan(6, 0) = 0
        rowscan(7, 0) = 0
        rowscan(8, 0) = 0
        rowscan(9, 0) = 0
        blankcount = 0
        blankscancount = 0
        counselectednumbers = 0
        number = 0
        SELECTEDBOXCOUNT = 0
        ' Val returns 0 for an empty box, for text that does not start with a number and for "0",
        ' so all of these count as blank.
        If Val(TEXTBOXARRAY(28)) = 0 Then
            rowscan(1, 0) = 1
            blankcount = blankcount + 1
        End If
        If Val(TEXTBOXARRAY(29)) = 0 Then
            rowscan(2, 0) = 1
            blankcount = blankcount + 1
        End If
        If Val(TEXTBOXARRAY(30)) = 0 Then
            rowscan(3, 0) = 1
            blankcount = blankcount + 1
        End If
        If Val(TEXTBOXARRAY(37)) = 0 Then
            rowscan(4, 0) = 1
            blankcount = blankcount + 1
        End If
        If Val(TEXTBOXARRAY(38)) = 0 Then
            rowscan(5, 0) = 1
            blankcount = blankcount + 1
        End If
        If Val(TEXTBOXARRAY(39)) = 0 Then
            rowscan(6, 0) = 1
            blankcount = blankcount + 1
        End If

        If Val(TEXTBOXARRAY(46)) = 0 Then
            rowscan(7, 0) = 1
            blankcount = blankcount + 1
        End If

        If Val(TEXTBOXARRAY(47)) = 0 Then
            rowscan(8, 0) = 1
            blankcount = blankcount + 1
        End If
        If Val(TEXTBOXARRAY(48)) = 0 Then
            rowscan(9, 0) = 1
            blankcount = blankcount + 1
        End If
        selectednumbercount = 0
        ' Example: with DEPTH 6 and four blanks the search runs; with two blanks or six blanks the
        ' handler only advances progress and returns without changes.
        If blankcount < DEPTH And blankcount > 2 Then
            cmd_advanceprogress_Click(100, e)
            ' Each blank cell is handled the same way: record its position in SELECTEDBOXCOUNT,
            ' point txt_row and txt_col at it, call cmd_hint_Click, then add one to NUMBERCOUNT
            ' for each of the four SELECTEDNUMBER values. The setup must come before the call and
            ' the tally after it, since the tally reads whatever SELECTEDNUMBER1 to 4 hold once
            ' the call returns. The count of visited blanks kept in selectednumbercount is
            ' discarded afterwards.
            If rowscan(1, 0) = 1 Then
                selectednumbercount = selectednumbercount + 1
                SELECTEDBOXCOUNT = 1
                txt_row.Text = "4"
                txt_col.Text = "1"
                cmd_hint_Click(100, e)

                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If rowscan(2, 0) = 1 Then
                selectednumbercount = selectednumbercount + 1
                SELECTEDBOXCOUNT = 2
                txt_row.Text = "4"
                txt_col.Text = "2"
                cmd_hint_Click(100, e)

                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If rowscan(3, 0) = 1 Then
                selectednumbercount = selectednumbercount + 1
                SELECTEDBOXCOUNT = 3
                txt_row.Text = "4"
                txt_col.Text = "3"
                cmd_hint_Click(100, e)

                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If rowscan(4, 0) = 1 Then
                selectednumbercount = selectednumbercount + 1
                SELECTEDBOXCOUNT = 4
                txt_row.Text = "5"
                txt_col.Text = "1"
                cmd_hint_Click(100, e)

                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If rowscan(5, 0) = 1 Then
                selectednumbercount = selectednumbercount + 1
                SELECTEDBOXCOUNT = 5
                txt_row.Text = "5"
                txt_col.Text = "2"
                cmd_hint_Click(100, e)

                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If rowscan(6, 0) = 1 Then
                selectednumbercount = selectednumbercount + 1
                SELECTEDBOXCOUNT = 6
                txt_row.Text = "5"
                txt_col.Text = "3"
                cmd_hint_Click(100, e)

                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If rowscan(7, 0) = 1 Then
                selectednumbercount = selectednumbercount + 1
                SELECTEDBOXCOUNT = 7
                txt_row.Text = "6"
                txt_col.Text = "1"
                cmd_hint_Click(100, e)

                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If rowscan(8, 0) = 1 Then
                selectednumbercount = selectednumbercount + 1
                SELECTEDBOXCOUNT = 8
                txt_row.Text = "6"
                txt_col.Text = "2"
                cmd_hint_Click(100, e)

                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If rowscan(9, 0) = 1 Then
                selectednumbercount = selectednumbercount + 1
                SELECTEDBOXCOUNT = 9
                txt_row.Text = "6"
                txt_col.Text = "3"
                cmd_hint_Click(100, e)

                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            ' Reused as a found flag so that only the first digit, scanning 1 to 9, whose tally is
            ' exactly 1 is kept. For example, tallies of 2 for 4, 1 for 6 and 1 for 8 pick 6. If
            ' no digit has a tally of 1, counselectednumbers stays 0 and nothing is written below.
            selectednumbercount = 0
            For counter As Integer = 1 To 9
                number = Val(NUMBERCOUNT(counter))

                If number = 1 And selectednumbercount = 0 Then
                    selectednumbercount = selectednumbercount + 1
                    counselectednumbers = counter
                End If
            Next
            cmd_advanceprogress_Click(100, e)

            ' Finds which block position listed the chosen digit among its four SELECTEDNUMBERS
            ' slots. A later match overwrites an earlier one, so if several positions list it the
            ' highest position number wins; blankscancount stays 0 when none does.
            For counter2 As Integer = 1 To 9
                For counter As Integer = 1 To 4
                    If SELECTEDNUMBERS(counter2, counter) = counselectednumbers Then
                        blankscancount = counter2
                    End If
                Next

            Next
            ' The > 0 test matters: with no chosen digit the scan above compares against 0 and can
            ' still set blankscancount, and this guard stops a 0 from being written. The
            ' position-to-index mapping in these blocks must match the one used for the blank scan
            ' and the hint setup.
            If blankscancount = 1 And counselectednumbers > 0 Then

                ' Str gives the digit with a leading space, for example " 6", which Val reads back
                ' as 6 on the next scan.
                TEXTBOXARRAY(28) = Str(counselectednumbers)

                ADDED = ADDED + 1
                ' 8 is the value this handler stores in ADDEDBYWHOM for every cell it fills.
                ADDEDBYWHOM(28) = 8
            End If
            If blankscancount = 2 And counselectednumbers > 0 Then
                TEXTBOXARRAY(29) = Str(counselectednumbers)

                ADDED = ADDED + 1
                ADDEDBYWHOM(29) = 8
            End If
            If blankscancount = 3 And counselectednumbers > 0 Then
                TEXTBOXARRAY(30) = Str(counselectednumbers)

                ADDED = ADDED + 1
                ADDEDBYWHOM(30) = 8
            End If

            If blankscancount = 4 And counselectednumbers > 0 Then

                TEXTBOXARRAY(37) = Str(counselectednumbers)

                ADDED = ADDED + 1
                ADDEDBYWHOM(37) = 8
            End If
            If blankscancount = 5 And counselectednumbers > 0 Then

                TEXTBOXARRAY(38) = Str(counselectednumbers)

                ADDED = ADDED + 1
                ADDEDBYWHOM(38) = 8
            End If

            If blankscancount = 6 And counselectednumbers > 0 Then

                TEXTBOXARRAY(39) = Str(counselectednumbers)

                ADDED = ADDED + 1
                ADDEDBYWHOM(39) = 8
            End If

            If blankscancount = 7 And counselectednumbers > 0 Then

                TEXTBOXARRAY(46) = Str(counselectednumbers)

                ADDED = ADDED + 1
                ADDEDBYWHOM(46) = 8
            End If
            If blankscancount = 8 And counselectednumbers > 0 Then
                TEXTBOXARRAY(47) = Str(counselectednumbers)

                ADDED = ADDED + 1
                ADDEDBYWHOM(47) = 8
            End If
            If blankscancount = 9 And counselectednumbers > 0 Then
                TEXTBOXARRAY(48) = Str(counselectednumbers)

                ADDED = ADDED + 1
                ADDEDBYWHOM(48) = 8
            End If

            ' Str(ADDED) also carries a leading space, so five added cells show as " 5 added";
            ' Update and Refresh run both before and after the text change.
            cmd_added.Update()
            cmd_added.Refresh()
            cmd_added.Text = Str(ADDED) + " added"
            cmd_added.Update()
            cmd_added.Refresh()

        End If
        ' Runs whether or not the search ran or a cell was filled, so every exit path goes through
        ' it.
        cmd_advanceprogress_Click(100, e)
    End Sub

End Class
