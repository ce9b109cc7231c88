' Fills in one digit of the bottom-left 3x3 box: rows 7 to 9, columns 1 to 3, which are cells
' 55–57, 64–66 and 73–75 of TEXTBOXARRAY. The handler first counts the blank cells in the box.
' Only when there are at least three and fewer than DEPTH, it points txt_row and txt_col at each
' blank cell in turn, calls cmd_hint_Click, and tallies the digits then held in SELECTEDNUMBER1 to
' SELECTEDNUMBER4 into NUMBERCOUNT. It takes the lowest digit with a tally of exactly one, looks
' it up in SELECTEDNUMBERS to find the cell it belongs to, writes it there and updates the ADDED
' counter and label. It shares form-wide state with other handlers: DEPTH, NUMBERCOUNT,
' SELECTEDNUMBERS, SELECTEDBOXCOUNT, ADDED and ADDEDBYWHOM.
Imports rrice.controls
Imports System.Drawing.Drawing2D 'graphics.Routines
Imports System.Drawing

Partial Class Sudoku
    Inherits System.Windows.Forms.Form

    Private Sub cmd_row3_col1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only column 0 of this array is used, as a blank flag for box positions 1 to 9. Position
        ' p maps to row 7 + (p-1)\3 and column 1 + (p-1) Mod 3; for example, position 5 is row 8,
        ' column 2, which is cell 65.
        Dim SELECTEDNUMBERS_ROW_COL_BOX(9, 5) As Object
        ' DEPTH is an exclusive upper bound on the blank count. Checked allows 3 to 6 blanks;
        ' unchecked allows 3 to 5.
        If Me.CheckBox1.Checked Then
            DEPTH = 7
        Else
            DEPTH = 6
        End If

        ' Progress advances here, again at the start of the search branch, and once more at the
        ' end. One run therefore moves it two or three times.
        Call Me.cmd_advanceprogress_Click(100, e)
        ' This method only ever increments NUMBERCOUNT and never clears it. The exactly-once test
        ' below therefore depends on the counts this call leaves behind.
        Call cmd_resetcounts_Click(100, e) 'CHECK FOR NEW VALS

        ' All flags start at 0, so filled positions never reach the hint step below.
        SELECTEDNUMBERS_ROW_COL_BOX(1, 0) = 0
        SELECTEDNUMBERS_ROW_COL_BOX(2, 0) = 0
        SELECTEDNUMBERS_ROW_COL_BOX(3, 0) = 0
        SELECTEDNUMBERS_ROW_COL_BOX(4, 0) = 0
        SELECTEDNUMBERS_ROW_COL_BOX(5, 0) = 0
        SELECTEDNUMBERS_ROW_COL_BOX(6, 0) = 0
        SELECTEDNUMBERS_ROW_COL_BOX(7, 0) = 0
        SELECTEDNUMBERS_ROW_COL_BOX(8, 0) = 0
        SELECTEDNUMBERS_ROW_COL_BOX(9, 0) = 0
        Dim NUMBERTOREPLACE As Integer
        Dim BLANKBOX As Integer = 0
        NUMBERTOREPLACE = 0
        Dim REPLACEWITH As Integer = 0
        Dim NUMBERCOUNTER As Integer = 0

        ' Val returns 0 for empty or non-numeric text, so such a cell counts as blank here.
        If Val(TEXTBOXARRAY(55)) = 0 Then
            SELECTEDNUMBERS_ROW_COL_BOX(1, 0) = 1
            BLANKBOX = BLANKBOX + 1
        End If
        If Val(TEXTBOXARRAY(56)) = 0 Then
            SELECTEDNUMBERS_ROW_COL_BOX(2, 0) = 1
            BLANKBOX = BLANKBOX + 1
        End If
        If Val(TEXTBOXARRAY(57)) = 0 Then
            SELECTEDNUMBERS_ROW_COL_BOX(3, 0) = 1
            BLANKBOX = BLANKBOX + 1
        End If
        If Val(TEXTBOXARRAY(64)) = 0 Then
            SELECTEDNUMBERS_ROW_COL_BOX(4, 0) = 1
            BLANKBOX = BLANKBOX + 1
        End If
        If Val(TEXTBOXARRAY(65)) = 0 Then
            SELECTEDNUMBERS_ROW_COL_BOX(5, 0) = 1
            BLANKBOX = BLANKBOX + 1
        End If
        If Val(TEXTBOXARRAY(66)) = 0 Then
            SELECTEDNUMBERS_ROW_COL_BOX(6, 0) = 1
            BLANKBOX = BLANKBOX + 1
        End If
        If Val(TEXTBOXARRAY(73)) = 0 Then
            SELECTEDNUMBERS_ROW_COL_BOX(7, 0) = 1
            BLANKBOX = BLANKBOX + 1
        End If
        If Val(TEXTBOXARRAY(74)) = 0 Then
            SELECTEDNUMBERS_ROW_COL_BOX(8, 0) = 1
            BLANKBOX = BLANKBOX + 1
        End If
        If Val(TEXTBOXARRAY(75)) = 0 Then
            SELECTEDNUMBERS_ROW_COL_BOX(9, 0) = 1
            BLANKBOX = BLANKBOX + 1
        End If
        Dim FOUND As Integer = 0
        ' A box with fewer than three blanks is skipped. So is a box with DEPTH or more; with the
        ' box unchecked, 5 blanks runs but 6 does not.
        If BLANKBOX < DEPTH And BLANKBOX > 2 Then
            Call Me.cmd_advanceprogress_Click(100, e)
            ' SELECTEDBOXCOUNT is set to the position before the hint call. The lookup further
            ' down reads row p of SELECTEDNUMBERS as position p, so the position, row and column
            ' set in each block must stay in step with the cell index checked above.
            If SELECTEDNUMBERS_ROW_COL_BOX(1, 0) = 1 Then ' add box # to list
                SELECTEDBOXCOUNT = 1
                Me.txt_row.Text = "7"
                Me.txt_col.Text = "1"
                Call cmd_hint_Click(100, e)
                ' Each blank cell adds one tally to each of its four selected digits. A digit that
                ' appears twice among them for one cell is counted twice.
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If SELECTEDNUMBERS_ROW_COL_BOX(2, 0) = 1 Then
                SELECTEDBOXCOUNT = 2
                Me.txt_row.Text = "7"
                Me.txt_col.Text = "2"
                Call cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If SELECTEDNUMBERS_ROW_COL_BOX(3, 0) = 1 Then
                SELECTEDBOXCOUNT = 3
                Me.txt_row.Text = "7"
                Me.txt_col.Text = "3"
                Call cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If SELECTEDNUMBERS_ROW_COL_BOX(4, 0) = 1 Then
                SELECTEDBOXCOUNT = 4
                Me.txt_row.Text = "8"
                Me.txt_col.Text = "1"
                Call cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If SELECTEDNUMBERS_ROW_COL_BOX(5, 0) = 1 Then
                SELECTEDBOXCOUNT = 5
                Me.txt_row.Text = "8"
                Me.txt_col.Text = "2"
                Call cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If SELECTEDNUMBERS_ROW_COL_BOX(6, 0) = 1 Then
                SELECTEDBOXCOUNT = 6
                Me.txt_row.Text = "8"
                Me.txt_col.Text = "3"
                Call cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If SELECTEDNUMBERS_ROW_COL_BOX(7, 0) = 1 Then
                SELECTEDBOXCOUNT = 7
                Me.txt_row.Text = "9"
                Me.txt_col.Text = "1"
                Call cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If SELECTEDNUMBERS_ROW_COL_BOX(8, 0) = 1 Then
                SELECTEDBOXCOUNT = 8
                Me.txt_row.Text = "9"
                Me.txt_col.Text = "2"
                Call cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If SELECTEDNUMBERS_ROW_COL_BOX(9, 0) = 1 Then
                SELECTEDBOXCOUNT = 9
                Me.txt_row.Text = "9"
                Me.txt_col.Text = "3"
                Call cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            FOUND = 0
            ' FOUND stops later matches, so only the lowest digit with a tally of exactly one is
            ' kept. For example, with blanks at positions 1, 4 and 9 holding {2,5}, {2,5,7} and
            ' {5,2}, digit 7 has a tally of one and becomes REPLACEWITH.
            For i As Integer = 1 To 9
                ' If no digit has a tally of one, REPLACEWITH stays 0 and nothing is written
                ' below.
                NUMBERCOUNTER = CInt(Val(NUMBERCOUNT(i)))
                If NUMBERCOUNTER = 1 And FOUND = 0 Then
                    FOUND = FOUND + 1
                    REPLACEWITH = i
                End If
            Next
            ' The last row whose first four entries contain REPLACEWITH wins. Its row number is
            ' taken as the box position; in the example above, row 4 gives cell 64.
            For r As Integer = 1 To 9
                For c As Integer = 1 To 4
                    If SELECTEDNUMBERS(r, c) = REPLACEWITH Then
                        NUMBERTOREPLACE = r
                    End If
                Next
            Next

            ' Every write requires REPLACEWITH > 0. This also stops the scan from acting on a
            ' match of 0 when no digit was found. Str puts a leading space before a positive
            ' number, so the cell text becomes " 7". Each fill adds one to ADDED and records 8 in
            ' ADDEDBYWHOM for that cell.
            If NUMBERTOREPLACE = 1 And REPLACEWITH > 0 Then
                Me.TEXTBOXARRAY(55) = Str(REPLACEWITH)
                ADDED = ADDED + 1
                ADDEDBYWHOM(55) = 8
            End If
            If NUMBERTOREPLACE = 2 And REPLACEWITH > 0 Then
                Me.TEXTBOXARRAY(56) = Str(REPLACEWITH)
                ADDED = ADDED + 1
                ADDEDBYWHOM(56) = 8
            End If
            If NUMBERTOREPLACE = 3 And REPLACEWITH > 0 Then
                Me.TEXTBOXARRAY(57) = Str(REPLACEWITH)
                ADDED = ADDED + 1
                ADDEDBYWHOM(57) = 8
            End If
            If NUMBERTOREPLACE = 4 And REPLACEWITH > 0 Then
                Me.TEXTBOXARRAY(64) = Str(REPLACEWITH)
                ADDED = ADDED + 1
                ADDEDBYWHOM(64) = 8
            End If
            If NUMBERTOREPLACE = 5 And REPLACEWITH > 0 Then
                Me.TEXTBOXARRAY(65) = Str(REPLACEWITH)
                ADDED = ADDED + 1
                ADDEDBYWHOM(65) = 8
            End If
            If NUMBERTOREPLACE = 6 And REPLACEWITH > 0 Then
                Me.TEXTBOXARRAY(66) = Str(REPLACEWITH)
                ADDED = ADDED + 1
                ADDEDBYWHOM(66) = 8
            End If
            If NUMBERTOREPLACE = 7 And REPLACEWITH > 0 Then
                Me.TEXTBOXARRAY(73) = Str(REPLACEWITH)
                ADDED = ADDED + 1
                ADDEDBYWHOM(73) = 8
            End If
            If NUMBERTOREPLACE = 8 And REPLACEWITH > 0 Then
                Me.TEXTBOXARRAY(74) = Str(REPLACEWITH)
                ADDED = ADDED + 1
                ADDEDBYWHOM(74) = 8
            End If
            If NUMBERTOREPLACE = 9 And REPLACEWITH > 0 Then
                Me.TEXTBOXARRAY(75) = Str(REPLACEWITH)
                ADDED = ADDED + 1
                ADDEDBYWHOM(75) = 8
            End If
            ' Update and Refresh repaint the button straight away instead of waiting for the
            ' message loop. Doing this before and after the text change makes the new count show
            ' while the handler is still running.
            Me.cmd_added.Update()
            Me.cmd_added.Refresh()
            ' Str again adds a leading space, giving text such as " 3 added".
            Me.cmd_added.Text = Str(ADDED) & " added"
            Me.cmd_added.Update()
            Me.cmd_added.Refresh()
        End If
        ' This final advance runs whether or not the search branch ran.
        Call Me.cmd_advanceprogress_Click(100, e)

    End Sub


End Class
