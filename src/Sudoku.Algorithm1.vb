' Fills Sudoku cells by finding, inside a 3×3 block, a digit that is a candidate for exactly one
' empty cell, and moves a four-light progress indicator while it works. cmd_3by3_Click runs the
' block routines from row1_col1 to row3_col3 in order. cmd_row1_col1_Click handles the top-left
' block. It clears the shared tallies through cmd_resetcounts_Click, gathers each empty cell's
' candidates through cmd_hint_Click into NUMBERCOUNT and SELECTEDNUMBERS, and writes any
' single-occurrence digit into TEXTBOXARRAY. PROGRESSSTEP is shared by Timer1_Tick and
' cmd_advanceprogress_Click, so both step the same light cycle.
Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole pass on the UI thread, passing 100 as the sender to every routine it calls.
    ''' Between the block routines it changes the status text, steps the progress lights and calls
    ''' the dump routines. It finishes with cmd_dump2_Click and by disabling Timer1.
    ''' </summary>
    Private Sub cmd_3by3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lbl_info.Text = "I'm thinking, please wait..."
        ' Update and Refresh repaint the label at once, because the loop below gives the form no
        ' chance to process paint messages until the whole pass returns.
        lbl_info.Update()
        lbl_info.Refresh()

        cmd_row1_col1_Click(100, e)
        cmd_advanceprogress_Click(100, e)
        lbl_info.Text = "working on rows 1-3..."
        lbl_info.Update()
        lbl_info.Refresh()

        dump_Click(100, e)
        cmd_row1_col2_Click(100, e)
        cmd_advanceprogress_Click(100, e)
        lbl_info.Text = "checking 3 by 3 grids"
        lbl_info.Update()
        lbl_info.Refresh()

        cmd_row1_col3_Click(100, e)
        dump_Click(100, e)
        cmd_advanceprogress_Click(100, e)
        lbl_info.Text = "please wait..."
        lbl_info.Update()
        lbl_info.Refresh()

        cmd_row2_col1_Click(100, e)
        cmd_advanceprogress_Click(100, e)
        lbl_info.Text = "working on rows 3-6..."
        lbl_info.Update()
        lbl_info.Refresh()

        cmd_row2_col2_Click(100, e)
        cmd_advanceprogress_Click(100, e)
        lbl_info.Text = "Check 3X3 before solve..."
        lbl_info.Update()
        lbl_info.Refresh()

        cmd_row2_col3_Click(100, e)
        cmd_advanceprogress_Click(100, e)
        dump_Click(100, e)
        lbl_info.Text = "working on rows 6-9..."
        lbl_info.Update()
        lbl_info.Refresh()

        cmd_row3_col1_Click(100, e)
        cmd_advanceprogress_Click(100, e)
        cmd_row3_col2_Click(100, e)
        lbl_info.Text = "nearly checked all 3 by 3 grids"
        lbl_info.Update()
        lbl_info.Refresh()
        cmd_advanceprogress_Click(100, e)
        cmd_row3_col3_Click(100, e)
        lbl_info.Text = "Click solve to try to complete."
        lbl_info.Update()
        lbl_info.Refresh()
        cmd_dump2_Click(100, e)
        ' Stopping the timer ends the tick-driven light animation, so the lights stay in whatever
        ' state the last step left.
        Timer1.Enabled = False
    End Sub
    ''' <summary>
    ''' Shows the stored candidates of the cell named in txt_row and txt_col. It also copies them
    ''' into the SELECTEDNUMBERS row given by the current SELECTEDBOXCOUNT, after cmd_new8_Click and
    ''' Button28_Click have run.
    ''' </summary>
    Private Sub cmd_fasthint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call cmd_new8_Click(100, e)
        Call Button28_Click(100, e)
        SELECTEDROW = txt_row.Text
        SELECTEDCOL = txt_col.Text
        Dim NUMBER As Integer
        ' Converts the 1-based row and column to a row-major cell index. For example, row 2 and
        ' column 3 give (2−1)×9+3 = 12, the same numbering TEXTBOXARRAY uses.
        NUMBER = SELECTEDROW - 1
        NUMBER = NUMBER * 9
        NUMBER = NUMBER + SELECTEDCOL
        SELECTEDNUMBER1 = 0
        SELECTEDNUMBER2 = 0
        SELECTEDNUMBER3 = 0
        SELECTEDNUMBER4 = 0
        ' Slots 32 to 35 of array5 are read as up to four candidate values for the cell. They go
        ' both into the scalar SELECTEDNUMBER variables and into the SELECTEDNUMBERS table.
        SELECTEDNUMBER1 = array5(32, NUMBER)
        SELECTEDNUMBER2 = array5(33, NUMBER)
        SELECTEDNUMBER3 = array5(34, NUMBER)
        SELECTEDNUMBER4 = array5(35, NUMBER)
        SELECTEDNUMBERS(SELECTEDBOXCOUNT, 1) = array5(32, NUMBER)
        SELECTEDNUMBERS(SELECTEDBOXCOUNT, 2) = array5(33, NUMBER)
        SELECTEDNUMBERS(SELECTEDBOXCOUNT, 3) = array5(34, NUMBER)
        SELECTEDNUMBERS(SELECTEDBOXCOUNT, 4) = array5(35, NUMBER)
        ' Slots beyond the value in array5(30, NUMBER) are cleared. A value of 2 keeps only the
        ' first two candidates, and a value of 4 or more keeps all four.
        If array5(30, NUMBER) = 1 Then
            SELECTEDNUMBERS(SELECTEDBOXCOUNT, 2) = 0
            SELECTEDNUMBERS(SELECTEDBOXCOUNT, 3) = 0
            SELECTEDNUMBERS(SELECTEDBOXCOUNT, 4) = 0
            SELECTEDNUMBER2 = 0
            SELECTEDNUMBER3 = 0
            SELECTEDNUMBER4 = 0
        End If
        If array5(30, NUMBER) = 2 Then
            SELECTEDNUMBERS(SELECTEDBOXCOUNT, 3) = 0
            SELECTEDNUMBERS(SELECTEDBOXCOUNT, 4) = 0
            SELECTEDNUMBER3 = 0
            SELECTEDNUMBER4 = 0
        End If
        If array5(30, NUMBER) = 3 Then
            SELECTEDNUMBERS(SELECTEDBOXCOUNT, 4) = 0
            SELECTEDNUMBER4 = 0
        End If
        ' Str puts a leading space before non-negative numbers, so the four values show separated,
        ' for example " 4 7 0 0".
        MsgBox(Str(SELECTEDNUMBER1) + Str(SELECTEDNUMBER2) + Str(SELECTEDNUMBER3) + Str(SELECTEDNUMBER4))
    End Sub
    ''' <summary>
    ''' Clears the tallies before a block is scanned. It also clears index 0 of NUMBERCOUNT and of
    ''' SELECTEDNUMBERS, even though the scans below only read indices 1 to 9.
    ''' </summary>
    Private Sub cmd_resetcounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For counter As Integer = 0 To 9
            NUMBERCOUNT(counter) = 0
            For counter2 As Integer = 0 To 4
                SELECTEDNUMBERS(counter, counter2) = 0
            Next
        Next
        SELECTEDBOXCOUNT = 0
        NUMBERFOUND = 0
        SELECTEDNUMBER1 = 0
        SELECTEDNUMBER2 = 0
        SELECTEDNUMBER3 = 0
        SELECTEDNUMBER4 = 0

    End Sub
    ''' <summary>
    ''' Shares PROGRESSSTEP with cmd_advanceprogress_Click, so timer ticks and manual steps move the
    ''' same four-light cycle: 1, 2, 3, then 4, which resets to 0 and lights pro_1.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The Refresh and Update calls paint the lights with their current colours. The BackColor
        ' changes made below appear on the next repaint.
        PROGRESSSTEP = PROGRESSSTEP + 1
        pro_1.Refresh()
        pro_2.Refresh()
        pro_3.Refresh()
        pro_4.Refresh()
        pro_1.Update()
        pro_2.Update()
        pro_3.Update()
        pro_4.Update()
        If PROGRESSSTEP = 1 Then
            pro_1.BackColor = Color.White
            pro_2.BackColor = Color.Blue
            pro_3.BackColor = Color.White
            pro_4.BackColor = Color.White

        End If
        If PROGRESSSTEP = 2 Then
            pro_1.BackColor = Color.White
            pro_2.BackColor = Color.White
            pro_3.BackColor = Color.Blue
            pro_4.BackColor = Color.White

        End If
        If PROGRESSSTEP = 3 Then
            pro_1.BackColor = Color.White
            pro_2.BackColor = Color.White
            pro_3.BackColor = Color.White
            pro_4.BackColor = Color.Blue

        End If

        If PROGRESSSTEP = 4 Then
            PROGRESSSTEP = 0
            pro_1.BackColor = Color.Blue
            pro_2.BackColor = Color.White
            pro_3.BackColor = Color.White
            pro_4.BackColor = Color.White
        End If

    End Sub
    ''' <summary>
    ''' Called directly by the solver routines to step the light cycle once per phase. It shares
    ''' PROGRESSSTEP with Timer1_Tick, so manual steps and timer ticks interleave on one cycle.
    ''' </summary>
    Private Sub cmd_advanceprogress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Any error while repainting the indicator is reported with an Information icon
        ' instead of stopping the solve.
        On Error GoTo 949
        PROGRESSSTEP = PROGRESSSTEP + 1
        pro_1.Refresh()
        pro_2.Refresh()
        pro_3.Refresh()
        pro_4.Refresh()

        pro_1.Update()
        pro_2.Update()
        pro_3.Update()
        pro_4.Update()

        If PROGRESSSTEP = 1 Then
            pro_1.BackColor = Color.White
            pro_2.BackColor = Color.Blue
            pro_3.BackColor = Color.White
            pro_4.BackColor = Color.White
        End If
        If PROGRESSSTEP = 2 Then
            pro_1.BackColor = Color.White
            pro_2.BackColor = Color.White
            pro_3.BackColor = Color.Blue
            pro_4.BackColor = Color.White
        End If
        If PROGRESSSTEP = 3 Then
            pro_1.BackColor = Color.White
            pro_2.BackColor = Color.White
            pro_3.BackColor = Color.White
            pro_4.BackColor = Color.Blue
        End If

        ' Testing for more than 3 means any value from 4 upward wraps the cycle back to pro_1 with
        ' PROGRESSSTEP reset to 0.
        If PROGRESSSTEP > 3 Then
            PROGRESSSTEP = 0
            pro_1.BackColor = Color.Blue
            pro_2.BackColor = Color.White
            pro_3.BackColor = Color.White
            pro_4.BackColor = Color.White
        End If
        Exit Sub
949:
        ' After the message the Sub returns normally, and PROGRESSSTEP keeps the increment already
        ' made.
        MsgBox("Error in progressbar1", MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Works on the top-left block, board rows 1 to 3 and columns 1 to 3. When the block's number
    ''' of empty cells is in range, it places at most one digit: the lowest digit that appears as a
    ''' candidate in exactly one empty cell.
    ''' </summary>
    Private Sub cmd_row1_col1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only column 0 is used. ARYROW(k, 0) = 1 marks position k (1 to 9, row-major within the
        ' block) as empty.
        Dim ARYROW(9, 5) As Object
        Call cmd_resetcounts_Click(100, e)
        ' DEPTH is the exclusive upper limit on empty cells, so ticking CheckBox1 lets a block
        ' with one more gap be tried.
        If CheckBox1.Checked = True Then DEPTH = 7 Else DEPTH = 6
        Call cmd_advanceprogress_Click(100, e)
        ARYROW(1, 0) = 0
        ARYROW(2, 0) = 0
        ARYROW(3, 0) = 0
        ARYROW(4, 0) = 0
        ARYROW(5, 0) = 0
        ARYROW(6, 0) = 0
        ARYROW(7, 0) = 0
        ARYROW(8, 0) = 0
        ARYROW(9, 0) = 0
        Dim D As Integer
        Dim BOX As Integer = 0
        Dim G As Integer = 0
        Dim I As Integer = 0
        SELECTEDBOXCOUNT = 0
        ' TEXTBOXARRAY uses the row-major board index (row−1)×9+col, so the block's cells are 1–3,
        ' 10–12 and 19–21. Val returns 0 for blank or non-numeric text, so such a cell counts as
        ' empty. D starts at 0.
        If Val(TEXTBOXARRAY(1)) = 0 Then ARYROW(1, 0) = 1 : D = D + 1
        If Val(TEXTBOXARRAY(2)) = 0 Then ARYROW(2, 0) = 1 : D = D + 1
        If Val(TEXTBOXARRAY(3)) = 0 Then ARYROW(3, 0) = 1 : D = D + 1
        If Val(TEXTBOXARRAY(10)) = 0 Then ARYROW(4, 0) = 1 : D = D + 1
        If Val(TEXTBOXARRAY(11)) = 0 Then ARYROW(5, 0) = 1 : D = D + 1
        If Val(TEXTBOXARRAY(12)) = 0 Then ARYROW(6, 0) = 1 : D = D + 1
        If Val(TEXTBOXARRAY(19)) = 0 Then ARYROW(7, 0) = 1 : D = D + 1
        If Val(TEXTBOXARRAY(20)) = 0 Then ARYROW(8, 0) = 1 : D = D + 1
        If Val(TEXTBOXARRAY(21)) = 0 Then ARYROW(9, 0) = 1 : D = D + 1
        Dim H As Integer = 0
        ' The block is tried only with 3 to 5 empty cells, or 3 to 6 when CheckBox1 is ticked.
        ' Otherwise the routine only steps the progress lights.
        If D < DEPTH And D > 2 Then
            Call cmd_advanceprogress_Click(100, e)
            ' Filled positions are skipped by the GoTo. For each empty one, SELECTEDBOXCOUNT names
            ' the SELECTEDNUMBERS row to use, and txt_row and txt_col give the cell's board
            ' coordinates before cmd_hint_Click runs.
            If ARYROW(1, 0) <> 1 Then GoTo 51
            SELECTEDBOXCOUNT = 1
            txt_row.Text = "1"
            txt_col.Text = "1"
            Call cmd_hint_Click(100, e)
            ' Adds the four SELECTEDNUMBER values left after cmd_hint_Click to the per-digit
            ' tally. Cleared slots hold 0 and go into NUMBERCOUNT(0), which the scan below never
            ' reads.
            NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
            NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
            NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
            NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
51:
            If ARYROW(2, 0) <> 1 Then GoTo 52
            SELECTEDBOXCOUNT = 2
            txt_row.Text = "1"
            txt_col.Text = "2"
            Call cmd_hint_Click(100, e)
            NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
            NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
            NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
            NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
52:
            If ARYROW(3, 0) <> 1 Then GoTo 53
            SELECTEDBOXCOUNT = 3
            txt_row.Text = "1"
            txt_col.Text = "3"
            Call cmd_hint_Click(100, e)
            NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
            NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
            NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
            NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
53:
            If ARYROW(4, 0) <> 1 Then GoTo 54
            SELECTEDBOXCOUNT = 4
            txt_row.Text = "2"
            txt_col.Text = "1"
            Call cmd_hint_Click(100, e)
            NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
            NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
            NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
            NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
54:
            If ARYROW(5, 0) <> 1 Then GoTo 55
            SELECTEDBOXCOUNT = 5
            txt_row.Text = "2"
            txt_col.Text = "2"
            Call cmd_hint_Click(100, e)
            NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
            NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
            NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
            NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
55:
            If ARYROW(6, 0) <> 1 Then GoTo 56
            SELECTEDBOXCOUNT = 6
            txt_row.Text = "2"
            txt_col.Text = "3"
            Call cmd_hint_Click(100, e)
            NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
            NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
            NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
            NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
56:
            If ARYROW(7, 0) <> 1 Then GoTo 57
            SELECTEDBOXCOUNT = 7
            txt_row.Text = "3"
            txt_col.Text = "1"
            Call cmd_hint_Click(100, e)
            NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
            NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
            NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
            NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
57:
            If ARYROW(8, 0) <> 1 Then GoTo 58
            SELECTEDBOXCOUNT = 8
            txt_row.Text = "3"
            txt_col.Text = "2"
            Call cmd_hint_Click(100, e)
            NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
            NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
            NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
            NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
58:
            If ARYROW(9, 0) <> 1 Then GoTo 59
            SELECTEDBOXCOUNT = 9
            txt_row.Text = "3"
            txt_col.Text = "3"
            Call cmd_hint_Click(100, e)
            NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
            NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
            NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
            NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
59:
            ' The test on H keeps only the first, lowest, digit whose tally is exactly 1. G stays
            ' 0 when no digit occurs exactly once.
            H = 0
            For counter As Integer = 1 To 9
                I = Val(NUMBERCOUNT(counter))
                If I = 1 And H = 0 Then
                    H = H + 1
                    G = counter
                End If
            Next
            Call cmd_advanceprogress_Click(100, e)
            ' Finds the cell whose candidate list holds G. Rows of filled cells stay zero from the
            ' reset, and if several rows match, the last one wins. When G is 0, zero slots match
            ' too, but the G > 0 checks below then stop any write.
            For counter As Integer = 1 To 9
                For counter2 As Integer = 1 To 4
                    If SELECTEDNUMBERS(counter, counter2) = G Then
                        BOX = counter
                    End If
                Next
            Next
            ' Example: empty positions 1, 5 and 9 with candidates {2,4}, {4,7} and {2,7,9} tally
            ' 2, 4 and 7 twice each and 9 once. That gives G = 9 and BOX = 9, so TEXTBOXARRAY(21)
            ' receives " 9".
            If BOX = 1 And G > 0 Then
                TEXTBOXARRAY(1) = Str(G)
                ADDED = ADDED + 1
                ' ADDEDBYWHOM records 8 for each cell this routine fills. Str stores the digit
                ' with a leading space, which Val still reads as the number.
                ADDEDBYWHOM(1) = 8
            End If
            If BOX = 2 And G > 0 Then
                TEXTBOXARRAY(2) = Str(G)
                ADDED = ADDED + 1
                ADDEDBYWHOM(2) = 8
            End If
            If BOX = 3 And G > 0 Then
                TEXTBOXARRAY(3) = Str(G)
                ADDED = ADDED + 1
                ADDEDBYWHOM(3) = 8

            End If
            If BOX = 4 And G > 0 Then
                TEXTBOXARRAY(10) = Str(G)
                ADDED = ADDED + 1
                ADDEDBYWHOM(10) = 8
            End If
            If BOX = 5 And G > 0 Then
                TEXTBOXARRAY(11) = Str(G)
                ADDED = ADDED + 1
                ADDEDBYWHOM(11) = 8
            End If
            If BOX = 6 And G > 0 Then
                TEXTBOXARRAY(12) = Str(G)
                ADDED = ADDED + 1
                ADDEDBYWHOM(12) = 8

            End If
            If BOX = 7 And G > 0 Then
                TEXTBOXARRAY(19) = Str(G)
                ADDED = ADDED + 1
                ADDEDBYWHOM(19) = 8

            End If
            If BOX = 8 And G > 0 Then
                TEXTBOXARRAY(20) = Str(G)
                ADDED = ADDED + 1
                ADDEDBYWHOM(20) = 8

            End If
            If BOX = 9 And G > 0 Then
                TEXTBOXARRAY(21) = Str(G)
                ADDED = ADDED + 1
                ADDEDBYWHOM(21) = 8
            End If
            cmd_added.Update()
            cmd_added.Refresh()
            ' The button caption shows the running total of cells added, not only those added by
            ' this call.
            cmd_added.Text = Str(ADDED) + " added"
            cmd_added.Update()
            cmd_added.Refresh()
        End If
        ' This final progress step runs whether or not the block met the empty-cell condition.
        Call cmd_advanceprogress_Click(100, e)
    End Sub
End Class
