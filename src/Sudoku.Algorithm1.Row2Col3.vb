' Fills in one cell of the box that spans rows 4 to 6 and columns 7 to 9 when a digit turns up
' exactly once among the hint results for that box's empty cells. The handler flags the empty
' cells and counts them. When that count falls in the range allowed by DEPTH, it points txt_row
' and txt_col at each empty cell in turn, calls cmd_hint_Click, and tallies the four
' SELECTEDNUMBER values it reads afterwards into NUMBERCOUNT. The smallest digit tallied once is
' then looked up in SELECTEDNUMBERS to find its box position, and that cell of TEXTBOXARRAY
' receives the digit, with ADDED and ADDEDBYWHOM updated. Everything moves through form-wide state
' shared with the handlers it calls, so their order here matters.
Partial Class Sudoku
Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region

    Private Sub cmd_row2_col3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only column 0 is used: index 1 to 9 is the box position, read left to right and top to
        ' bottom, and a 1 there marks that position as empty.
        Dim TEMPSELECTEDNUMBERS(9, 5) As Object
        ' DEPTH is the exclusive upper limit on how many empty cells the box may have before the
        ' search is skipped, so the checkbox raises that limit from 6 to 7.
        If CheckBox1.Checked = True Then DEPTH = 7
        If CheckBox1.Checked = False Then DEPTH = 6
        cmd_advanceprogress_Click(100, e)
        ' Runs before any NUMBERCOUNT increments in this handler, so the tallies below start from
        ' whatever state this call leaves.
        cmd_resetcounts_Click(100, e)
        ' Positions default to not empty, so only cells found empty below get flagged and counted.
        TEMPSELECTEDNUMBERS(1, 0) = 0
        TEMPSELECTEDNUMBERS(2, 0) = 0
        TEMPSELECTEDNUMBERS(3, 0) = 0
        TEMPSELECTEDNUMBERS(4, 0) = 0
        TEMPSELECTEDNUMBERS(5, 0) = 0
        TEMPSELECTEDNUMBERS(6, 0) = 0
        TEMPSELECTEDNUMBERS(7, 0) = 0
        TEMPSELECTEDNUMBERS(8, 0) = 0
        TEMPSELECTEDNUMBERS(9, 0) = 0


        Dim TOTAL As Integer
        Dim WANTEDNUMBER As Integer
        Dim COUNTER, WANTEDCOUNTER As Integer
        Dim WANTEDROW As Integer
        TOTAL = 0
        WANTEDNUMBER = 0
        WANTEDROW = 0
        WANTEDCOUNTER = 0
        COUNTER = 0

        ' Each cell index is (row - 1) * 9 + column, so 34 is row 4 column 7 and 54 is row 6
        ' column 9. Val of a blank or non-numeric text gives 0, so such cells count as empty.
        If Val(TEXTBOXARRAY(34)) = 0 Then
            TEMPSELECTEDNUMBERS(1, 0) = 1
            TOTAL = TOTAL + 1
        End If
        If Val(TEXTBOXARRAY(35)) = 0 Then
            TEMPSELECTEDNUMBERS(2, 0) = 1
            TOTAL = TOTAL + 1
        End If
        If Val(TEXTBOXARRAY(36)) = 0 Then
            TEMPSELECTEDNUMBERS(3, 0) = 1
            TOTAL = TOTAL + 1
        End If

        If Val(TEXTBOXARRAY(43)) = 0 Then
            TEMPSELECTEDNUMBERS(4, 0) = 1
            TOTAL = TOTAL + 1
        End If


        If Val(TEXTBOXARRAY(44)) = 0 Then
            TEMPSELECTEDNUMBERS(5, 0) = 1
            TOTAL = TOTAL + 1
        End If


        If Val(TEXTBOXARRAY(45)) = 0 Then
            TEMPSELECTEDNUMBERS(6, 0) = 1
            TOTAL = TOTAL + 1
        End If


        If Val(TEXTBOXARRAY(52)) = 0 Then
            TEMPSELECTEDNUMBERS(7, 0) = 1
            TOTAL = TOTAL + 1
        End If


        If Val(TEXTBOXARRAY(53)) = 0 Then
            TEMPSELECTEDNUMBERS(8, 0) = 1
            TOTAL = TOTAL + 1
        End If


        If Val(TEXTBOXARRAY(54)) = 0 Then
            TEMPSELECTEDNUMBERS(9, 0) = 1
            TOTAL = TOTAL + 1
        End If

        Dim X As Integer
        X = 0
        ' The search runs only for 3 to 5 empty cells, or 3 to 6 with the checkbox ticked. For
        ' example, with cells 34, 36 and 44 empty, TOTAL is 3, which passes both tests under
        ' either DEPTH.
        If TOTAL < DEPTH And TOTAL > 2 Then
            cmd_advanceprogress_Click(100, e)
            ' SELECTEDBOXCOUNT takes the box position (1 to 9) and txt_row and txt_col take the
            ' grid coordinates before cmd_hint_Click runs. The four SELECTEDNUMBER values read
            ' right after that call are credited to this cell.
            If TEMPSELECTEDNUMBERS(1, 0) = 1 Then
                SELECTEDBOXCOUNT = 1
                txt_row.Text = "4"
                txt_col.Text = "7"
                cmd_hint_Click(100, e)
                ' Each of the four values adds one to its digit's tally. The search below reads
                ' only indexes 1 to 9, so any count at index 0 is never used.
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If TEMPSELECTEDNUMBERS(2, 0) = 1 Then
                SELECTEDBOXCOUNT = 2
                txt_row.Text = "4"
                txt_col.Text = "8"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If TEMPSELECTEDNUMBERS(3, 0) = 1 Then
                SELECTEDBOXCOUNT = 3
                txt_row.Text = "4"
                txt_col.Text = "9"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If TEMPSELECTEDNUMBERS(4, 0) = 1 Then
                SELECTEDBOXCOUNT = 4
                txt_row.Text = "5"
                txt_col.Text = "7"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If TEMPSELECTEDNUMBERS(5, 0) = 1 Then
                SELECTEDBOXCOUNT = 5
                txt_row.Text = "5"
                txt_col.Text = "8"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If TEMPSELECTEDNUMBERS(6, 0) = 1 Then
                SELECTEDBOXCOUNT = 6
                txt_row.Text = "5"
                txt_col.Text = "9"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If TEMPSELECTEDNUMBERS(7, 0) = 1 Then
                SELECTEDBOXCOUNT = 7
                txt_row.Text = "6"
                txt_col.Text = "7"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If TEMPSELECTEDNUMBERS(8, 0) = 1 Then
                SELECTEDBOXCOUNT = 8
                txt_row.Text = "6"
                txt_col.Text = "8"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If
            If TEMPSELECTEDNUMBERS(9, 0) = 1 Then
                SELECTEDBOXCOUNT = 9
                txt_row.Text = "6"
                txt_col.Text = "9"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If


            ' COUNTER acts as a found flag, so WANTEDCOUNTER keeps the smallest digit whose tally
            ' is exactly 1. For example, if digits 2 and 7 each have a tally of 1, WANTEDCOUNTER
            ' is 2. If no digit has a tally of 1, WANTEDCOUNTER stays 0.
            COUNTER = 0
            For X = 1 To 9
                WANTEDNUMBER = Val(NUMBERCOUNT(X))
                If WANTEDNUMBER = 1 And COUNTER = 0 Then
                    COUNTER = COUNTER + 1
                    WANTEDCOUNTER = X
                End If

            Next X
            cmd_advanceprogress_Click(100, e)

            'loop until we find the given WANTEDNUMBER

            For ROWCOUNTER As Integer = 1 To 9
                ' The row index is read as the box position, the same 1 to 9 numbering given to
                ' SELECTEDBOXCOUNT above. Every match overwrites WANTEDROW, so if the digit
                ' appears in more than one row, the highest row wins. If there is no match,
                ' WANTEDROW stays 0 and nothing is written.
                For COLCOUNTER As Integer = 1 To 4
                    If SELECTEDNUMBERS(ROWCOUNTER, COLCOUNTER) = WANTEDCOUNTER Then WANTEDROW = ROWCOUNTER
                Next COLCOUNTER

            Next ROWCOUNTER

            ' The WANTEDCOUNTER > 0 test stops a zero in SELECTEDNUMBERS from matching when no
            ' digit was found. Str gives a positive number a leading space (for example " 2"),
            ' which Val still reads back as 2. ADDEDBYWHOM records 8 for each cell this handler
            ' fills.
            If WANTEDROW = 1 And WANTEDCOUNTER > 0 Then
                TEXTBOXARRAY(34) = Str(WANTEDCOUNTER)
                ADDED = ADDED + 1
                ADDEDBYWHOM(34) = 8

            End If
            If WANTEDROW = 2 And WANTEDCOUNTER > 0 Then
                TEXTBOXARRAY(35) = Str(WANTEDCOUNTER)
                ADDED = ADDED + 1
                ADDEDBYWHOM(35) = 8

            End If
            If WANTEDROW = 3 And WANTEDCOUNTER > 0 Then
                TEXTBOXARRAY(36) = Str(WANTEDCOUNTER)
                ADDED = ADDED + 1
                ADDEDBYWHOM(36) = 8

            End If
            If WANTEDROW = 4 And WANTEDCOUNTER > 0 Then
                TEXTBOXARRAY(43) = Str(WANTEDCOUNTER)
                ADDED = ADDED + 1
                ADDEDBYWHOM(43) = 8

            End If
            If WANTEDROW = 5 And WANTEDCOUNTER > 0 Then
                TEXTBOXARRAY(44) = Str(WANTEDCOUNTER)
                ADDED = ADDED + 1
                ADDEDBYWHOM(44) = 8

            End If
            If WANTEDROW = 6 And WANTEDCOUNTER > 0 Then
                TEXTBOXARRAY(45) = Str(WANTEDCOUNTER)
                ADDED = ADDED + 1
                ADDEDBYWHOM(45) = 8

            End If
            If WANTEDROW = 7 And WANTEDCOUNTER > 0 Then
                TEXTBOXARRAY(52) = Str(WANTEDCOUNTER)
                ADDED = ADDED + 1
                ADDEDBYWHOM(52) = 8

            End If
            If WANTEDROW = 8 And WANTEDCOUNTER > 0 Then
                TEXTBOXARRAY(53) = Str(WANTEDCOUNTER)
                ADDED = ADDED + 1
                ADDEDBYWHOM(53) = 8

            End If
            If WANTEDROW = 9 And WANTEDCOUNTER > 0 Then
                TEXTBOXARRAY(54) = Str(WANTEDCOUNTER)
                ADDED = ADDED + 1
                ADDEDBYWHOM(54) = 8

            End If
            ' The update and refresh calls around the text change make the button show the new
            ' ADDED total straight away while the handler is still running.
            cmd_added.Update()
            cmd_added.Refresh()
            cmd_added.Text = Str(ADDED) + " added"
            cmd_added.Update()
            cmd_added.Refresh()
        End If
        ' The progress call runs whether or not the range test passed, so every click of this
        ' handler advances the progress the same final time.
        cmd_advanceprogress_Click(100, e)
    End Sub


End Class
