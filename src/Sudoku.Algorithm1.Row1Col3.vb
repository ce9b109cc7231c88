' Tries to fill one cell of the top-right 3×3 block (rows 1–3, columns 7–9) with a digit that is a
' candidate in exactly one of the block's empty cells. The handler first counts the block's empty
' cells. Only when that count falls in a window set by CheckBox1 does it run cmd_hint_Click for
' each empty cell in turn and tally the four SELECTEDNUMBER values left after each call into
' NUMBERCOUNT. The lowest digit tallied exactly once is then found in SELECTEDNUMBERS to pick its
' cell, written into TEXTBOXARRAY and counted in ADDED. The progress, count-reset and hint
' handlers are called directly with 100 as sender, so the routine works through shared form state
' rather than UI events.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.FileSystem
Imports System.Security
Imports rrice.controls.mobile.AdvLabel
Imports System.Drawing
Imports System.Windows.Forms
Imports rrice.controls.mobile
Imports PictureBoxPlus
Imports System.Math
Imports System.Data.Common

Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form

#Region "Variables"
    ''' <summary>
    ''' Read here as a table of (box position 1–9, slot 1–4). Row X is matched against the same 1–9
    ''' numbering that this handler puts in SELECTEDBOXCOUNT before each hint call.
    ''' </summary>
    Dim SELECTEDNUMBERS As Object(,)
    ''' <summary>
    ''' Per-digit tally. This handler only increments it, after calling cmd_resetcounts_Click, and
    ''' reads back indices 1 to 9 only, so a tally made at index 0 from an unset SELECTEDNUMBER is
    ''' never considered.
    ''' </summary>
    Public NUMBERCOUNT As Object()
#End Region

#Region "Controls"
#End Region

#Region "Hinting System"
    Private Sub cmd_row1_col3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Only column 0 is used. Rows 1–9 flag with a 1 which block cells are empty, while row 0
        ' and columns 1–5 stay unset.
        Dim CHECKARRAY(9, 5) As Object
        Dim X As Integer
        Dim Y As Integer

        ' With CheckBox1 ticked, DEPTH is 7, which lets a block with up to six empty cells be
        ' checked; unticked, the limit is five.
        If CheckBox1.Checked = True Then
            DEPTH = 7
        Else
            DEPTH = 6
        End If

        cmd_advanceprogress_Click(100, e)

        cmd_resetcounts_Click(100, e)

        ' Zeroing gives each flag a numeric value before the = 1 tests below.
        CHECKARRAY(1, 0) = 0
        CHECKARRAY(2, 0) = 0
        CHECKARRAY(3, 0) = 0
        CHECKARRAY(4, 0) = 0
        CHECKARRAY(5, 0) = 0
        CHECKARRAY(6, 0) = 0
        CHECKARRAY(7, 0) = 0
        CHECKARRAY(8, 0) = 0
        CHECKARRAY(9, 0) = 0

        Dim NUMBERATCURRENTBOX As Integer
        Dim NUMBERPOSSIBLE As Integer
        Dim SCANCOUNTER As Integer
        Dim NUMBERFOUND As Integer

        SCANCOUNTER = 0
        NUMBERPOSSIBLE = 0
        NUMBERATCURRENTBOX = 0
        NUMBERFOUND = 0

        SELECTEDBOXCOUNT = 0

        ' Val returns 0 for blank or non-numeric text, so such a cell counts as empty. The
        ' TEXTBOXARRAY index is (row − 1) × 9 + column: row 1 column 7 is 7, row 2 column 7 is 16
        ' and row 3 column 7 is 25.
        If Val(TEXTBOXARRAY(7)) = 0 Then
            CHECKARRAY(1, 0) = 1
            SCANCOUNTER = SCANCOUNTER + 1
        End If

        If Val(TEXTBOXARRAY(8)) = 0 Then
            CHECKARRAY(2, 0) = 1
            SCANCOUNTER = SCANCOUNTER + 1
        End If

        If Val(TEXTBOXARRAY(9)) = 0 Then
            CHECKARRAY(3, 0) = 1
            SCANCOUNTER = SCANCOUNTER + 1
        End If

        If Val(TEXTBOXARRAY(16)) = 0 Then
            CHECKARRAY(4, 0) = 1
            SCANCOUNTER = SCANCOUNTER + 1
        End If

        If Val(TEXTBOXARRAY(17)) = 0 Then
            CHECKARRAY(5, 0) = 1
            SCANCOUNTER = SCANCOUNTER + 1
        End If

        If Val(TEXTBOXARRAY(18)) = 0 Then
            CHECKARRAY(6, 0) = 1
            SCANCOUNTER = SCANCOUNTER + 1
        End If

        If Val(TEXTBOXARRAY(25)) = 0 Then
            CHECKARRAY(7, 0) = 1
            SCANCOUNTER = SCANCOUNTER + 1
        End If

        If Val(TEXTBOXARRAY(26)) = 0 Then
            CHECKARRAY(8, 0) = 1
            SCANCOUNTER = SCANCOUNTER + 1
        End If

        If Val(TEXTBOXARRAY(27)) = 0 Then
            CHECKARRAY(9, 0) = 1
            SCANCOUNTER = SCANCOUNTER + 1
        End If

        ' Ends up as the box position 1–9 whose SELECTEDNUMBERS row holds the found digit, or 0 if
        ' no row does.
        Dim ENDDEPTH As Integer
        ENDDEPTH = 0

        ' The hint pass runs only with at least three empty cells and fewer than DEPTH. With the
        ' box unticked, for example, 5 empties pass and 6 do not. Outside this window nothing is
        ' added, and only the progress calls happen.
        If SCANCOUNTER < DEPTH And SCANCOUNTER > 2 Then

            cmd_advanceprogress_Click(100, e)

            ' Each empty cell gets its position number in SELECTEDBOXCOUNT and its row and column
            ' in txt_row and txt_col before cmd_hint_Click. These are the only cell details set,
            ' because the call itself carries just 100 and e. The four SELECTEDNUMBER values
            ' present after the call are then tallied, one count per value.
            If CHECKARRAY(1, 0) = 1 Then
                SELECTEDBOXCOUNT = 1
                txt_row.Text = "1"
                txt_col.Text = "7"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If CHECKARRAY(2, 0) = 1 Then
                SELECTEDBOXCOUNT = 2
                txt_row.Text = "1"
                txt_col.Text = "8"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If CHECKARRAY(3, 0) = 1 Then
                SELECTEDBOXCOUNT = 3
                txt_row.Text = "1"
                txt_col.Text = "9"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If CHECKARRAY(4, 0) = 1 Then
                SELECTEDBOXCOUNT = 4
                txt_row.Text = "2"
                txt_col.Text = "7"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If CHECKARRAY(5, 0) = 1 Then
                SELECTEDBOXCOUNT = 5
                txt_row.Text = "2"
                txt_col.Text = "8"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If CHECKARRAY(6, 0) = 1 Then
                SELECTEDBOXCOUNT = 6
                txt_row.Text = "2"
                txt_col.Text = "9"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If CHECKARRAY(7, 0) = 1 Then
                SELECTEDBOXCOUNT = 7
                txt_row.Text = "3"
                txt_col.Text = "7"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If CHECKARRAY(8, 0) = 1 Then
                SELECTEDBOXCOUNT = 8
                txt_row.Text = "3"
                txt_col.Text = "8"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            If CHECKARRAY(9, 0) = 1 Then
                SELECTEDBOXCOUNT = 9
                txt_row.Text = "3"
                txt_col.Text = "9"
                cmd_hint_Click(100, e)
                NUMBERCOUNT(SELECTEDNUMBER1) = NUMBERCOUNT(SELECTEDNUMBER1) + 1
                NUMBERCOUNT(SELECTEDNUMBER2) = NUMBERCOUNT(SELECTEDNUMBER2) + 1
                NUMBERCOUNT(SELECTEDNUMBER3) = NUMBERCOUNT(SELECTEDNUMBER3) + 1
                NUMBERCOUNT(SELECTEDNUMBER4) = NUMBERCOUNT(SELECTEDNUMBER4) + 1
            End If

            ' Picks the lowest digit tallied exactly once, and NUMBERATCURRENTBOX stops later
            ' matches from replacing it. For example, tallies of 1 for digits 2 and 5, with the
            ' other digits at 2 or more, give NUMBERFOUND = 2. If no digit has a tally of 1,
            ' NUMBERFOUND stays 0.
            NUMBERATCURRENTBOX = 0

            For Y = 1 To 9
                NUMBERPOSSIBLE = Val(NUMBERCOUNT(Y))
                If NUMBERPOSSIBLE = 1 And NUMBERATCURRENTBOX = 0 Then
                    NUMBERATCURRENTBOX = NUMBERATCURRENTBOX + 1
                    NUMBERFOUND = Y
                End If
            Next Y

            cmd_advanceprogress_Click(100, e)

            ' Scans all nine rows and four slots, and a later match overwrites an earlier one, so
            ' if the digit appears in several rows the highest position wins. With NUMBERFOUND = 0
            ' a match can still set ENDDEPTH, but the > 0 tests below then write nothing.
            For X = 1 To 9
                For Y = 1 To 4
                    If SELECTEDNUMBERS(X, Y) = NUMBERFOUND Then
                        ENDDEPTH = X
                    End If
                Next Y
            Next X

            ' Each position maps back to the cell indices tested above: 1–3 to 7–9, 4–6 to 16–18
            ' and 7–9 to 25–27. Str gives a positive number a leading space, such as " 4", which
            ' Val reads back as 4. Each write increments ADDED and sets ADDEDBYWHOM for that cell
            ' to 8.
            If ENDDEPTH = 1 And NUMBERFOUND > 0 Then
                TEXTBOXARRAY(7) = Str(NUMBERFOUND)
                ADDED = ADDED + 1
                ADDEDBYWHOM(7) = 8
            End If

            If ENDDEPTH = 2 And NUMBERFOUND > 0 Then
                TEXTBOXARRAY(8) = Str(NUMBERFOUND)
                ADDED = ADDED + 1
                ADDEDBYWHOM(8) = 8
            End If

            If ENDDEPTH = 3 And NUMBERFOUND > 0 Then
                TEXTBOXARRAY(9) = Str(NUMBERFOUND)
                ADDED = ADDED + 1
                ADDEDBYWHOM(9) = 8
            End If

            If ENDDEPTH = 4 And NUMBERFOUND > 0 Then
                TEXTBOXARRAY(16) = Str(NUMBERFOUND)
                ADDED = ADDED + 1
                ADDEDBYWHOM(16) = 8
            End If

            If ENDDEPTH = 5 And NUMBERFOUND > 0 Then
                TEXTBOXARRAY(17) = Str(NUMBERFOUND)
                ADDED = ADDED + 1
                ADDEDBYWHOM(17) = 8
            End If

            If ENDDEPTH = 6 And NUMBERFOUND > 0 Then
                TEXTBOXARRAY(18) = Str(NUMBERFOUND)
                ADDED = ADDED + 1
                ADDEDBYWHOM(18) = 8
            End If

            If ENDDEPTH = 7 And NUMBERFOUND > 0 Then
                TEXTBOXARRAY(25) = Str(NUMBERFOUND)
                ADDED = ADDED + 1
                ADDEDBYWHOM(25) = 8
            End If

            If ENDDEPTH = 8 And NUMBERFOUND > 0 Then
                TEXTBOXARRAY(26) = Str(NUMBERFOUND)
                ADDED = ADDED + 1
                ADDEDBYWHOM(26) = 8
            End If

            If ENDDEPTH = 9 And NUMBERFOUND > 0 Then
                TEXTBOXARRAY(27) = Str(NUMBERFOUND)
                ADDED = ADDED + 1
                ADDEDBYWHOM(27) = 8
            End If

            ' The label is updated and refreshed both before and after its text changes, so the
            ' new ADDED total is painted at once instead of waiting for the message loop.
            cmd_added.Update()
            cmd_added.Refresh()
            cmd_added.Text = Str(ADDED) + " added"
            cmd_added.Update()
            cmd_added.Refresh()

        End If

        ' Runs whether or not the hint pass ran, so progress advances twice for a skipped block
        ' and four times for a full pass.
        cmd_advanceprogress_Click(100, e)

    End Sub
#End Region

End Class
