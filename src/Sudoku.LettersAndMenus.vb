' Adds menu and event handlers to the Sudoku form that switch display modes and start solving. The
' letter-mode handler stops Timer2, runs the open-file handler, stores twenty bitmap paths in the
' form's public fields, and loads each one into a matching b field. The two solve handlers set
' CheckBox1 and SOLVESELECTION, then enable Timer4, so the solving work runs later on its ticks.
' PENCILMARKS and the menu check mark are toggled together, and the cell labels are cleared only
' when the mode is switched on.
Partial Class Sudoku
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Path fields are declared As Object but hold strings. They stay Nothing until
    ''' mnu_lettersudoku_Click assigns them, and any code reading them must allow for that.
    ''' </summary>
    Public FILE_NAMEload1 As Object
    Public FILE_NAMEload2 As Object
    Public FILE_NAMEload3 As Object
    Public FILE_NAMEload4 As Object
    Public FILE_NAMEload5 As Object
    Public FILE_NAMEload6 As Object
    Public FILE_NAMEload7 As Object
    Public FILE_NAMEload8 As Object
    Public FILE_NAMEload9 As Object
    ''' <summary>
    ''' Holds the path of the image loaded into b10.
    ''' </summary>
    Public FILE_NAMEloadblank As Object
    ''' <summary>
    ''' Holds the path of the image loaded into b11.
    ''' </summary>
    Public FILE_NAMEselected As Object
    ''' <summary>
    ''' FILE_NAMEload21 to FILE_NAMEload29 form a second set of nine paths, loaded into b21 to b29.
    ''' </summary>
    Public FILE_NAMEload21 As Object
    Public FILE_NAMEload22 As Object
    Public FILE_NAMEload23 As Object
    Public FILE_NAMEload24 As Object
    Public FILE_NAMEload25 As Object
    Public FILE_NAMEload26 As Object
    Public FILE_NAMEload27 As Object
    Public FILE_NAMEload28 As Object
    Public FILE_NAMEload29 As Object

#End Region

    ''' <summary>
    ''' Returns at once, so a change of box81's parent triggers no work.
    ''' </summary>
    Private Sub box81_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles box81.ParentChanged
        Exit Sub
    End Sub

    ''' <summary>
    ''' Returns at once, so a change of cmd_delete1's parent triggers no work.
    ''' </summary>
    Private Sub cmd_delete1_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd_delete1.ParentChanged
        Exit Sub
    End Sub


    ''' <summary>
    ''' Runs in a fixed order: stop Timer2, prompt, open a file, then build the paths and load the
    ''' bitmaps. The file is opened before any image is loaded.
    ''' </summary>
    Private Sub mnu_lettersudoku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_lettersudoku.Click
        Timer2.Enabled = False
        MsgBox("Open a Sudoku file to start", MsgBoxStyle.Information)
        ' The Integer 100 is passed as sender in place of a control. The call runs to completion
        ' before the next line, so the file is opened before any bitmap is loaded.
        mnu_open2_Click(100, e)
        ' Each path starts with a backslash and has no drive letter. Windows therefore resolves it
        ' against the root of the current drive, not the program's folder. Slot 1 points to
        ' ImageA.bmp, while slots 2 to 9 use numbered file names.
        FILE_NAMEload1 = "\Program Files\Sudoku Solver\ImageA.bmp"
        FILE_NAMEload2 = "\Program Files\Sudoku Solver\Image2.bmp"
        FILE_NAMEload3 = "\Program Files\Sudoku Solver\Image3.bmp"
        FILE_NAMEload4 = "\Program Files\Sudoku Solver\Image4.bmp"
        FILE_NAMEload5 = "\Program Files\Sudoku Solver\Image5.bmp"
        FILE_NAMEload6 = "\Program Files\Sudoku Solver\Image6.bmp"
        FILE_NAMEload7 = "\Program Files\Sudoku Solver\Image7.bmp"
        FILE_NAMEload8 = "\Program Files\Sudoku Solver\Image8.bmp"
        FILE_NAMEload9 = "\Program Files\Sudoku Solver\Image9.bmp"

        ' Slot 21 points to ImageA_2.bmp, while slots 22 to 29 use numbered file names.
        FILE_NAMEload21 = "\Program Files\Sudoku Solver\ImageA_2.bmp"
        FILE_NAMEload22 = "\Program Files\Sudoku Solver\Image22.bmp"
        FILE_NAMEload23 = "\Program Files\Sudoku Solver\Image23.bmp"
        FILE_NAMEload24 = "\Program Files\Sudoku Solver\Image24.bmp"
        FILE_NAMEload25 = "\Program Files\Sudoku Solver\Image25.bmp"
        FILE_NAMEload26 = "\Program Files\Sudoku Solver\Image26.bmp"
        FILE_NAMEload27 = "\Program Files\Sudoku Solver\Image27.bmp"
        FILE_NAMEload28 = "\Program Files\Sudoku Solver\Image28.bmp"
        FILE_NAMEload29 = "\Program Files\Sudoku Solver\Image29.bmp"

        FILE_NAMEloadblank = "\Program Files\Sudoku Solver\Imageblank.bmp"

        FILE_NAMEselected = "\Program Files\Sudoku Solver\selected.bmp"
        ' g is declared but never assigned here, so it is passed to each loader call as Nothing.
        Dim g As Graphics
        ' A failed load does not stop the method. The message appears, the field keeps the
        ' returned Nothing, and loading moves on. With all twenty files missing, twenty separate
        ' message boxes appear in a row.
        b1 = CreateBitmapFromFile2(g, FILE_NAMEload1)
        If b1 Is Nothing Then MessageBox.Show("Cannot load file.")
        b2 = CreateBitmapFromFile2(g, FILE_NAMEload2)
        If b2 Is Nothing Then MessageBox.Show("Cannot load file.")
        b3 = CreateBitmapFromFile2(g, FILE_NAMEload3)
        If b3 Is Nothing Then MessageBox.Show("Cannot load file.")
        b4 = CreateBitmapFromFile2(g, FILE_NAMEload4)
        If b4 Is Nothing Then MessageBox.Show("Cannot load file.")
        b5 = CreateBitmapFromFile2(g, FILE_NAMEload5)
        If b5 Is Nothing Then MessageBox.Show("Cannot load file.")
        b6 = CreateBitmapFromFile2(g, FILE_NAMEload6)
        If b6 Is Nothing Then MessageBox.Show("Cannot load file.")
        b7 = CreateBitmapFromFile2(g, FILE_NAMEload7)
        If b7 Is Nothing Then MessageBox.Show("Cannot load file.")
        b8 = CreateBitmapFromFile2(g, FILE_NAMEload8)
        If b8 Is Nothing Then MessageBox.Show("Cannot load file.")
        b9 = CreateBitmapFromFile2(g, FILE_NAMEload9)
        If b9 Is Nothing Then MessageBox.Show("Cannot load file.")
        b10 = CreateBitmapFromFile2(g, FILE_NAMEloadblank)
        If b10 Is Nothing Then MessageBox.Show("Cannot load file.")
        b11 = CreateBitmapFromFile2(g, FILE_NAMEselected)
        If b11 Is Nothing Then MessageBox.Show("Cannot load file.")


        b21 = CreateBitmapFromFile2(g, FILE_NAMEload21)
        If b21 Is Nothing Then MessageBox.Show("Cannot load file.")
        b22 = CreateBitmapFromFile2(g, FILE_NAMEload22)
        If b22 Is Nothing Then MessageBox.Show("Cannot load file.")
        b23 = CreateBitmapFromFile2(g, FILE_NAMEload23)
        If b23 Is Nothing Then MessageBox.Show("Cannot load file.")
        b24 = CreateBitmapFromFile2(g, FILE_NAMEload24)
        If b24 Is Nothing Then MessageBox.Show("Cannot load file.")
        b25 = CreateBitmapFromFile2(g, FILE_NAMEload25)
        If b25 Is Nothing Then MessageBox.Show("Cannot load file.")
        b26 = CreateBitmapFromFile2(g, FILE_NAMEload26)
        If b26 Is Nothing Then MessageBox.Show("Cannot load file.")
        b27 = CreateBitmapFromFile2(g, FILE_NAMEload27)
        If b27 Is Nothing Then MessageBox.Show("Cannot load file.")
        b28 = CreateBitmapFromFile2(g, FILE_NAMEload28)
        If b28 Is Nothing Then MessageBox.Show("Cannot load file.")
        b29 = CreateBitmapFromFile2(g, FILE_NAMEload29)
        If b29 Is Nothing Then MessageBox.Show("Cannot load file.")
        ' Only num_1 gets an image here. The other nineteen bitmaps are loaded into fields but not
        ' placed on any control in this method.
        num_1.Image = b1
    End Sub

    ''' <summary>
    ''' Only turns Timer2 back on, undoing the first step of mnu_lettersudoku_Click. The loaded
    ''' bitmaps and the path fields are left as they are.
    ''' </summary>
    Private Sub mnu_resettonumbers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_resettonumbers.Click
        Timer2.Enabled = True
    End Sub


    ''' <summary>
    ''' Intermediate mode checks CheckBox1 and uses selection 3. Timer4 cannot tick until this
    ''' handler returns, so its first tick already sees both values.
    ''' </summary>
    Private Sub mnu_solveintermediate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_solveintermediate.Click
        CheckBox1.Checked = True
        SOLVESELECTION = 3
        Timer4.Enabled = True
    End Sub

    ''' <summary>
    ''' Easy mode clears CheckBox1 and uses selection 2. Apart from that it starts Timer4 in the
    ''' same way as the intermediate handler.
    ''' </summary>
    Private Sub mnu_solveeasy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_solveeasy.Click
        CheckBox1.Checked = False
        SOLVESELECTION = 2
        Timer4.Enabled = True
    End Sub

    ''' <summary>
    ''' The flag and the menu check mark are always set together in both branches, so they stay in
    ''' step.
    ''' </summary>
    Private Sub mnu_pencilmarks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_pencilmarks.Click
        ' Turning the mode off leaves the label text as it is. Only turning it on clears the
        ' labels.
        If PENCILMARKS Then
            PENCILMARKS = False
            mnu_pencilmarks.Checked = False
        Else
            PENCILMARKS = True
            mnu_pencilmarks.Checked = True
            ' Clears all eighty-one labels, lbl_1 to lbl_81, so pencil marks start from empty
            ' text.
            lbl_1.Text = ""
            lbl_2.Text = ""
            lbl_3.Text = ""
            lbl_4.Text = ""
            lbl_5.Text = ""
            lbl_6.Text = ""
            lbl_7.Text = ""
            lbl_8.Text = ""
            lbl_9.Text = ""
            lbl_10.Text = ""
            lbl_11.Text = ""
            lbl_12.Text = ""
            lbl_13.Text = ""
            lbl_14.Text = ""
            lbl_15.Text = ""
            lbl_16.Text = ""
            lbl_17.Text = ""
            lbl_18.Text = ""
            lbl_19.Text = ""
            lbl_20.Text = ""
            lbl_21.Text = ""
            lbl_22.Text = ""
            lbl_23.Text = ""
            lbl_24.Text = ""
            lbl_25.Text = ""
            lbl_26.Text = ""
            lbl_27.Text = ""
            lbl_28.Text = ""
            lbl_29.Text = ""
            lbl_30.Text = ""
            lbl_31.Text = ""
            lbl_32.Text = ""
            lbl_33.Text = ""
            lbl_34.Text = ""
            lbl_35.Text = ""
            ' The colon-separated statements continue the same clearing for lbl_36 onward. They
            ' work exactly as separate lines would.
            lbl_36.Text = "" : lbl_37.Text = "" : lbl_38.Text = "" : lbl_39.Text = "" : lbl_40.Text = "" : lbl_41.Text = "" : lbl_42.Text = "" : lbl_43.Text = "" : lbl_44.Text = "" : lbl_45.Text = ""
            ' Finishes the run with lbl_46 to lbl_81, so that together with the lines above, every
            ' label from 1 to 81 is cleared once.
            lbl_46.Text = "" : lbl_47.Text = "" : lbl_48.Text = "" : lbl_49.Text = "" : lbl_50.Text = "" : lbl_51.Text = "" : lbl_52.Text = "" : lbl_53.Text = "" : lbl_54.Text = "" : lbl_55.Text = "" : lbl_56.Text = "" : lbl_57.Text = "" : lbl_58.Text = "" : lbl_59.Text = "" : lbl_60.Text = "" : lbl_61.Text = "" : lbl_62.Text = "" : lbl_63.Text = "" : lbl_64.Text = "" : lbl_65.Text = "" : lbl_66.Text = "" : lbl_67.Text = "" : lbl_68.Text = "" : lbl_69.Text = "" : lbl_70.Text = "" : lbl_71.Text = "" : lbl_72.Text = "" : lbl_73.Text = "" : lbl_74.Text = "" : lbl_75.Text = "" : lbl_76.Text = "" : lbl_77.Text = "" : lbl_78.Text = "" : lbl_79.Text = "" : lbl_80.Text = "" : lbl_81.Text = ""
        End If
    End Sub


End Class
