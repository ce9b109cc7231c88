' Fills in at most one cell of the 3x3 block covering rows 7 to 9 and columns 4 to 6, when one
' digit is tallied exactly once across the block's empty cells. The handler counts the empty cells
' by reading TEXTBOXARRAY at the block's nine indices, and acts only when that count is above 2
' and below DEPTH. For each empty cell it points txt_row and txt_col at the cell, calls
' cmd_hint_Click, and adds the four SELECTEDNUMBER values found afterwards into NUMBERCOUNT. The
' lowest digit tallied once is then matched against SELECTEDNUMBERS to choose the cell, which gets
' the digit and is credited in ADDED and in ADDEDBYWHOM with 8.
Partial Class Sudoku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works entirely through form-level shared state: DEPTH, NUMBERCOUNT, SELECTEDNUMBER1 to 4,
    ''' SELECTEDNUMBERS, ADDED and ADDEDBYWHOM are read or written here and by the handlers it
    ''' calls, so the order of the calls below matters.
    ''' </summary>
    Private Sub cmd_row3_col2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only column 0 of this Object array is used, at indices 1 to 9, as one flag per block
        ' cell in reading order; row 0 and columns 1 to 5 are never touched.
        Dim newPossibleNumbers1(,) As Object = New Object(9, 5) {}
        ' DEPTH is the exclusive upper bound on the number of empty cells: with the box checked,
        ' up to 6 are accepted, otherwise up to 5.
        If CheckBox1.Checked = True Then
            DEPTH = 7
        Else : DEPTH = 6
        End If
        cmd_advanceprogress_Click(100, e)
        cmd_resetcounts_Click(100, e)
        Dim DEPTH1 As Integer = 0,
         i As Integer = 0,
         ii As Integer = 0
        Dim found1 As Integer = 0, complete As Integer = 0
        ' Each flag starts at 0 so the later = 1 tests compare a number rather than Nothing.
        newPossibleNumbers1(1, 0) = 0
        newPossibleNumbers1(2, 0) = 0
        newPossibleNumbers1(3, 0) = 0
        newPossibleNumbers1(4, 0) = 0
        newPossibleNumbers1(5, 0) = 0
        newPossibleNumbers1(6, 0) = 0
        newPossibleNumbers1(7, 0) = 0
        newPossibleNumbers1(8, 0) = 0
        newPossibleNumbers1(9, 0) = 0
        ' Indices follow (row - 1) * 9 + col, so row 7 column 4 gives 6 * 9 + 4 = 58 and row 9
        ' column 6 gives 78. Val of a blank box is 0, which marks the cell empty and adds one to
        ' DEPTH1.
        If Val(TEXTBOXARRAY(58)) = 0 Then newPossibleNumbers1(1, 0) = 1 : DEPTH1 = DEPTH1 + 1
        If Val(TEXTBOXARRAY(59)) = 0 Then newPossibleNumbers1(2, 0) = 1 : DEPTH1 = DEPTH1 + 1
        If Val(TEXTBOXARRAY(60)) = 0 Then newPossibleNumbers1(3, 0) = 1 : DEPTH1 = DEPTH1 + 1
        If Val(TEXTBOXARRAY(67)) = 0 Then newPossibleNumbers1(4, 0) = 1 : DEPTH1 = DEPTH1 + 1
        If Val(TEXTBOXARRAY(68)) = 0 Then newPossibleNumbers1(5, 0) = 1 : DEPTH1 = DEPTH1 + 1
        If Val(TEXTBOXARRAY(69)) = 0 Then newPossibleNumbers1(6, 0) = 1 : DEPTH1 = DEPTH1 + 1
        If Val(TEXTBOXARRAY(76)) = 0 Then newPossibleNumbers1(7, 0) = 1 : DEPTH1 = DEPTH1 + 1
        If Val(TEXTBOXARRAY(77)) = 0 Then newPossibleNumbers1(8, 0) = 1 : DEPTH1 = DEPTH1 + 1
        If Val(TEXTBOXARRAY(78)) = 0 Then newPossibleNumbers1(9, 0) = 1 : DEPTH1 = DEPTH1 + 1
        Dim progress As Integer = 0
        ' Blocks with 0 to 2 empty cells, or with DEPTH or more, are skipped entirely, leaving the
        ' grid and ADDED untouched.
        If DEPTH1 < DEPTH And DEPTH1 > 2 Then
            cmd_advanceprogress_Click(100, e)
            ' SELECTEDBOXCOUNT carries the cell's position (1 to 9) inside the block into
            ' cmd_hint_Click, and txt_row and txt_col carry its grid coordinates. The four
            ' SELECTEDNUMBER values read straight after the call are added to NUMBERCOUNT, so a
            ' digit's count is the number of empty cells that reported it.
            If newPossibleNumbers1(1, 0) = 1 Then
                progress = progress + 1
                SELECTEDBOXCOUNT = 1
                txt_row.Text = "7"
                txt_col.Text = "4"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If newPossibleNumbers1(2, 0) = 1 Then
                progress = progress + 1
                SELECTEDBOXCOUNT = 2
                txt_row.Text = "7"
                txt_col.Text = "5"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If newPossibleNumbers1(3, 0) = 1 Then
                progress = progress + 1
                SELECTEDBOXCOUNT = 3
                txt_row.Text = "7"
                txt_col.Text = "6"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If newPossibleNumbers1(4, 0) = 1 Then
                progress = progress + 1
                SELECTEDBOXCOUNT = 4
                txt_row.Text = "8"
                txt_col.Text = "4"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If newPossibleNumbers1(5, 0) = 1 Then
                progress = progress + 1
                SELECTEDBOXCOUNT = 5
                txt_row.Text = "8"
                txt_col.Text = "5"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If newPossibleNumbers1(6, 0) = 1 Then
                progress = progress + 1
                SELECTEDBOXCOUNT = 6
                txt_row.Text = "8"
                txt_col.Text = "6"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If newPossibleNumbers1(7, 0) = 1 Then
                progress = progress + 1
                SELECTEDBOXCOUNT = 7
                txt_row.Text = "9"
                txt_col.Text = "4"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If newPossibleNumbers1(8, 0) = 1 Then
                progress = progress + 1
                SELECTEDBOXCOUNT = 8
                txt_row.Text = "9"
                txt_col.Text = "5"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If newPossibleNumbers1(9, 0) = 1 Then
                progress = progress + 1
                SELECTEDBOXCOUNT = 9
                txt_row.Text = "9"
                txt_col.Text = "6"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            ' progress is reused as a found-once latch: the loop keeps the lowest digit whose
            ' count is exactly 1, and found1 stays 0 when no digit has that count. For example,
            ' counts of 2 for digit 3 and 1 for digits 5 and 8 give found1 = 5.
            progress = 0
            For ii = 1 To 9
                i = Val(NUMBERCOUNT(ii))
                If i = 1 And progress = 0 Then progress = progress + 1 : found1 = ii
            Next
            ' complete becomes the last box, scanning 1 to 9, whose SELECTEDNUMBERS row holds
            ' found1. It stays 0 if no row does, and then nothing is written.
            For box As Integer = 1 To 9
                For ii = 1 To 4
                    If SELECTEDNUMBERS(box, ii) = found1 Then complete = box
                Next
            Next
            ' The found1 > 0 guard blocks a write when no digit was counted once, even if a zero
            ' in SELECTEDNUMBERS set complete. Str puts a leading space before a positive number,
            ' which Val ignores when the cell is read back.
            If complete = 1 And found1 > 0 Then TEXTBOXARRAY(58) = Str(found1) : ADDED = ADDED + 1 : ADDEDBYWHOM(58) = 8
            If complete = 2 And found1 > 0 Then TEXTBOXARRAY(59) = Str(found1) : ADDED = ADDED + 1 : ADDEDBYWHOM(59) = 8
            If complete = 3 And found1 > 0 Then TEXTBOXARRAY(60) = Str(found1) : ADDED = ADDED + 1 : ADDEDBYWHOM(60) = 8
            If complete = 4 And found1 > 0 Then TEXTBOXARRAY(67) = Str(found1) : ADDED = ADDED + 1 : ADDEDBYWHOM(67) = 8
            If complete = 5 And found1 > 0 Then TEXTBOXARRAY(68) = Str(found1) : ADDED = ADDED + 1 : ADDEDBYWHOM(68) = 8
            If complete = 6 And found1 > 0 Then TEXTBOXARRAY(69) = Str(found1) : ADDED = ADDED + 1 : ADDEDBYWHOM(69) = 8
            If complete = 7 And found1 > 0 Then TEXTBOXARRAY(76) = Str(found1) : ADDED = ADDED + 1 : ADDEDBYWHOM(76) = 8
            If complete = 8 And found1 > 0 Then TEXTBOXARRAY(77) = Str(found1) : ADDED = ADDED + 1 : ADDEDBYWHOM(77) = 8
            If complete = 9 And found1 > 0 Then TEXTBOXARRAY(78) = Str(found1) : ADDED = ADDED + 1 : ADDEDBYWHOM(78) = 8
            ' The button caption shows the running ADDED total; Update and Refresh repaint it at
            ' once, while the handler is still running.
            cmd_added.Update() : cmd_added.Refresh()
            cmd_added.Text = Str(ADDED) & " added" : cmd_added.Update() : cmd_added.Refresh()
        End If

        ' cmd_advanceprogress_Click runs here whether or not the block was processed. It also runs
        ' at the start and, when the block qualifies, before the tallying.
        cmd_advanceprogress_Click(100, e)
    End Sub
End Class
