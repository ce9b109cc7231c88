' Fills at most one blank cell of the bottom-right 3x3 box (rows 7-9, columns 7-9) by the
' single-candidate rule, and reads a cell's candidate list for display. cmd_row3_col3_Click marks
' the box's blank cells, points txt_row/txt_col at each one and calls the hint routine. It then
' tallies the returned candidates in NUMBERCOUNT and writes a digit offered by exactly one blank
' cell into that cell. cmd_hint2_Click shows how such a hint is read: it takes the cell from
' txt_row/txt_col and copies its count and up to four candidates from array5 into the option
' boxes, SELECTEDNUMBER1-4 and the SELECTEDNUMBERS row chosen by SELECTEDBOXCOUNT. That shared
' state, plus ADDED and ADDEDBYWHOM, links the routines, so SELECTEDBOXCOUNT must be set before
' each hint call.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.Marshal
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Partial Class Sudoku
    Inherits System.Windows.Forms.Form


		''' <summary>
		''' Works only when the box has at least 3 blank cells and fewer than DEPTH. Any hidden
		''' single it finds is recorded with ADDEDBYWHOM code 8, and ADDED is incremented.
		''' </summary>
		Private Sub cmd_row3_col3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
				Dim r, col, COUNT As Integer
				Dim ZEROCELLS, TOTALZEROCELLS, FIRSTCELL, CELL As Integer

				' Only column 0 is used. Rows 1-9 give the cell's position in the box, read left
				' to right and top to bottom, and hold 1 for a blank cell.
				Dim ZEROARRAY(9, 5) As Object


				' DEPTH is an exclusive upper limit on blank cells, so ticking CheckBox1 also lets
				' a box with 6 blanks through.
				If Me.CheckBox1.Checked = True Then DEPTH = 7 Else DEPTH = 6
				cmd_advanceprogress_Click(100, e)
				cmd_resetcounts_Click(100, e)
				'create array with 1 or 0 where 1 is a blank cell, else 0

				ZEROARRAY(1, 0) = 0
				ZEROARRAY(2, 0) = 0
				ZEROARRAY(3, 0) = 0


				ZEROARRAY(4, 0) = 0

				ZEROARRAY(5, 0) = 0
				ZEROARRAY(6, 0) = 0


				ZEROARRAY(7, 0) = 0


				ZEROARRAY(8, 0) = 0
				ZEROARRAY(9, 0) = 0


				TOTALZEROCELLS = 0
				CELL = 0
				FIRSTCELL = 0
				COUNT = 0

				' Board indexes are (row-1)*9+col, so row 7 col 7 is 61, row 8 col 7 is 70 and row
				' 9 col 9 is 81. Val of an empty or non-numeric box is 0, so such a box counts as
				' blank.
				If Val(TEXTBOXARRAY(61)) = 0 Then
						ZEROARRAY(1, 0) = 1
						TOTALZEROCELLS = TOTALZEROCELLS + 1

				End If
				If Val(TEXTBOXARRAY(62)) = 0 Then
						ZEROARRAY(2, 0) = 1
						TOTALZEROCELLS = TOTALZEROCELLS + 1

				End If

				If Val(TEXTBOXARRAY(63)) = 0 Then
						ZEROARRAY(3, 0) = 1
						TOTALZEROCELLS = TOTALZEROCELLS + 1

				End If

				If Val(TEXTBOXARRAY(70)) = 0 Then

						ZEROARRAY(4, 0) = 1
						TOTALZEROCELLS = TOTALZEROCELLS + 1

				End If

				If Val(TEXTBOXARRAY(71)) = 0 Then

						ZEROARRAY(5, 0) = 1

						TOTALZEROCELLS = TOTALZEROCELLS + 1

				End If

				If Val(TEXTBOXARRAY(72)) = 0 Then

						ZEROARRAY(6, 0) = 1

						TOTALZEROCELLS = TOTALZEROCELLS + 1

				End If

				If Val(TEXTBOXARRAY(79)) = 0 Then

						ZEROARRAY(7, 0) = 1

						TOTALZEROCELLS = TOTALZEROCELLS + 1

				End If
				If Val(TEXTBOXARRAY(80)) = 0 Then

						ZEROARRAY(8, 0) = 1

						TOTALZEROCELLS = TOTALZEROCELLS + 1

				End If

				If Val(TEXTBOXARRAY(81)) = 0 Then

						ZEROARRAY(9, 0) = 1

						TOTALZEROCELLS = TOTALZEROCELLS + 1

				End If


				ZEROCELLS = 0

				' For example, 2 blanks are skipped, and so are 6 blanks unless the checkbox
				' raised DEPTH to 7.
				If (TOTALZEROCELLS < DEPTH And TOTALZEROCELLS > 2) Then
						cmd_advanceprogress_Click(100, e)

						' Each block sets SELECTEDBOXCOUNT and the row and column text before the
						' hint call, because the hint stores its candidates in the SELECTEDNUMBERS
						' row chosen by SELECTEDBOXCOUNT and reads the cell from txt_row/txt_col.
						If ZEROARRAY(1, 0) = 1 Then
								ZEROCELLS = ZEROCELLS + 1
								SELECTEDBOXCOUNT = 1
								txt_row.Text = "7"
								txt_col.Text = "7"
								cmd_hint_Click(100, e)

								' Unused candidate slots hold 0, as cmd_hint2_Click shows, so they
								' land in NUMBERCOUNT(0), which the scan below never reads.
								NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
								NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
								NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
								NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1

						End If


						If ZEROARRAY(2, 0) = 1 Then
								ZEROCELLS = ZEROCELLS + 1
								SELECTEDBOXCOUNT = 2
								txt_row.Text = "7"
								txt_col.Text = "8"


								cmd_hint_Click(100, e)

								NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
								NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
								NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
								NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1

						End If

						If ZEROARRAY(3, 0) = 1 Then
								ZEROCELLS = ZEROCELLS + 1
								SELECTEDBOXCOUNT = 3
								txt_row.Text = "7"
								txt_col.Text = "9"


								cmd_hint_Click(100, e)

								NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
								NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
								NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
								NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
						End If


						If ZEROARRAY(4, 0) = 1 Then
								ZEROCELLS = ZEROCELLS + 1
								SELECTEDBOXCOUNT = 4
								txt_row.Text = "8"
								txt_col.Text = "7"


								cmd_hint_Click(100, e)

								NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
								NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
								NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
								NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
						End If

						If ZEROARRAY(5, 0) = 1 Then
								ZEROCELLS = ZEROCELLS + 1

								SELECTEDBOXCOUNT = 5

								txt_row.Text = "8"
								txt_col.Text = "8"


								cmd_hint_Click(100, e)

								NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
								NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
								NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
								NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
						End If

						If ZEROARRAY(6, 0) = 1 Then

								ZEROCELLS = ZEROCELLS + 1
								SELECTEDBOXCOUNT = 6

								txt_row.Text = "8"
								txt_col.Text = "9"



								cmd_hint_Click(100, e)

								NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
								NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
								NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
								NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
						End If

						If ZEROARRAY(7, 0) = 1 Then

								ZEROCELLS = ZEROCELLS + 1

								SELECTEDBOXCOUNT = 7
								txt_row.Text = "9"
								txt_col.Text = "7"


								cmd_hint_Click(100, e)

								NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
								NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
								NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
								NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
						End If

						If ZEROARRAY(8, 0) = 1 Then
								ZEROCELLS = ZEROCELLS + 1
								SELECTEDBOXCOUNT = 8

								txt_row.Text = "9"
								txt_col.Text = "8"

								cmd_hint_Click(100, e)

								NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
								NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
								NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
								NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
						End If

						If ZEROARRAY(9, 0) = 1 Then
								ZEROCELLS = ZEROCELLS + 1
								SELECTEDBOXCOUNT = 9
								txt_row.Text = "9"
								txt_col.Text = "9"


								cmd_hint_Click(100, e)

								NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
								NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
								NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
								NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
						End If

						' ZEROCELLS is reused as a found flag, so FIRSTCELL keeps the lowest digit
						' offered by exactly one blank cell. For example, counts of 2,1,... for
						' digits 1,2,... give FIRSTCELL = 2. With no such digit it stays 0.
						ZEROCELLS = 0
						For r = 1 To 9

								COUNT = Val(NUMBERCOUNT(r))
								If COUNT = 1 And ZEROCELLS = 0 Then
										ZEROCELLS = ZEROCELLS + 1
										FIRSTCELL = r
								End If
						Next

						' Finds which box position offered FIRSTCELL. If several rows match, the
						' last one wins. Rows of cells that were not blank this time may still
						' hold candidates from earlier calls.
						For r = 1 To 9
								For col = 1 To 4
										If SELECTEDNUMBERS(r, col) = FIRSTCELL Then
												CELL = r
										End If
								Next

						Next r
						' The FIRSTCELL > 0 test matters because zeroed candidate slots match a
						' FIRSTCELL of 0 and would otherwise write 0 into a cell.
						If CELL = 1 And FIRSTCELL > 0 Then
								TEXTBOXARRAY(61) = Str(FIRSTCELL)
								ADDED = ADDED + 1
								ADDEDBYWHOM(61) = 8
						End If
						If CELL = 2 And FIRSTCELL > 0 Then
								TEXTBOXARRAY(62) = Str(FIRSTCELL)
								ADDED = ADDED + 1
								ADDEDBYWHOM(62) = 8
						End If
						If CELL = 3 And FIRSTCELL > 0 Then
								TEXTBOXARRAY(63) = Str(FIRSTCELL)
								ADDED = ADDED + 1
								ADDEDBYWHOM(63) = 8
						End If
						If CELL = 4 And FIRSTCELL > 0 Then
								TEXTBOXARRAY(70) = Str(FIRSTCELL)
								ADDED = ADDED + 1
								ADDEDBYWHOM(70) = 8
						End If
						If CELL = 5 And FIRSTCELL > 0 Then
								TEXTBOXARRAY(71) = Str(FIRSTCELL)
								ADDED = ADDED + 1
								ADDEDBYWHOM(71) = 8
						End If
						If CELL = 6 And FIRSTCELL > 0 Then
								TEXTBOXARRAY(72) = Str(FIRSTCELL)
								ADDED = ADDED + 1
								ADDEDBYWHOM(72) = 8
						End If
						If CELL = 7 And FIRSTCELL > 0 Then
								TEXTBOXARRAY(79) = Str(FIRSTCELL)
								ADDED = ADDED + 1
								ADDEDBYWHOM(79) = 8
						End If
						If CELL = 8 And FIRSTCELL > 0 Then
								TEXTBOXARRAY(80) = Str(FIRSTCELL)
								ADDED = ADDED + 1
								ADDEDBYWHOM(80) = 8
						End If
						If CELL = 9 And FIRSTCELL > 0 Then
								TEXTBOXARRAY(81) = Str(FIRSTCELL)
								ADDED = ADDED + 1
								ADDEDBYWHOM(81) = 8
						End If

						' Refreshes the button before and after changing its text so the running
						' total shows while a long solve is still going.
						cmd_added.Update()
						cmd_added.Refresh()
						cmd_added.Text = Str(ADDED) & " added"
						cmd_added.Update()
						cmd_added.Refresh()

				End If

				cmd_advanceprogress_Click(100, e)

		End Sub

		''' <summary>
		''' Needs txt_row/txt_col to hold digits 1-9. In array5, row 30 holds the cell's candidate
		''' count (999 shown as X) and rows 32-35 hold up to four candidates.
		''' </summary>
		Private Sub cmd_hint2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
				Dim sel, selcolumn, selrow, SearchRow As Integer

				Dim a As Integer
				Dim b, SELCOUNTER As Integer
				Dim texttoshow As String
				On Error GoTo ErrHandler
				' These calls run before the candidate table is read, so any work they do on
				' array5 comes first.
				cmd_new8_Click(100, e)

				' Clearing these first means that if an error jumps to ErrHandler, the old cell's
				' candidates are not left in SELECTEDNUMBER1-4.
				SELECTEDNUMBER1 = 0
				SELECTEDNUMBER2 = 0
				SELECTEDNUMBER3 = 0
				SELECTEDNUMBER4 = 0

				txt_row.Update()
				txt_col.Update()
				txt_row.Refresh()
				txt_col.Refresh()

				Button28_Click(100, e)

				SELCOUNTER = 0

				' Only the first cell with exactly 2 candidates is kept, because SELCOUNTER stops
				' later matches.
				For a = 1 To 81
						If Val(array5(30, a)) = 2 And SELCOUNTER = 0 Then
								sel = a
								SELCOUNTER = SELCOUNTER + 1
						End If
				Next

				selrow = CInt(Int(sel / 9) + 1)
				selcolumn = sel Mod 9
				b = sel
				SELECTEDROW = Val(txt_row.Text)
				SELECTEDCOL = Val(txt_col.Text)
				' Row 8 col 9 gives (8-1)*9+9 = 72, the same index scheme used for TEXTBOXARRAY.
				' Non-numeric text makes Val return 0 and gives an index outside 1-81.
				SearchRow = ((SELECTEDROW - 1) * 9) + SELECTEDCOL
				txt_option1.Text = "-"
				txt_option2.Text = "-"
				txt_option3.Text = "-"
				txt_option4.Text = "-"
				txt_option1.Text = Str(array5(32, SearchRow))
				txt_option2.Text = Str(array5(33, SearchRow))
				txt_option3.Text = Str(array5(34, SearchRow))
				txt_option4.Text = Str(array5(35, SearchRow))
				SELECTEDNUMBER1 = array5(32, SearchRow)
				SELECTEDNUMBER2 = array5(33, SearchRow)
				SELECTEDNUMBER3 = array5(34, SearchRow)
				SELECTEDNUMBER4 = array5(35, SearchRow)
				SELECTEDNUMBERS(SELECTEDBOXCOUNT, 1) = array5(32, SearchRow)
				SELECTEDNUMBERS(SELECTEDBOXCOUNT, 2) = array5(33, SearchRow)
				SELECTEDNUMBERS(SELECTEDBOXCOUNT, 3) = array5(34, SearchRow)
				SELECTEDNUMBERS(SELECTEDBOXCOUNT, 4) = array5(35, SearchRow)

				' A count of 0 or less leaves texttoshow unset, so the count box shows empty. The
				' 999 test runs second so that "X" replaces the number.
				If array5(30, SearchRow) > 0 Then
						texttoshow = Str(array5(30, SearchRow))

				End If
				If array5(30, SearchRow) = 999 Then
						texttoshow = "X"
				End If
				txt_choicesavailable.Text = texttoshow
				' With count N, option boxes above N show X. For example, a count of 2 shows
				' options 1 and 2 and marks 3 and 4 with X.
				If array5(30, SearchRow) = 1 Then
						txt_option3.Text = "X"
						txt_option2.Text = "X"
						txt_option4.Text = "X"

				End If


				If array5(30, SearchRow) = 2 Then
						txt_option3.Text = "X"

						txt_option4.Text = "X"
				End If

				If array5(30, SearchRow) = 3 Then

						txt_option4.Text = "X"
				End If

				' Candidate slots above the count are zeroed, so callers that tally
				' SELECTEDNUMBER1-4 add the unused slots only to index 0.
				If array5(30, SearchRow) = 1 Then
						SELECTEDNUMBERS(SELECTEDBOXCOUNT, 2) = 0
						SELECTEDNUMBERS(SELECTEDBOXCOUNT, 3) = 0
						SELECTEDNUMBERS(SELECTEDBOXCOUNT, 4) = 0
						SELECTEDNUMBER2 = 0
						SELECTEDNUMBER3 = 0
						SELECTEDNUMBER4 = 0

				End If

				If array5(30, SearchRow) = 2 Then
						SELECTEDNUMBERS(SELECTEDBOXCOUNT, 3) = 0
						SELECTEDNUMBERS(SELECTEDBOXCOUNT, 4) = 0
						SELECTEDNUMBER3 = 0
						SELECTEDNUMBER4 = 0
				End If


				If array5(30, SearchRow) = 3 Then
						SELECTEDNUMBERS(SELECTEDBOXCOUNT, 4) = 0
						SELECTEDNUMBER4 = 0
				End If


				Exit Sub
' Any runtime error in the routine, including a bad array index from a bad row or column, ends
' here with a message instead of an exception.
ErrHandler:     ' Error-handling routine
				MsgBox("Error in hint routine, check that no letters entered in boxes", MsgBoxStyle.Information)
End Sub
		Private Sub MenuItem3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

		End Sub
		''' <summary>
		''' Forwards the menu command to the clear button's handler.
		''' </summary>
		Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
				cmd_clear_Click(100, e)
		End Sub
		Private Sub cmd_create_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

		End Sub
		Private Sub InputPanel1_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


		End Sub
		Private Sub CheckBox1_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckStateChanged


				' Assigning the Integer second to a String gives its digits, so 5 becomes "5" and
				' the last character taken is that single digit.
				Dim seconds As String = DateTime.Now.Second
				' The seed is the last digit of the current time's seconds, e.g. 37 gives 7. A 0
				' gives 0 from Val, so it falls back to 3, keeping the seed in 1-9.
				RANDOMSEED1 = Val(Mid(seconds, Len(seconds), 1))
				If RANDOMSEED1 = 0 Then RANDOMSEED1 = 3
		End Sub
#Region " Windows Form Designer generated code "
#End Region

End Class
