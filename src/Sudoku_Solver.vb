' Drives parts of a Sudoku grid form through shared form-level fields rather than parameters. One
' handler runs the dice step four times, with ROTATION set to 0 through 3, then calls the dump,
' repaint and box9 handlers and shows how many entries SLICEADDED counted. Another handler finds a
' three-cell run in TEXTBOXARRAY2 from MISSINGROW and MISSINGBOX. If exactly two of those cells
' hold numbers, it writes CONSIDEREDNUMBER into the third. A repaint handler redraws all 81 cell
' controls unless DUMPSWITCH is nonzero, and it always clears that switch afterwards.
Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one full rotate-and-slice pass. SLICEADDED counts up across the four dice calls and the
    ''' dump, and the total is reported on cmd_added at the end. Each call passes the Integer 100 as
    ''' sender in place of a control, so callees receive it rather than a button.
    ''' </summary>
    Private Sub cmd_rotateandslice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' SLICEADDED is zeroed first so that the figure shown at the end covers only this pass and
        ' not earlier clicks.
        SLICEADDED = 0
        ROTATION = 0
        ' The four dice calls differ only in the ROTATION value set before each one, 0, 1, 2 and 3
        ' in that order.
        cmd_dice_Click(100, e)
        ROTATION = 1
        cmd_dice_Click(100, e)
        ROTATION = 2
        cmd_dice_Click(100, e)
        ROTATION = 3
        cmd_dice_Click(100, e)
        ' ROTATION is left at 4 after the last dice pass, and the dump, update and box9 calls
        ' below see that value.
        ROTATION = 4
        cmd_dump2_Click(100, e)
        ' The repaint only happens if DUMPSWITCH is 0 at this moment, and cmd_update_Click clears
        ' the switch either way.
        cmd_update_Click(100, e)
        box9_click(100, e)
        ' Str puts a leading space before a non-negative number, so a count of 3 shows as " 3
        ' added".
        cmd_added.Text = Str(SLICEADDED) + " added"
        ' Calling Update and then Refresh paints the label at once, while this handler is still
        ' running, rather than after it returns to the message loop.
        cmd_added.Update()
        cmd_added.Refresh()
    End Sub



    ''' <summary>
    ''' Fills the one blank cell of a three-cell run when the other two are already filled, using
    ''' CONSIDEREDNUMBER as the value.
    ''' </summary>
    Private Sub cmd_checkspare2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'used to check on the last available number 
        Dim FIRSTANSWER As Integer
        Dim ANSWER As Integer
        ' ONLYONEREMAINING is reset here and not set again in this method.
        ONLYONEREMAINING = 0

        ' The 27 branches below encode FIRSTANSWER = (MISSINGROW - 1) * 9 + (MISSINGBOX - 1) * 3 +
        ' 1. This is the 1-based row-major index of the first cell in the chosen third of a 9-cell
        ' row. For example, row 5 with box 2 gives 36 + 3 + 1 = 40. A pair outside rows 1 to 9 or
        ' boxes 1 to 3 matches no branch, and FIRSTANSWER keeps its default of 0.
        If MISSINGROW = 1 And MISSINGBOX = 1 Then
            FIRSTANSWER = 1
        End If
        If MISSINGROW = 2 And MISSINGBOX = 1 Then
            FIRSTANSWER = 10
        End If
        If MISSINGROW = 3 And MISSINGBOX = 1 Then
            FIRSTANSWER = 19
        End If
        If MISSINGROW = 1 And MISSINGBOX = 2 Then
            FIRSTANSWER = 4
        End If
        If MISSINGROW = 2 And MISSINGBOX = 2 Then
            FIRSTANSWER = 13
        End If
        If MISSINGROW = 3 And MISSINGBOX = 2 Then
            FIRSTANSWER = 22
        End If
        If MISSINGROW = 1 And MISSINGBOX = 3 Then
            FIRSTANSWER = 7
        End If
        If MISSINGROW = 2 And MISSINGBOX = 3 Then
            FIRSTANSWER = 16
        End If
        If MISSINGROW = 3 And MISSINGBOX = 3 Then
            FIRSTANSWER = 25
        End If
        If MISSINGROW = 4 And MISSINGBOX = 1 Then
            FIRSTANSWER = 28
        End If
        If MISSINGROW = 5 And MISSINGBOX = 1 Then
            FIRSTANSWER = 37
        End If
        If MISSINGROW = 6 And MISSINGBOX = 1 Then
            FIRSTANSWER = 46
        End If
        If MISSINGROW = 4 And MISSINGBOX = 2 Then
            FIRSTANSWER = 31
        End If
        If MISSINGROW = 5 And MISSINGBOX = 2 Then
            FIRSTANSWER = 40
        End If
        If MISSINGROW = 6 And MISSINGBOX = 2 Then
            FIRSTANSWER = 49
        End If
        If MISSINGROW = 4 And MISSINGBOX = 3 Then
            FIRSTANSWER = 34
        End If
        If MISSINGROW = 5 And MISSINGBOX = 3 Then
            FIRSTANSWER = 43
        End If
        If MISSINGROW = 6 And MISSINGBOX = 3 Then
            FIRSTANSWER = 52
        End If
        If MISSINGROW = 7 And MISSINGBOX = 1 Then
            FIRSTANSWER = 55
        End If
        If MISSINGROW = 8 And MISSINGBOX = 1 Then
            FIRSTANSWER = 64
        End If
        If MISSINGROW = 9 And MISSINGBOX = 1 Then
            FIRSTANSWER = 73
        End If
        If MISSINGROW = 7 And MISSINGBOX = 2 Then
            FIRSTANSWER = 58
        End If
        If MISSINGROW = 8 And MISSINGBOX = 2 Then
            FIRSTANSWER = 67
        End If
        If MISSINGROW = 9 And MISSINGBOX = 2 Then
            FIRSTANSWER = 76
        End If
        If MISSINGROW = 7 And MISSINGBOX = 3 Then
            FIRSTANSWER = 61
        End If
        If MISSINGROW = 8 And MISSINGBOX = 3 Then
            FIRSTANSWER = 70
        End If
        If MISSINGROW = 9 And MISSINGBOX = 3 Then
            FIRSTANSWER = 79
        End If


        ' Counts how many of the three cells at FIRSTANSWER, FIRSTANSWER + 1 and FIRSTANSWER + 2
        ' hold a nonzero value.
        Dim ILIKECANDIDATES As Integer
        ILIKECANDIDATES = 0



        ' Val returns 0 for blank or non-numeric text, so an empty cell and a cell holding "0" are
        ' both treated as unfilled.
        If Val(TEXTBOXARRAY2(FIRSTANSWER)) = 0 Then
        Else
            ILIKECANDIDATES = ILIKECANDIDATES + 1
        End If


        If Val(TEXTBOXARRAY2(FIRSTANSWER + 1)) = 0 Then
        Else
            ILIKECANDIDATES = ILIKECANDIDATES + 1
        End If

        If Val(TEXTBOXARRAY2(FIRSTANSWER + 2)) = 0 Then
        Else
            ILIKECANDIDATES = ILIKECANDIDATES + 1
        End If

        ' The method only acts with exactly two filled cells. With three filled, or with fewer
        ' than two, TEXTBOXARRAY2 is left unchanged.
        If ILIKECANDIDATES <> 2 Then Exit Sub


        Dim ICOUNTTHIS As Integer
        ' With exactly two nonzero cells, this loop finds and writes exactly one cell. Str adds a
        ' leading space, which Val reads back as the same number on later checks.
        For ICOUNTTHIS = 0 To 2
            If Val(TEXTBOXARRAY2(FIRSTANSWER + ICOUNTTHIS)) = 0 Then
                TEXTBOXARRAY2(FIRSTANSWER + ICOUNTTHIS) = Str(CONSIDEREDNUMBER)
            End If
        Next ICOUNTTHIS

    End Sub

    ''' <summary>
    ''' Only shows an information message box; no form state is read or changed.
    ''' </summary>
    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("This method is not yet implemented!", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Forces an immediate redraw of the 81 cell controls, box1 to box81, unless a caller has set
    ''' DUMPSWITCH to a nonzero value.
    ''' </summary>
    Private Sub cmd_update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' A nonzero DUMPSWITCH skips the repaint for this call only, because the reset after the
        ' If clears it.
        If DUMPSWITCH = 0 Then
            ' Invalidate marks the whole control for repainting, Update paints the pending region
            ' synchronously, and Refresh invalidates and repaints again including child controls.
            ' The same four-call sequence repeats for every box in numeric order.
            box1.Invalidate()
            box1.Update()
            box1.Update()
            box1.Refresh()

            box2.Invalidate()
            box2.Update()
            box2.Update()
            box2.Refresh()

            box3.Invalidate()
            box3.Update()
            box3.Update()
            box3.Refresh()

            box4.Invalidate()
            box4.Update()
            box4.Update()
            box4.Refresh()

            box5.Invalidate()
            box5.Update()
            box5.Update()
            box5.Refresh()

            box6.Invalidate()
            box6.Update()
            box6.Update()
            box6.Refresh()

            box7.Invalidate()
            box7.Update()
            box7.Update()
            box7.Refresh()

            box8.Invalidate()
            box8.Update()
            box8.Update()
            box8.Refresh()

            box9.Invalidate()
            box9.Update()
            box9.Update()
            box9.Refresh()

            box10.Invalidate()
            box10.Update()
            box10.Update()
            box10.Refresh()

            box11.Invalidate()
            box11.Update()
            box11.Update()
            box11.Refresh()

            box12.Invalidate()
            box12.Update()
            box12.Update()
            box12.Refresh()

            box13.Invalidate()
            box13.Update()
            box13.Update()
            box13.Refresh()

            box14.Invalidate()
            box14.Update()
            box14.Update()
            box14.Refresh()

            box15.Invalidate()
            box15.Update()
            box15.Update()
            box15.Refresh()

            box16.Invalidate()
            box16.Update()
            box16.Update()
            box16.Refresh()

            box17.Invalidate()
            box17.Update()
            box17.Update()
            box17.Refresh()

            box18.Invalidate()
            box18.Update()
            box18.Update()
            box18.Refresh()

            box19.Invalidate()
            box19.Update()
            box19.Update()
            box19.Refresh()

            box20.Invalidate()
            box20.Update()
            box20.Update()
            box20.Refresh()

            box21.Invalidate()
            box21.Update()
            box21.Update()
            box21.Refresh()

            box22.Invalidate()
            box22.Update()
            box22.Update()
            box22.Refresh()

            box23.Invalidate()
            box23.Update()
            box23.Update()
            box23.Refresh()

            box24.Invalidate()
            box24.Update()
            box24.Update()
            box24.Refresh()

            box25.Invalidate()
            box25.Update()
            box25.Update()
            box25.Refresh()

            box26.Invalidate()
            box26.Update()
            box26.Update()
            box26.Refresh()

            box27.Invalidate()
            box27.Update()
            box27.Update()
            box27.Refresh()

            box28.Invalidate()
            box28.Update()
            box28.Update()
            box28.Refresh()

            box29.Invalidate()
            box29.Update()
            box29.Update()
            box29.Refresh()

            box30.Invalidate()
            box30.Update()
            box30.Update()
            box30.Refresh()

            box31.Invalidate()
            box31.Update()
            box31.Update()
            box31.Refresh()

            box32.Invalidate()
            box32.Update()
            box32.Update()
            box32.Refresh()

            box33.Invalidate()
            box33.Update()
            box33.Update()
            box33.Refresh()

            box34.Invalidate()
            box34.Update()
            box34.Update()
            box34.Refresh()

            box35.Invalidate()
            box35.Update()
            box35.Update()
            box35.Refresh()

            box36.Invalidate()
            box36.Update()
            box36.Update()
            box36.Refresh()

            box37.Invalidate()
            box37.Update()
            box37.Update()
            box37.Refresh()

            box38.Invalidate()
            box38.Update()
            box38.Update()
            box38.Refresh()

            box39.Invalidate()
            box39.Update()
            box39.Update()
            box39.Refresh()

            box40.Invalidate()
            box40.Update()
            box40.Update()
            box40.Refresh()

            box41.Invalidate()
            box41.Update()
            box41.Update()
            box41.Refresh()

            box42.Invalidate()
            box42.Update()
            box42.Update()
            box42.Refresh()

            box43.Invalidate()
            box43.Update()
            box43.Update()
            box43.Refresh()

            box44.Invalidate()
            box44.Update()
            box44.Update()
            box44.Refresh()

            box45.Invalidate()
            box45.Update()
            box45.Update()
            box45.Refresh()

            box46.Invalidate()
            box46.Update()
            box46.Update()
            box46.Refresh()

            box47.Invalidate()
            box47.Update()
            box47.Update()
            box47.Refresh()

            box48.Invalidate()
            box48.Update()
            box48.Update()
            box48.Refresh()

            box49.Invalidate()
            box49.Update()
            box49.Update()
            box49.Refresh()

            box50.Invalidate()
            box50.Update()
            box50.Update()
            box50.Refresh()

            box51.Invalidate()
            box51.Update()
            box51.Update()
            box51.Refresh()

            box52.Invalidate()
            box52.Update()
            box52.Update()
            box52.Refresh()

            box53.Invalidate()
            box53.Update()
            box53.Update()
            box53.Refresh()

            box54.Invalidate()
            box54.Update()
            box54.Update()
            box54.Refresh()

            box55.Invalidate()
            box55.Update()
            box55.Update()
            box55.Refresh()

            box56.Invalidate()
            box56.Update()
            box56.Update()
            box56.Refresh()

            box57.Invalidate()
            box57.Update()
            box57.Update()
            box57.Refresh()

            box58.Invalidate()
            box58.Update()
            box58.Update()
            box58.Refresh()

            box59.Invalidate()
            box59.Update()
            box59.Update()
            box59.Refresh()

            box60.Invalidate()
            box60.Update()
            box60.Update()
            box60.Refresh()

            box61.Invalidate()
            box61.Update()
            box61.Update()
            box61.Refresh()

            box62.Invalidate()
            box62.Update()
            box62.Update()
            box62.Refresh()

            box63.Invalidate()
            box63.Update()
            box63.Update()
            box63.Refresh()

            box64.Invalidate()
            box64.Update()
            box64.Update()
            box64.Refresh()

            box65.Invalidate()
            box65.Update()
            box65.Update()
            box65.Refresh()

            box66.Invalidate()
            box66.Update()
            box66.Update()
            box66.Refresh()

            box67.Invalidate()
            box67.Update()
            box67.Update()
            box67.Refresh()

            box68.Invalidate()
            box68.Update()
            box68.Update()
            box68.Refresh()

            box69.Invalidate()
            box69.Update()
            box69.Update()
            box69.Refresh()

            box70.Invalidate()
            box70.Update()
            box70.Update()
            box70.Refresh()

            box71.Invalidate()
            box71.Update()
            box71.Update()
            box71.Refresh()

            box72.Invalidate()
            box72.Update()
            box72.Update()
            box72.Refresh()

            box73.Invalidate()
            box73.Update()
            box73.Update()
            box73.Refresh()

            box74.Invalidate()
            box74.Update()
            box74.Update()
            box74.Refresh()

            box75.Invalidate()
            box75.Update()
            box75.Update()
            box75.Refresh()

            box76.Invalidate()
            box76.Update()
            box76.Update()
            box76.Refresh()

            box77.Invalidate()
            box77.Update()
            box77.Update()
            box77.Refresh()

            box78.Invalidate()
            box78.Update()
            box78.Update()
            box78.Refresh()

            box79.Invalidate()
            box79.Update()
            box79.Update()
            box79.Refresh()

            box80.Invalidate()
            box80.Update()
            box80.Update()
            box80.Refresh()

            box81.Invalidate()
            box81.Update()
            box81.Update()
            box81.Refresh()
        End If
        ' The switch is cleared whether or not the repaint ran, so the next call redraws unless it
        ' is set again.
        DUMPSWITCH = 0
    End Sub

    ''' <summary>
    ''' Handles the ParentChanged event of box9 and does nothing when it fires.
    ''' </summary>
    Private Sub box9_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles box9.ParentChanged

    End Sub
End Class
