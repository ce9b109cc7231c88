' Fills at most one empty cell in the block of rows 1–3, columns 4–6 with a digit that the hints
' offer for only one of its cells. It marks which of the block's nine cells are empty. Only when
' the count of empty cells lies between 3 and DEPTH − 1 does it call cmd_hint_Click once per empty
' cell, tallying the values left in SELECTEDNUMBER1–4 into NUMBERCOUNT. The first digit tallied
' exactly once is looked up in SELECTEDNUMBERS to find its cell position, and that cell is
' written, counted in ADDED and tagged 8 in ADDEDBYWHOM. All state passes between this handler and
' the hint, progress and reset handlers through the form's shared fields.
Option Strict Off
Option Explicit On

Imports rrice.controls.mobile
Imports PictureBoxPlus
Partial Friend Class Sudoku
	Inherits System.Windows.Forms.Form

	Private Sub cmd_row1_col2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Only column 0 of CANDIDATES is used. Option Strict Off is what lets its Object entries
		' be compared with integers below.
		Dim CANDIDATES(9, 5) As Object
        ' DEPTH is the exclusive upper bound on empty cells, so ticking the box widens the
        ' accepted range from 3–5 to 3–6.
        If CheckBox1.Checked = True Then
            DEPTH = 7
        Else
            DEPTH = 6
        End If
		' Progress is advanced here and at the end on every click, and twice more when the search
		' runs.
		cmd_advanceprogress_Click(100, e)
		cmd_resetcounts_Click(100, e)
		' Positions 1–9 number the block's cells row by row: 1–3 are row 1, columns 4–6; 4–6 are
		' row 2; 7–9 are row 3.
		CANDIDATES(1, 0) = 0
		CANDIDATES(2, 0) = 0
		CANDIDATES(3, 0) = 0
		CANDIDATES(4, 0) = 0
		CANDIDATES(5, 0) = 0
		CANDIDATES(6, 0) = 0
		CANDIDATES(7, 0) = 0
		CANDIDATES(8, 0) = 0
		CANDIDATES(9, 0) = 0
		Dim CANDIDATECOUNT As Integer
		Dim CANDIDATEROW As Integer
		Dim CANDIDATECOL As Integer
		Dim CANDIDATENUMBER As Integer
		Dim CANDIDATENUMBERCOUNT As Integer
		SELECTEDBOXCOUNT = 0
		' The TEXTBOXARRAY index is (row − 1) × 9 + column, e.g. row 2, column 5 gives 14. Val
		' returns 0 for blank or non-numeric text, so such cells count as empty.
		If Val(TEXTBOXARRAY(4)) = 0 Then
			CANDIDATES(1, 0) = 1
			CANDIDATECOUNT = CANDIDATECOUNT + 1
		End If
		If Val(TEXTBOXARRAY(5)) = 0 Then
			CANDIDATES(2, 0) = 1
			CANDIDATECOUNT = CANDIDATECOUNT + 1
		End If
		If Val(TEXTBOXARRAY(6)) = 0 Then
			CANDIDATES(3, 0) = 1
			CANDIDATECOUNT = CANDIDATECOUNT + 1
		End If
		If Val(TEXTBOXARRAY(13)) = 0 Then
			CANDIDATES(4, 0) = 1
			CANDIDATECOUNT = CANDIDATECOUNT + 1
		End If
		If Val(TEXTBOXARRAY(14)) = 0 Then
			CANDIDATES(5, 0) = 1
			CANDIDATECOUNT = CANDIDATECOUNT + 1
		End If
		If Val(TEXTBOXARRAY(15)) = 0 Then
			CANDIDATES(6, 0) = 1
			CANDIDATECOUNT = CANDIDATECOUNT + 1
		End If
		If Val(TEXTBOXARRAY(22)) = 0 Then
			CANDIDATES(7, 0) = 1
			CANDIDATECOUNT = CANDIDATECOUNT + 1
        End If
		If Val(TEXTBOXARRAY(23)) = 0 Then
			CANDIDATES(8, 0) = 1
			CANDIDATECOUNT = CANDIDATECOUNT + 1
        End If
		If Val(TEXTBOXARRAY(24)) = 0 Then
			CANDIDATES(9, 0) = 1
			CANDIDATECOUNT = CANDIDATECOUNT + 1
        End If
		Dim HASHAVEPLACEHOLDER As Integer
		' For example, 3 empty cells pass with DEPTH 6, while 2 or fewer, or DEPTH or more, skip
		' straight to the final progress call.
		If CANDIDATECOUNT < DEPTH And CANDIDATECOUNT > 2 Then
			cmd_advanceprogress_Click(100, e)
			' Each block sets SELECTEDBOXCOUNT and txt_row/txt_col before cmd_hint_Click. The
			' tallies then read SELECTEDNUMBER1–4 as that call leaves them.
			If CANDIDATES(1, 0) = 1 Then
				SELECTEDBOXCOUNT = 1
				txt_row.Text = "1"
				txt_col.Text = "4"
				cmd_hint_Click(100, e)
				NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
				NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
				NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1

            End If
			If CANDIDATES(2, 0) = 1 Then
				SELECTEDBOXCOUNT = 2
				txt_row.Text = "1"
				txt_col.Text = "5"
				cmd_hint_Click(100, e)
				NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
				NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
				NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1

            End If
			If CANDIDATES(3, 0) = 1 Then
				SELECTEDBOXCOUNT = 3
				txt_row.Text = "1"
				txt_col.Text = "6"
				cmd_hint_Click(100, e)
				NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
				NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
				NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1

            End If
			If CANDIDATES(4, 0) = 1 Then
				SELECTEDBOXCOUNT = 4
				txt_row.Text = "2"
				txt_col.Text = "4"
				cmd_hint_Click(100, e)
				NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
				NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
				NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1

            End If
			If CANDIDATES(5, 0) = 1 Then
				SELECTEDBOXCOUNT = 5
				txt_row.Text = "2"
				txt_col.Text = "5"
				cmd_hint_Click(100, e)
				NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
				NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
				NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1

            End If
			If CANDIDATES(6, 0) = 1 Then
				SELECTEDBOXCOUNT = 6
				txt_row.Text = "2"
				txt_col.Text = "6"
				cmd_hint_Click(100, e)
				NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
				NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
				NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1

            End If
			If CANDIDATES(7, 0) = 1 Then
				SELECTEDBOXCOUNT = 7
				txt_row.Text = "3"
				txt_col.Text = "4"
				cmd_hint_Click(100, e)
				NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
				NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
				NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1

            End If
			If CANDIDATES(8, 0) = 1 Then
				SELECTEDBOXCOUNT = 8
				txt_row.Text = "3"
				txt_col.Text = "5"
				cmd_hint_Click(100, e)
				NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
				NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
				NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1

            End If
			If CANDIDATES(9, 0) = 1 Then
				SELECTEDBOXCOUNT = 9
				txt_row.Text = "3"
				txt_col.Text = "6"
				cmd_hint_Click(100, e)
				NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
				NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
				NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1

            End If
			' HASHAVEPLACEHOLDER stops at the first digit with a count of exactly 1, so the lowest
			' such digit wins. If there is none, CANDIDATENUMBER stays 0 and nothing is written.
			' Any tally at index 0 of NUMBERCOUNT is not read.
			For X As Integer = 1 To 9
				CANDIDATENUMBERCOUNT = Val(NUMBERCOUNT(X))
				If CANDIDATENUMBERCOUNT = 1 And HASHAVEPLACEHOLDER = 0 Then
					HASHAVEPLACEHOLDER = HASHAVEPLACEHOLDER + 1
					CANDIDATENUMBER = X
				End If
			Next 
			cmd_advanceprogress_Click(100, e)
			' The first index of SELECTEDNUMBERS is matched against positions 1–9. With no early
			' exit, the last matching row wins. Example: 7 found at SELECTEDNUMBERS(5, 2) gives
			' CANDIDATEROW 5 and so TEXTBOXARRAY(14).
			For a As Integer = 1 To 9
				For X As Integer = 1 To 4
					If SELECTEDNUMBERS(a, X) = CANDIDATENUMBER Then
						CANDIDATEROW = a
					End If
				Next 
			Next 
			' The CANDIDATENUMBER > 0 guard matters because, when no digit was found, a zero entry
			' in SELECTEDNUMBERS could still set CANDIDATEROW. At most one of these nine blocks
			' runs. Str writes a leading space, as in " 7", which Val reads back as 7.
			If CANDIDATEROW = 1 And CANDIDATENUMBER > 0 Then
				TEXTBOXARRAY(4) = Str(CANDIDATENUMBER)
				ADDED = ADDED + 1
				ADDEDBYWHOM(4) = 8
			End If
			If CANDIDATEROW = 2 And CANDIDATENUMBER > 0 Then
				TEXTBOXARRAY(5) = Str(CANDIDATENUMBER)
				ADDED = ADDED + 1
				ADDEDBYWHOM(5) = 8
			End If
			If CANDIDATEROW = 3 And CANDIDATENUMBER > 0 Then
				TEXTBOXARRAY(6) = Str(CANDIDATENUMBER)
				ADDED = ADDED + 1
				ADDEDBYWHOM(6) = 8
			End If
			If CANDIDATEROW = 4 And CANDIDATENUMBER > 0 Then
				TEXTBOXARRAY(13) = Str(CANDIDATENUMBER)
				ADDED = ADDED + 1
				ADDEDBYWHOM(13) = 8
			End If
			If CANDIDATEROW = 5 And CANDIDATENUMBER > 0 Then
				TEXTBOXARRAY(14) = Str(CANDIDATENUMBER)
				ADDED = ADDED + 1
				ADDEDBYWHOM(14) = 8
			End If
			If CANDIDATEROW = 6 And CANDIDATENUMBER > 0 Then
				TEXTBOXARRAY(15) = Str(CANDIDATENUMBER)
				ADDED = ADDED + 1
				ADDEDBYWHOM(15) = 8
			End If
			If CANDIDATEROW = 7 And CANDIDATENUMBER > 0 Then
				TEXTBOXARRAY(22) = Str(CANDIDATENUMBER)
				ADDED = ADDED + 1
				ADDEDBYWHOM(22) = 8
			End If
			If CANDIDATEROW = 8 And CANDIDATENUMBER > 0 Then
				TEXTBOXARRAY(23) = Str(CANDIDATENUMBER)
				ADDED = ADDED + 1
				ADDEDBYWHOM(23) = 8
			End If
			If CANDIDATEROW = 9 And CANDIDATENUMBER > 0 Then
				TEXTBOXARRAY(24) = Str(CANDIDATENUMBER)
				ADDED = ADDED + 1
				ADDEDBYWHOM(24) = 8
			End If
			' The caption becomes e.g. " 3 added", since Str keeps the sign space. The Update and
			' Refresh calls on either side force an immediate repaint.
			cmd_added.Update()
			cmd_added.Refresh()
			cmd_added.Text = Str(ADDED) & " added"
			cmd_added.Update()
			cmd_added.Refresh()
		End If
		' This call runs whether or not a cell was searched or filled.
		cmd_advanceprogress_Click(100, e)
	End Sub
End Class
