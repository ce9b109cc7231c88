' Handles the button for the centre 3x3 box of the grid, rows 4 to 6 and columns 4 to 6, and
' places at most one digit in that box per click. It first counts the box's empty cells and
' continues only when that count is at least 3 and below a depth limit set by CheckBox1. For each
' empty cell it passes the row and column to cmd_hint_Click and adds the four SELECTEDNUMBER
' values present afterwards to NUMBERCOUNT. The first digit tallied exactly once is looked up in
' SELECTEDNUMBERS to find its cell, then written into TEXTBOXARRAY and counted in ADDED.
Imports vb = Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Math

Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form


    Private Sub cmd_row2_col2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' Only column 0 is used here; row k is set to 1 when the k-th cell of the box is empty,
        ' counting left to right and then top to bottom. The same k numbering is used by
        ' SELECTEDBOXCOUNT and by NUMBEROFCHOICES.
        Dim BOXNUMBERS(9, 5) As Object
        Dim NUMBER, LOCATION, ALREADYCHOSEN, LOCATION2, TOTALRESULT As Integer
        Dim j1, j2, NUMBEROFCHOICES As Integer

        ' DEPTH is an exclusive upper limit on the number of empty cells. Ticked allows up to 6
        ' empty cells; unticked allows up to 5.
        If CheckBox1.Checked = True Then
            DEPTH = 7
        Else
            DEPTH = 6
        End If

        cmd_advanceprogress_Click(100, e)

        ' This runs before any NUMBERCOUNT increments in this handler, so the tallies below start
        ' from whatever state it leaves.
        cmd_resetcounts_Click(100, e)
        BOXNUMBERS(1, 0) = 0 : BOXNUMBERS(2, 0) = 0 : BOXNUMBERS(3, 0) = 0
        BOXNUMBERS(4, 0) = 0 : BOXNUMBERS(5, 0) = 0 : BOXNUMBERS(6, 0) = 0
        BOXNUMBERS(7, 0) = 0 : BOXNUMBERS(8, 0) = 0 : BOXNUMBERS(9, 0) = 0
        j1 = 0 : NUMBEROFCHOICES = 0 : ALREADYCHOSEN = 0 : TOTALRESULT = 0

        ' A cell's index is (row-1)*9+col, so row 4, col 4 gives 31 and row 6, col 6 gives 51. Val
        ' returns 0 for blank or non-numeric text, so such a cell counts as empty.
        If Val(TEXTBOXARRAY(31)) = 0 Then BOXNUMBERS(1, 0) = 1 : j1 = j1 + 1
        If Val(TEXTBOXARRAY(32)) = 0 Then BOXNUMBERS(2, 0) = 1 : j1 = j1 + 1
        If Val(TEXTBOXARRAY(33)) = 0 Then BOXNUMBERS(3, 0) = 1 : j1 = j1 + 1
        If Val(TEXTBOXARRAY(40)) = 0 Then BOXNUMBERS(4, 0) = 1 : j1 = j1 + 1
        If Val(TEXTBOXARRAY(41)) = 0 Then BOXNUMBERS(5, 0) = 1 : j1 = j1 + 1
        If Val(TEXTBOXARRAY(42)) = 0 Then BOXNUMBERS(6, 0) = 1 : j1 = j1 + 1
        If Val(TEXTBOXARRAY(49)) = 0 Then BOXNUMBERS(7, 0) = 1 : j1 = j1 + 1
        If Val(TEXTBOXARRAY(50)) = 0 Then BOXNUMBERS(8, 0) = 1 : j1 = j1 + 1
        If Val(TEXTBOXARRAY(51)) = 0 Then BOXNUMBERS(9, 0) = 1 : j1 = j1 + 1

        j2 = 0

        ' The gate needs 3 to DEPTH-1 empty cells. With DEPTH 6, a box with 2 empty cells or with
        ' 6 empty cells is skipped.
        If j1 < DEPTH And j1 > 2 Then

            cmd_advanceprogress_Click(100, e)


            ' Each empty cell is handled the same way. Its box position goes into SELECTEDBOXCOUNT
            ' and its coordinates into txt_row and txt_col before cmd_hint_Click runs. Each
            ' SELECTEDNUMBER value then adds one to NUMBERCOUNT, so a digit offered by two cells
            ' reaches 2.
            If BOXNUMBERS(1, 0) = 1 Then
                j2 = j2 + 1
                SELECTEDBOXCOUNT = 1

                txt_row.Text = 4 : txt_col.Text = 4 : cmd_hint_Click(100, e)

                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If BOXNUMBERS(2, 0) = 1 Then
                j2 = j2 + 1
                SELECTEDBOXCOUNT = 2

                txt_row.Text = 4 : txt_col.Text = 5
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If BOXNUMBERS(3, 0) = 1 Then
                j2 = j2 + 1
                SELECTEDBOXCOUNT = 3

                txt_row.Text = 4 : txt_col.Text = 6 : cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If BOXNUMBERS(4, 0) = 1 Then
                j2 = j2 + 1
                SELECTEDBOXCOUNT = 4

                txt_row.Text = 5 : txt_col.Text = 4
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If BOXNUMBERS(5, 0) = 1 Then
                j2 = j2 + 1
                SELECTEDBOXCOUNT = 5

                txt_row.Text = 5 : txt_col.Text = 5
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If BOXNUMBERS(6, 0) = 1 Then
                j2 = j2 + 1
                SELECTEDBOXCOUNT = 6

                txt_row.Text = 5 : txt_col.Text = 6
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If


            If BOXNUMBERS(7, 0) = 1 Then
                j2 = j2 + 1
                SELECTEDBOXCOUNT = 7


                txt_row.Text = 6 : txt_col.Text = 4
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If BOXNUMBERS(8, 0) = 1 Then
                j2 = j2 + 1
                SELECTEDBOXCOUNT = 8

                txt_row.Text = 6 : txt_col.Text = 5
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            ' The last cell of the box is row 6, col 6, which is TEXTBOXARRAY index 51.
            If BOXNUMBERS(9, 0) = 1 Then
                j2 = j2 + 1
                SELECTEDBOXCOUNT = 9

                txt_row.Text = 6 : txt_col.Text = 6
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If


            ' j2 is reused as a found flag, so only the first digit with a count of exactly 1 is
            ' kept. For example, counts of 2, 1, 3, 1 for digits 1 to 4 choose digit 2, not digit
            ' 4. ALREADYCHOSEN stays 0 when no count equals 1.
            j2 = 0
            For NUMBER = 1 To 9
                TOTALRESULT = Val(NUMBERCOUNT(NUMBER))
                If TOTALRESULT = 1 And j2 = 0 Then j2 = j2 + 1 : ALREADYCHOSEN = NUMBER
            Next

            cmd_advanceprogress_Click(100, e)

            ' All nine positions and four slots are scanned, and a later match overwrites an
            ' earlier one. If nothing matches, NUMBEROFCHOICES stays 0 and none of the writes
            ' below fire.
            For LOCATION2 = 1 To 9
                For LOCATION = 1 To 4
                    If SELECTEDNUMBERS(LOCATION2, LOCATION) = ALREADYCHOSEN Then NUMBEROFCHOICES = LOCATION2
                Next
            Next


            ' NUMBEROFCHOICES holds a single value, so at most one of these nine writes runs. Each
            ' maps a box position back to its grid index. Str adds a leading space to positive
            ' numbers, which Val reads back as the same digit. ADDEDBYWHOM records 8 for the
            ' filled cell.
            If NUMBEROFCHOICES = 1 And ALREADYCHOSEN > 0 Then TEXTBOXARRAY(31) = Str(ALREADYCHOSEN) : ADDED = ADDED + 1 : ADDEDBYWHOM(31) = 8
            If NUMBEROFCHOICES = 2 And ALREADYCHOSEN > 0 Then TEXTBOXARRAY(32) = Str(ALREADYCHOSEN) : ADDED = ADDED + 1 : ADDEDBYWHOM(32) = 8
            If NUMBEROFCHOICES = 3 And ALREADYCHOSEN > 0 Then TEXTBOXARRAY(33) = Str(ALREADYCHOSEN) : ADDED = ADDED + 1 : ADDEDBYWHOM(33) = 8
            If NUMBEROFCHOICES = 4 And ALREADYCHOSEN > 0 Then TEXTBOXARRAY(40) = Str(ALREADYCHOSEN) : ADDED = ADDED + 1 : ADDEDBYWHOM(40) = 8
            If NUMBEROFCHOICES = 5 And ALREADYCHOSEN > 0 Then TEXTBOXARRAY(41) = Str(ALREADYCHOSEN) : ADDED = ADDED + 1 : ADDEDBYWHOM(41) = 8
            If NUMBEROFCHOICES = 6 And ALREADYCHOSEN > 0 Then TEXTBOXARRAY(42) = Str(ALREADYCHOSEN) : ADDED = ADDED + 1 : ADDEDBYWHOM(42) = 8
            If NUMBEROFCHOICES = 7 And ALREADYCHOSEN > 0 Then TEXTBOXARRAY(49) = Str(ALREADYCHOSEN) : ADDED = ADDED + 1 : ADDEDBYWHOM(49) = 8
            If NUMBEROFCHOICES = 8 And ALREADYCHOSEN > 0 Then TEXTBOXARRAY(50) = Str(ALREADYCHOSEN) : ADDED = ADDED + 1 : ADDEDBYWHOM(50) = 8
            If NUMBEROFCHOICES = 9 And ALREADYCHOSEN > 0 Then TEXTBOXARRAY(51) = Str(ALREADYCHOSEN) : ADDED = ADDED + 1 : ADDEDBYWHOM(51) = 8
            cmd_added.Update()
            cmd_added.Refresh()

            ' The button caption shows the running ADDED total, for example " 3 added". The Update
            ' and Refresh calls repaint it straight away instead of waiting for the message loop.
            cmd_added.Text = Str(ADDED) & " added"
            cmd_added.Update()
            cmd_added.Refresh()

        End If
        ' This progress call runs whether or not the gate above passed, so every click makes at
        ' least two progress calls.
        cmd_advanceprogress_Click(100, e)
    End Sub
End Class
