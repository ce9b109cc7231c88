Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form

    Private Sub Timer3_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' updates the time display
        AdvLabel2.Refresh()
        AdvLabel2.Update()
        ' Str puts a leading space before each non-negative number and does not pad with zeros, so
        ' 5 minutes 7 seconds shows as " 5: 7". Both come from one reading of the clock.
        Dim time As DateTime = System.DateTime.Now
        AdvLabel2.Text = Str(time.Minute) & ":" & Str(time.Second)
    End Sub

    Private Sub Panel1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub AdvButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnu_solveit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_solveit.Click
        ' The solve runs later from Timer4_Tick, not inside this menu click.
        SOLVESELECTION = 2 'make it do a full solve
        Timer4.Enabled = True
    End Sub

    Private Sub mnu_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_save.Click
        cmd_save_Click(100, e)
    End Sub
    Private Sub Timer4_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        'Timer used to re-link this event to the menu options.  On any error here show a message.
        On Error GoTo TimerError
        mnu_hideboxes_Click(100, e)
        ' Turning the timer off here makes each menu command run its solve on one tick only.
        Timer4.Enabled = False 'turn off emergency timer
        ' SOLVESELECTION picks the routine: 1 box-by-box, 2 full solve, 3 template match with
        ' follow-up solves, 5 create code; 10 does nothing.
        If SOLVESELECTION = 1 Then
            cmd_3by3_Click(100, e)
        End If
        If SOLVESELECTION = 2 Then
            cmd_solve_Click(100, e)
            ' ADDED gives how many points the last solve try added.
            cmd_added.Text = Str(ADDED) & " added"
            cmd_added.Update()
            cmd_added.Refresh()
        End If

        If SOLVESELECTION = 3 Then 'do template match alg
            'follow by up solves
            cmd_rotateandslice_Click(100, e) 'call template match routine
            cmd_3by3_Click(100, e)
            cmd_solve_Click(100, e)
            cmd_3by3_Click(100, e)
            cmd_rotateandslice_Click(100, e) 'call template match routine
            cmd_solve_Click(100, e)
            cmd_added.Text = Str(ADDED) & " added"
            cmd_added.Update()
            cmd_added.Refresh()

        End If
        If SOLVESELECTION = 5 Then
            cmd_createcode_Click(100, e)
        End If
        If SOLVESELECTION = 10 Then

        End If
        Exit Sub
TimerError:
        ' The flag is set before the message box is shown.
        SHOWMSGBOX = True
        MsgBox("Error in timer4 routine: " & Err.Description, MsgBoxStyle.Information)
    End Sub

    Private Sub mnu_solve3by3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_solve3by3.Click
        SOLVESELECTION = 1
        Timer4.Enabled = True
    End Sub

    Private Sub mnu_solve2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        CheckBox1.Checked = False
        SOLVESELECTION = 2
        Timer4.Enabled = True
    End Sub

    Private Sub mnu_solvetemplatematch_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        On Error GoTo templateerror
        MsgBox("This method is not fully implemented!", MsgBoxStyle.Information)

        Exit Sub
templateerror:
    End Sub

    Private Sub mnu_open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_open.Click
        mnu_hideboxes_Click(100, e)
        ' Clear the slice count before a new puzzle is loaded.
        SLICEADDED = 0
        cmd_open_Click(100, e)
        dump_Click(100, e)
    End Sub

    Private Sub mnu_hint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_hint.Click
        cmd_hint2_Click(100, e)
    End Sub

End Class
