' Routes clicks from the form's 81 numbered labels, nine number buttons and several menu items
' into other handlers of the same form, so most of the code here forwards work elsewhere. Each
' label click hides that label and calls the box handler with the same number, passing the integer
' 100 as sender. Each number button stores its digit in CHOSENNUMBER, then picks the pencil-mark
' or the normal display handler by the PENCILMARKS flag. Registration is a two-step pair: a menu
' item shows an input overlay, and its OK button hides it, auto-saves, checks the typed code and,
' once VERSION is True, enables a fixed list of menu items. The remaining menu items load
' number-button images from bitmap files, clear the grid in three steps, show help, rate
' difficulty, or start a custom puzzle through a timer.
Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clicking label 1 gives the same result as clicking cell box 1. The label is hidden, then
    ''' box1_click does the real work, so any change to cell behaviour belongs in the box handler
    ''' rather than here.
    ''' </summary>
    Private Sub lbl_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_1.Click
        ' The label is hidden before the call, so if box1_click changes this label's visibility,
        ' that change is the one that stays.
        lbl_1.Visible = False
        ' The integer 100 goes in as sender instead of the label, so box1_click receives a boxed
        ' Integer rather than a control if it inspects sender; the original EventArgs is passed
        ' through unchanged.
        box1_click(100, e)
    End Sub
    Private Sub lbl_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_2.Click
        lbl_2.Visible = False
        box2_click(100, e)
    End Sub
    Private Sub lbl_3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_3.Click
        lbl_3.Visible = False
        box3_click(100, e)
    End Sub
    Private Sub lbl_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_4.Click
        lbl_4.Visible = False
        box4_click(100, e)
    End Sub
    Private Sub lbl_5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_5.Click
        lbl_5.Visible = False
        box5_click(100, e)
    End Sub
    Private Sub lbl_6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_6.Click
        lbl_6.Visible = False
        box6_click(100, e)
    End Sub
    Private Sub lbl_7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_7.Click
        lbl_7.Visible = False
        box7_click(100, e)
    End Sub
    Private Sub lbl_8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_8.Click
        lbl_8.Visible = False
        box8_click(100, e)
    End Sub
    ''' <summary>
    ''' Labels 2 to 9 repeat the label 1 pattern exactly, each hiding itself and calling the box
    ''' handler with its own number.
    ''' </summary>
    Private Sub lbl_9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_9.Click
        lbl_9.Visible = False
        box9_click(100, e)
    End Sub
    ''' <summary>
    ''' From here to the end of the grid the pairing stays one to one: label N always hides itself
    ''' and calls boxN_click with sender 100. A new or renumbered cell needs both the label handler
    ''' and the matching box handler.
    ''' </summary>
    Private Sub lbl_10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_10.Click
        lbl_10.Visible = False
        box10_click(100, e)
    End Sub
    Private Sub lbl_11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_11.Click
        lbl_11.Visible = False
        box11_click(100, e)
    End Sub
    Private Sub lbl_12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_12.Click
        lbl_12.Visible = False
        box12_click(100, e)
    End Sub
    Private Sub lbl_13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_13.Click
        lbl_13.Visible = False
        box13_click(100, e)
    End Sub
    Private Sub lbl_14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_14.Click
        lbl_14.Visible = False
        box14_click(100, e)
    End Sub
    Private Sub lbl_15_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_15.Click
        lbl_15.Visible = False
        box15_click(100, e)
    End Sub
    Private Sub lbl_16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_16.Click
        lbl_16.Visible = False
        box16_click(100, e)
    End Sub
    Private Sub lbl_17_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_17.Click
        lbl_17.Visible = False
        box17_click(100, e)
    End Sub
    Private Sub lbl_18_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_18.Click
        lbl_18.Visible = False
        box18_click(100, e)
    End Sub
    Private Sub lbl_19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_19.Click
        lbl_19.Visible = False
        box19_click(100, e)
    End Sub
    Private Sub lbl_20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_20.Click
        lbl_20.Visible = False
        box20_click(100, e)
    End Sub
    Private Sub lbl_21_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_21.Click
        lbl_21.Visible = False
        box21_click(100, e)
    End Sub
    Private Sub lbl_22_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_22.Click
        lbl_22.Visible = False
        box22_click(100, e)
    End Sub
    Private Sub lbl_23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_23.Click
        lbl_23.Visible = False
        box23_click(100, e)
    End Sub
    Private Sub lbl_24_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_24.Click
        lbl_24.Visible = False
        box24_click(100, e)
    End Sub
    Private Sub lbl_25_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_25.Click
        lbl_25.Visible = False
        box25_click(100, e)
    End Sub
    Private Sub lbl_26_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_26.Click
        lbl_26.Visible = False
        box26_click(100, e)
    End Sub
    Private Sub lbl_27_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_27.Click
        lbl_27.Visible = False
        box27_click(100, e)
    End Sub
    Private Sub lbl_28_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_28.Click
        lbl_28.Visible = False
        box28_click(100, e)
    End Sub
    Private Sub lbl_29_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_29.Click
        lbl_29.Visible = False
        box29_click(100, e)
    End Sub
    Private Sub lbl_30_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_30.Click
        lbl_30.Visible = False
        box30_click(100, e)
    End Sub
    Private Sub lbl_31_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_31.Click
        lbl_31.Visible = False
        box31_click(100, e)
    End Sub
    Private Sub lbl_32_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_32.Click
        lbl_32.Visible = False
        box32_click(100, e)
    End Sub
    Private Sub lbl_33_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_33.Click
        lbl_33.Visible = False
        box33_click(100, e)
    End Sub
    Private Sub lbl_34_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_34.Click
        lbl_34.Visible = False
        box34_click(100, e)
    End Sub
    Private Sub lbl_35_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_35.Click
        lbl_35.Visible = False
        box35_click(100, e)
    End Sub
    Private Sub lbl_36_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_36.Click
        lbl_36.Visible = False
        box36_click(100, e)
    End Sub
    Private Sub lbl_37_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_37.Click
        lbl_37.Visible = False
        box37_click(100, e)
    End Sub
    Private Sub lbl_38_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_38.Click
        lbl_38.Visible = False
        box38_click(100, e)
    End Sub
    Private Sub lbl_39_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_39.Click
        lbl_39.Visible = False
        box39_click(100, e)
    End Sub
    ''' <summary>
    ''' Same hide-then-forward pattern as label 1, here for the fortieth cell.
    ''' </summary>
    Private Sub lbl_40_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_40.Click
        lbl_40.Visible = False
        box40_click(100, e)
    End Sub
    Private Sub lbl_41_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_41.Click
        lbl_41.Visible = False
        box41_click(100, e)
    End Sub
    Private Sub lbl_42_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_42.Click
        lbl_42.Visible = False
        box42_click(100, e)
    End Sub
    Private Sub lbl_43_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_43.Click
        lbl_43.Visible = False
        box43_click(100, e)
    End Sub
    Private Sub lbl_44_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_44.Click
        lbl_44.Visible = False
        box44_click(100, e)
    End Sub
    Private Sub lbl_45_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_45.Click
        lbl_45.Visible = False
        box45_click(100, e)
    End Sub
    Private Sub lbl_46_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_46.Click
        lbl_46.Visible = False
        box46_click(100, e)
    End Sub
    Private Sub lbl_47_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_47.Click
        lbl_47.Visible = False
        box47_click(100, e)
    End Sub
    Private Sub lbl_48_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_48.Click
        lbl_48.Visible = False
        box48_click(100, e)
    End Sub
    Private Sub lbl_49_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_49.Click
        lbl_49.Visible = False
        box49_click(100, e)
    End Sub
    Private Sub lbl_50_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_50.Click
        lbl_50.Visible = False
        box50_click(100, e)
    End Sub
    Private Sub lbl_51_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_51.Click
        lbl_51.Visible = False
        box51_click(100, e)
    End Sub
    Private Sub lbl_52_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_52.Click
        lbl_52.Visible = False
        box52_click(100, e)
    End Sub
    Private Sub lbl_53_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_53.Click
        lbl_53.Visible = False
        box53_click(100, e)
    End Sub
    Private Sub lbl_54_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_54.Click
        lbl_54.Visible = False
        box54_click(100, e)
    End Sub
    Private Sub lbl_55_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_55.Click
        lbl_55.Visible = False
        box55_click(100, e)
    End Sub
    Private Sub lbl_56_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_56.Click
        lbl_56.Visible = False
        box56_click(100, e)
    End Sub
    Private Sub lbl_57_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_57.Click
        lbl_57.Visible = False
        box57_click(100, e)
    End Sub
    Private Sub lbl_58_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_58.Click
        lbl_58.Visible = False
        box58_click(100, e)
    End Sub
    Private Sub lbl_59_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_59.Click
        lbl_59.Visible = False
        box59_click(100, e)
    End Sub
    Private Sub lbl_60_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_60.Click
        lbl_60.Visible = False
        box60_click(100, e)
    End Sub
    Private Sub lbl_61_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_61.Click
        lbl_61.Visible = False
        box61_click(100, e)
    End Sub
    Private Sub lbl_62_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_62.Click
        lbl_62.Visible = False
        box62_click(100, e)
    End Sub
    Private Sub lbl_63_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_63.Click
        lbl_63.Visible = False
        box63_click(100, e)
    End Sub
    Private Sub lbl_64_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_64.Click
        lbl_64.Visible = False
        box64_click(100, e)
    End Sub
    Private Sub lbl_65_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_65.Click
        lbl_65.Visible = False
        box65_click(100, e)
    End Sub
    Private Sub lbl_66_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_66.Click
        lbl_66.Visible = False
        box66_click(100, e)
    End Sub
    Private Sub lbl_67_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_67.Click
        lbl_67.Visible = False
        box67_click(100, e)
    End Sub
    Private Sub lbl_68_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_68.Click
        lbl_68.Visible = False
        box68_click(100, e)
    End Sub
    Private Sub lbl_69_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_69.Click
        lbl_69.Visible = False
        box69_click(100, e)
    End Sub
    Private Sub lbl_70_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_70.Click
        lbl_70.Visible = False
        box70_click(100, e)
    End Sub
    Private Sub lbl_71_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_71.Click
        lbl_71.Visible = False
        box71_click(100, e)
    End Sub
    Private Sub lbl_72_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_72.Click
        lbl_72.Visible = False
        box72_click(100, e)
    End Sub
    Private Sub lbl_73_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_73.Click
        lbl_73.Visible = False
        box73_click(100, e)
    End Sub
    Private Sub lbl_74_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_74.Click
        lbl_74.Visible = False
        box74_click(100, e)
    End Sub
    Private Sub lbl_75_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_75.Click
        lbl_75.Visible = False
        box75_click(100, e)
    End Sub
    Private Sub lbl_76_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_76.Click
        lbl_76.Visible = False
        box76_click(100, e)
    End Sub
    Private Sub lbl_77_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_77.Click
        lbl_77.Visible = False
        box77_click(100, e)
    End Sub
    Private Sub lbl_78_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_78.Click
        lbl_78.Visible = False
        box78_click(100, e)
    End Sub
    Private Sub lbl_79_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_79.Click
        lbl_79.Visible = False
        box79_click(100, e)
    End Sub
    Private Sub lbl_80_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_80.Click
        lbl_80.Visible = False
        box80_click(100, e)
    End Sub
    ''' <summary>
    ''' The last of the 81 label handlers, one for each cell of the 9 by 9 grid, all built the same
    ''' way.
    ''' </summary>
    Private Sub lbl_81_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl_81.Click
        lbl_81.Visible = False
        box81_click(100, e)
    End Sub

    ''' <summary>
    ''' Shows the registration overlay: the backing label, the code text box and the OK button are
    ''' moved to fixed spots and made visible. The overlay stays until cmd_registerOK_Click hides it
    ''' again.
    ''' </summary>
    Private Sub mnu_register_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_register.Click
        ' Coordinates are in pixels relative to the form's client area. The backing label goes to
        ' the top-left corner at 0,0, while the text box and button sit further in, over it.
        cmd_registerok.Left = 110
        cmd_registerok.Top = 190
        txt_register.Left = 50
        txt_register.Top = 80
        lbl_registerback.Left = 0
        lbl_registerback.Top = 0
        lbl_registerback.Visible = True
        txt_register.Visible = True
        cmd_registerok.Visible = True
        lbl_registerback.Visible = True 'enable graphical lock
        txt_register.Visible = True
    End Sub
    ''' <summary>
    ''' Closes the registration overlay and checks the typed code. It also auto-saves first, then
    ''' unlocks the paid menu items when VERSION is True.
    ''' </summary>
    Private Sub cmd_registerOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_registerok.Click
        ' Hiding the controls does not clear txt_register.Text, so the comparison further down
        ' still reads what the user typed.
        cmd_registerok.Visible = False
        lbl_registerback.Visible = False
        txt_register.Visible = False
        ' The save runs before the code check, so it happens whether the code is accepted or
        ' rejected.
        mnu_save2_Click(100, e) 'auto save

        ' Only an exact match of the whole text sets VERSION. A wrong entry does not set VERSION
        ' to False; it just leaves it as it was.
        If txt_register.Text = "27142010614932866132" Then
            VERSION = True
        Else
            ' Style 64 is the value of MsgBoxStyle.Information, so this shows the information icon
            ' with an OK button.
            MsgBox("Please enter a valid code", 64)
        End If

        ' Because this handler only ever sets VERSION to True, a session that was already
        ' registered still gets these menus enabled after a later wrong entry. Enabling an item
        ' that is already enabled changes nothing, so repeating this is harmless.
        If VERSION = True Then
            mnu_save.Enabled = True
            mnu_open.Enabled = True
            mnu_hint.Enabled = True
            mnu_quad.Enabled = True
            mnu_showallboxes.Enabled = True
            mnu_solveit.Enabled = True
            mnu_solve3by3.Enabled = True
            mnu_minisliceanddice.Enabled = True
            mnu_doubletpairs.Enabled = True
            mnu_rotateandslice.Enabled = True
            mnu_solveeasy.Enabled = True
            mnu_solveintermediate.Enabled = True
            mnu_jackpot.Enabled = True
            mnu_triplet.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Number button 1 records the digit and hands off to one of two display handlers. Buttons 2 to
    ''' 9 below work the same way with their own digit.
    ''' </summary>
    Private Sub num_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles num_1.Click
        ' CHOSENNUMBER is set before either display handler is called, so the digit is already in
        ' place when that handler runs.
        CHOSENNUMBER = 1
        ' When PENCILMARKS is True, cmd_displaynumber2_Click runs; otherwise
        ' cmd_displaynumber_Click runs. Exactly one of the two runs for each click, and both get
        ' the integer 100 as sender.
        If PENCILMARKS = True Then
            cmd_displaynumber2_Click(100, e)
        Else
            cmd_displaynumber_Click(100, e) 'Jan 10, 2009
        End If
    End Sub
    Private Sub num_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles num_2.Click
        CHOSENNUMBER = 2
        If PENCILMARKS = True Then
            cmd_displaynumber2_Click(100, e)
        Else
            cmd_displaynumber_Click(100, e)
        End If
    End Sub
    Private Sub num_3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles num_3.Click
        CHOSENNUMBER = 3
        If PENCILMARKS = True Then
            cmd_displaynumber2_Click(100, e)
        Else
            cmd_displaynumber_Click(100, e)
        End If

    End Sub
    Private Sub num_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles num_4.Click
        CHOSENNUMBER = 4
        If PENCILMARKS = True Then
            cmd_displaynumber2_Click(100, e)
        Else
            cmd_displaynumber_Click(100, e)
        End If
    End Sub
    Private Sub num_5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles num_5.Click
        CHOSENNUMBER = 5
        If PENCILMARKS = True Then
            cmd_displaynumber2_Click(100, e)
        Else
            cmd_displaynumber_Click(100, e)
        End If
    End Sub
    Private Sub num_6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles num_6.Click
        CHOSENNUMBER = 6
        If PENCILMARKS = True Then
            cmd_displaynumber2_Click(100, e)
        Else
            cmd_displaynumber_Click(100, e)
        End If
    End Sub
    Private Sub num_7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles num_7.Click
        CHOSENNUMBER = 7
        If PENCILMARKS = True Then
            cmd_displaynumber2_Click(100, e)
        Else
            cmd_displaynumber_Click(100, e)
        End If
    End Sub
    Private Sub num_8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles num_8.Click
        CHOSENNUMBER = 8
        If PENCILMARKS = True Then
            cmd_displaynumber2_Click(100, e)
        Else
            cmd_displaynumber_Click(100, e)
        End If
    End Sub
    ''' <summary>
    ''' Last of the nine number buttons; CHOSENNUMBER only ever receives the values 1 to 9 from
    ''' these handlers.
    ''' </summary>
    Private Sub num_9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles num_9.Click
        CHOSENNUMBER = 9
        If PENCILMARKS = True Then
            cmd_displaynumber2_Click(100, e)
        Else
            cmd_displaynumber_Click(100, e)
        End If
    End Sub
    ''' <summary>
    ''' Loads 18 bitmap files into b1 to b9 and b21 to b29, puts the first nine on the number
    ''' buttons, then prompts the user to open a puzzle file. It is one of the menu items enabled by
    ''' registration.
    ''' </summary>
    Private Sub mnu_jackpot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_jackpot.Click
        ' The paths begin with a backslash and have no drive letter, so they resolve against the
        ' root of the current drive.
        FILE_NAMEload1 = "\Program Files\Sudoku Solver\cherry1.bmp"
        FILE_NAMEload2 = "\Program Files\Sudoku Solver\dollar2.bmp"
        FILE_NAMEload3 = "\Program Files\Sudoku Solver\seven3.bmp"
        FILE_NAMEload4 = "\Program Files\Sudoku Solver\bar4.bmp"
        FILE_NAMEload5 = "\Program Files\Sudoku Solver\bar5.bmp"
        FILE_NAMEload6 = "\Program Files\Sudoku Solver\coin6.bmp"
        FILE_NAMEload7 = "\Program Files\Sudoku Solver\wheel7.bmp"
        FILE_NAMEload8 = "\Program Files\Sudoku Solver\dollar8.bmp"
        FILE_NAMEload9 = "\Program Files\Sudoku Solver\cherry9.bmp"
        ' File names 21 to 29 match 1 to 9 one for one, so as set here both groups load the same
        ' nine images.
        FILE_NAMEload21 = "\Program Files\Sudoku Solver\cherry1.bmp" 'default is the same setup as the first sudoku
        FILE_NAMEload22 = "\Program Files\Sudoku Solver\dollar2.bmp"
        FILE_NAMEload23 = "\Program Files\Sudoku Solver\seven3.bmp"
        FILE_NAMEload24 = "\Program Files\Sudoku Solver\bar4.bmp"
        FILE_NAMEload25 = "\Program Files\Sudoku Solver\bar5.bmp"
        FILE_NAMEload26 = "\Program Files\Sudoku Solver\coin6.bmp"
        FILE_NAMEload27 = "\Program Files\Sudoku Solver\wheel7.bmp"
        FILE_NAMEload28 = "\Program Files\Sudoku Solver\dollar8.bmp"
        FILE_NAMEload29 = "\Program Files\Sudoku Solver\cherry9.bmp"
        Dim gr As System.Drawing.Graphics
        ' Each load is checked on its own. A failure shows a message box and the handler carries
        ' on, leaving that field Nothing, so up to 18 messages can appear in a row.
        b1 = CreateBitmapFromFile2(gr, FILE_NAMEload1)
        If b1 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        b2 = CreateBitmapFromFile2(gr, FILE_NAMEload2)
        If b2 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        b3 = CreateBitmapFromFile2(gr, FILE_NAMEload3)
        If b3 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        b4 = CreateBitmapFromFile2(gr, FILE_NAMEload4)
        If b4 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        b5 = CreateBitmapFromFile2(gr, FILE_NAMEload5)
        If b5 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        b6 = CreateBitmapFromFile2(gr, FILE_NAMEload6)
        If b6 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        b7 = CreateBitmapFromFile2(gr, FILE_NAMEload7)
        If b7 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        b8 = CreateBitmapFromFile2(gr, FILE_NAMEload8)
        If b8 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        b9 = CreateBitmapFromFile2(gr, FILE_NAMEload9)
        If b9 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If

        ' The b21 to b29 bitmaps are kept in their fields only; this handler does not put them on
        ' any control.
        b21 = CreateBitmapFromFile2(gr, FILE_NAMEload21)
        If b21 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        b22 = CreateBitmapFromFile2(gr, FILE_NAMEload22)
        If b22 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        b23 = CreateBitmapFromFile2(gr, FILE_NAMEload23)
        If b23 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        b24 = CreateBitmapFromFile2(gr, FILE_NAMEload24)
        If b24 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        b25 = CreateBitmapFromFile2(gr, FILE_NAMEload25)
        If b25 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        b26 = CreateBitmapFromFile2(gr, FILE_NAMEload26)
        If b26 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        b27 = CreateBitmapFromFile2(gr, FILE_NAMEload27)
        If b27 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        b28 = CreateBitmapFromFile2(gr, FILE_NAMEload28)
        If b28 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If
        b29 = CreateBitmapFromFile2(gr, FILE_NAMEload29)
        If b29 Is Nothing Then
            MessageBox.Show("Cannot load file.")
        End If

        ' Only b1 to b9 go onto the buttons, in order, so button N shows image N. If a load
        ' failed, Nothing is assigned and that button shows no image.
        num_1.Image = b1
        num_2.Image = b2
        num_3.Image = b3
        num_4.Image = b4
        num_5.Image = b5
        num_6.Image = b6
        num_7.Image = b7
        num_8.Image = b8
        num_9.Image = b9

        ' This prompt appears every time, including after any load failures above.
        MsgBox("Open Sudoku File to start", MsgBoxStyle.Information)
    End Sub

    Private Sub box1_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles box1.ParentChanged

    End Sub
    ''' <summary>
    ''' Clears the grid in three steps: hide boxes, clear, then dump. Each step runs to completion
    ''' before the next starts, so a later step sees what the earlier one left.
    ''' </summary>
    Private Sub mnu_cleargrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_cleargrid.Click
        ' This call passes 10 as sender, while the other two pass 100, so each handler may receive
        ' a different integer.
        mnu_hideboxes_Click(10, e)
        cmd_clear_Click(100, e)
        dump_Click(100, e)
    End Sub

    ''' <summary>
    ''' Shows a fixed information message. Nothing else in the form changes.
    ''' </summary>
    Private Sub mnu_help_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_help.Click
        MsgBox("Version 3.2. For help and updates, visit www.puzzlesupport.example", MsgBoxStyle.Information)

    End Sub

    ''' <summary>
    ''' The menu item only forwards to cmd_rate_Click, so the rating itself lives in that button
    ''' handler.
    ''' </summary>
    Private Sub mnu_ratedifficulty_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_ratedifficulty.Click
        cmd_rate_Click(100, e)
    End Sub

    ''' <summary>
    ''' Starts custom puzzle creation without doing it inline. The handler sets SOLVESELECTION and
    ''' enables Timer4, then returns at once.
    ''' </summary>
    Private Sub mnu_createnew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_createnew.Click
        'create a custom sudoku and solve
        SOLVESELECTION = 5
        ' SOLVESELECTION is set to 5 before the timer is enabled, so the value is already in place
        ' by the first Tick. The actual work happens in Timer4's Tick handler after this one
        ' returns.
        Timer4.Enabled = True
    End Sub

    ''' <summary>
    ''' This menu item only forwards to cmd_rotateandslice_Click. It is one of the items enabled on
    ''' registration, so both entry points run the same code.
    ''' </summary>
    Private Sub mnu_rotateandslice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu_rotateandslice.Click
        'rotate and slice
        cmd_rotateandslice_Click(100, e)
    End Sub

End Class
