' Loads the digit, blank and selection bitmaps once at start-up and handles clicks on the first 61
' cells of the Sudoku grid. A one-shot timer tick first calls mnu_open2_Click. It then reads
' twenty image files into form fields, reporting each file it cannot open, and puts the b21 to b29
' images on the nine number controls. Each cell handler sets DUMPSWITCH to 1, calls dump_Click,
' writes the cell's 1-based row and column as text into txt_row and txt_col, and finally shows the
' shared selection bitmap b11 on the clicked cell. Cells are numbered row by row, so cell n sits
' at row (n-1)\9+1 and column (n-1) Mod 9+1.
Imports System.Math
Imports System.IO
Imports rrice.UI.Controls
Imports rrice.UI.Imaging

Partial Class Sudoku
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "
    'subroutine for pop ups
    Private Function CreateBitmapFromFile2(ByVal g As Graphics, ByVal FILE_NAMEload As String)
        ' Any failure while opening or decoding the file lands in the Catch. The caller therefore
        ' gets either a loaded Bitmap or Nothing, rather than an exception from the load itself.
        Try
            ' The result is also left in the form field btemp. After a call, btemp refers to the
            ' most recent bitmap that loaded; a failed load throws before the assignment and
            ' leaves btemp unchanged.
            btemp = New Bitmap(FILE_NAMEload)
            Return btemp
        Catch ex As Exception
            ' The message shows both the path and the exception's full type name, so the user can
            ' tell which of the twenty files failed and what kind of error occurred.
            MessageBox.Show("Cannot find " & FILE_NAMEload & ": " & ex.GetType.FullName)
            ' Returning Nothing lets Timer2_Tick test each result and carry on with the remaining
            ' images instead of stopping at the first missing one.
            Return Nothing
        End Try
    End Function
    'time delay timer does pop up demo at start
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Switched off before anything else so the start-up work runs only once. The message boxes
        ' below are modal, and a still-enabled timer could tick again while one of them is open.
        Timer2.Enabled = False
        ' The integer 100 is passed as sender, so mnu_open2_Click receives it in place of a menu
        ' item. This call runs before any of the bitmaps below are loaded.
        mnu_open2_Click(100, e)
        ' The paths start with a backslash and no drive letter, so they resolve against the root
        ' of the current drive. Images 1 to 9 are loaded into b1 to b9.
        FILE_NAMEload1 = "\Program Files\Sudoku Solver\Image1.bmp"
        FILE_NAMEload2 = "\Program Files\Sudoku Solver\Image2.bmp"
        FILE_NAMEload3 = "\Program Files\Sudoku Solver\Image3.bmp"
        FILE_NAMEload4 = "\Program Files\Sudoku Solver\Image4.bmp"
        FILE_NAMEload5 = "\Program Files\Sudoku Solver\Image5.bmp"
        FILE_NAMEload6 = "\Program Files\Sudoku Solver\Image6.bmp"
        FILE_NAMEload7 = "\Program Files\Sudoku Solver\Image7.bmp"
        FILE_NAMEload8 = "\Program Files\Sudoku Solver\Image8.bmp"
        FILE_NAMEload9 = "\Program Files\Sudoku Solver\Image9.bmp"
        ' Images 21 to 29 form a second set of digit pictures, which end up on the num_1 to num_9
        ' controls.
        FILE_NAMEload21 = "\Program Files\Sudoku Solver\Image21.bmp"
        FILE_NAMEload22 = "\Program Files\Sudoku Solver\Image22.bmp"
        FILE_NAMEload23 = "\Program Files\Sudoku Solver\Image23.bmp"
        FILE_NAMEload24 = "\Program Files\Sudoku Solver\Image24.bmp"
        FILE_NAMEload25 = "\Program Files\Sudoku Solver\Image25.bmp"
        FILE_NAMEload26 = "\Program Files\Sudoku Solver\Image26.bmp"
        FILE_NAMEload27 = "\Program Files\Sudoku Solver\Image27.bmp"
        FILE_NAMEload28 = "\Program Files\Sudoku Solver\Image28.bmp"
        FILE_NAMEload29 = "\Program Files\Sudoku Solver\Image29.bmp"
        ' The blank image goes into b10 and the selection highlight into b11, which every cell
        ' handler below puts on the clicked cell.
        FILE_NAMEloadblank = "\Program Files\Sudoku Solver\Imageblank.bmp"
        FILE_NAMEselected = "\Program Files\Sudoku Solver\selected.bmp"
        Dim g As Graphics
        ' A file that cannot be opened produces two message boxes: the detailed one from
        ' CreateBitmapFromFile2, then this generic one. The field is left as Nothing, and loading
        ' continues with the next file.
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

        ' Runs after all loads, so a number control whose file failed receives Nothing and shows
        ' no picture. num_k always gets b2k; for example, num_4 gets b24, loaded from Image24.bmp.
        num_1.Image = b21 : num_2.Image = b22 : num_3.Image = b23 : num_4.Image = b24 : num_5.Image = b25
        num_6.Image = b26 : num_7.Image = b27 : num_8.Image = b28 : num_9.Image = b29

    End Sub

#End Region

    ''' <summary>
    ''' Every cell handler follows the same four steps: set DUMPSWITCH to 1, call dump_Click with
    ''' the integer 100 as sender, write the row and column into the text boxes, then show the
    ''' selection bitmap. Cell 1 is the top-left cell, row 1, column 1.
    ''' </summary>
    Private Sub box1_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box1.Click
        ' DUMPSWITCH is set before dump_Click is called, so that call sees the value 1.
        DUMPSWITCH = 1
        ' dump_Click runs before the row, column and image are set. Anything it reads from
        ' txt_row, txt_col or the cell images therefore still reflects the previous selection.
        ' Anything it does to this cell's image is overwritten by the assignment at the end of
        ' this handler.
        dump_Click(100, e)
        ' Row and column are stored as 1-based text from "1" to "9", not as numbers.
        txt_row.Text = "1"
        txt_col.Text = "1"

        ' b11 is a single Bitmap object, so every cell showing the highlight shares that same
        ' instance. If b11 failed to load, this assigns Nothing and the cell shows no image.
        Me.box1.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 2 sits next to cell 1 in the same row, so only the column text differs, becoming 2.
    ''' </summary>
    Private Sub box2_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box2.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "1"
        txt_col.Text = "2"
        Me.box2.Image = Me.b11

    End Sub

    Private Sub box3_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box3.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "1"
        txt_col.Text = "3"
        Me.box3.Image = Me.b11

    End Sub

    Private Sub box4_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box4.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "1"
        txt_col.Text = "4"
        Me.box4.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 5 is the middle of row 1: (5-1) Mod 9 + 1 = 5.
    ''' </summary>
    Private Sub box5_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box5.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "1"
        txt_col.Text = "5"
        Me.box5.Image = Me.b11

    End Sub

    Private Sub box6_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box6.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "1"
        txt_col.Text = "6"
        Me.box6.Image = Me.b11

    End Sub

    Private Sub box7_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box7.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "1"
        txt_col.Text = "7"
        Me.box7.Image = Me.b11

    End Sub
    Private Sub box8_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box8.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "1"
        txt_col.Text = "8"
        Me.box8.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 9 ends row 1: (9-1)\9 = 0, so the row is still 1 while the column reaches 9.
    ''' </summary>
    Private Sub box9_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box9.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "1"
        txt_col.Text = "9"
        Me.box9.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 10 wraps to the next row: (10-1)\9 = 1 gives row 2, and (10-1) Mod 9 = 0 gives column
    ''' 1.
    ''' </summary>
    Private Sub box10_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box10.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "2"
        txt_col.Text = "1"
        Me.box10.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 11 is the second cell of row 2. Each handler repeats the same four steps, differing
    ''' only in its row, column and box.
    ''' </summary>
    Private Sub box11_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box11.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "2"
        txt_col.Text = "2"
        Me.box11.Image = Me.b11

    End Sub

    Private Sub box12_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box12.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "2"
        txt_col.Text = "3"
        Me.box12.Image = Me.b11

    End Sub

    Private Sub box13_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box13.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "2"
        txt_col.Text = "4"
        Me.box13.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 14: 13\9 = 1 and 13 Mod 9 = 4, so row 2, column 5.
    ''' </summary>
    Private Sub box14_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box14.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "2"
        txt_col.Text = "5"
        Me.box14.Image = Me.b11

    End Sub

    Private Sub box15_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box15.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "2"
        txt_col.Text = "6"
        Me.box15.Image = Me.b11

    End Sub

    Private Sub box16_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box16.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "2"
        txt_col.Text = "7"
        Me.box16.Image = Me.b11

    End Sub

    Private Sub box17_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box17.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "2"
        txt_col.Text = "8"
        Me.box17.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 18 closes row 2: 17\9 = 1 and 17 Mod 9 = 8 give row 2, column 9.
    ''' </summary>
    Private Sub box18_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box18.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "2"
        txt_col.Text = "9"
        Me.box18.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 19 starts row 3, since 18\9 = 2 and 18 Mod 9 = 0.
    ''' </summary>
    Private Sub box19_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box19.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "3"
        txt_col.Text = "1"
        Me.box19.Image = Me.b11

    End Sub

    Private Sub box20_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box20.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "3"
        txt_col.Text = "2"
        Me.box20.Image = Me.b11

    End Sub
    ''' <summary>
    ''' Cell 21: 20\9 = 2 and 20 Mod 9 = 2 give row 3, column 3, the last cell of the top-left
    ''' 3-by-3 block.
    ''' </summary>
    Private Sub box21_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box21.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "3"
        txt_col.Text = "3"
        Me.box21.Image = Me.b11

    End Sub

    Private Sub box22_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box22.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "3"
        txt_col.Text = "4"
        Me.box22.Image = Me.b11

    End Sub

    Private Sub box23_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box23.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "3"
        txt_col.Text = "5"
        Me.box23.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 24: 23\9 = 2 and 23 Mod 9 = 5, giving row 3, column 6.
    ''' </summary>
    Private Sub box24_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box24.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "3"
        txt_col.Text = "6"
        Me.box24.Image = Me.b11

    End Sub

    Private Sub box25_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box25.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "3"
        txt_col.Text = "7"
        Me.box25.Image = Me.b11

    End Sub

    Private Sub box26_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box26.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "3"
        txt_col.Text = "8"
        Me.box26.Image = Me.b11

    End Sub

    Private Sub box27_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box27.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "3"
        txt_col.Text = "9"
        Me.box27.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 28 starts row 4: 27\9 = 3 and 27 Mod 9 = 0.
    ''' </summary>
    Private Sub box28_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box28.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "4"
        txt_col.Text = "1"
        Me.box28.Image = Me.b11

    End Sub

    Private Sub box29_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box29.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "4"
        txt_col.Text = "2"
        Me.box29.Image = Me.b11

    End Sub

    Private Sub box30_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box30.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "4"
        txt_col.Text = "3"
        Me.box30.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 31: 30\9 = 3 and 30 Mod 9 = 3, giving row 4, column 4.
    ''' </summary>
    Private Sub box31_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box31.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "4"
        txt_col.Text = "4"
        Me.box31.Image = Me.b11

    End Sub

    Private Sub box32_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box32.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "4"
        txt_col.Text = "5"
        Me.box32.Image = Me.b11

    End Sub

    Private Sub box33_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box33.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "4"
        txt_col.Text = "6"
        Me.box33.Image = Me.b11

    End Sub

    Private Sub box34_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box34.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "4"
        txt_col.Text = "7"
        Me.box34.Image = Me.b11

    End Sub

    Private Sub box35_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box35.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "4"
        txt_col.Text = "8"
        Me.box35.Image = Me.b11

    End Sub

    Private Sub box36_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box36.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "4"
        txt_col.Text = "9"
        Me.box36.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 37 starts row 5: 36\9 = 4 and 36 Mod 9 = 0.
    ''' </summary>
    Private Sub box37_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box37.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "5"
        txt_col.Text = "1"
        Me.box37.Image = Me.b11

    End Sub

    Private Sub box38_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box38.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "5"
        txt_col.Text = "2"
        Me.box38.Image = Me.b11

    End Sub

    Private Sub box39_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box39.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "5"
        txt_col.Text = "3"
        Me.box39.Image = Me.b11

    End Sub

    Private Sub box40_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box40.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "5"
        txt_col.Text = "4"
        Me.box40.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 41 is the centre of the grid: 40\9 = 4 and 40 Mod 9 = 4 give row 5, column 5.
    ''' </summary>
    Private Sub box41_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box41.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "5"
        txt_col.Text = "5"
        Me.box41.Image = Me.b11

    End Sub

    Private Sub box42_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box42.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "5"
        txt_col.Text = "6"
        Me.box42.Image = Me.b11

    End Sub

    Private Sub box43_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box43.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "5"
        txt_col.Text = "7"
        Me.box43.Image = Me.b11

    End Sub

    Private Sub box44_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box44.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "5"
        txt_col.Text = "8"
        Me.box44.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 45 ends row 5: 44\9 = 4 and 44 Mod 9 = 8 give column 9.
    ''' </summary>
    Private Sub box45_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box45.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "5"
        txt_col.Text = "9"
        Me.box45.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 46 starts row 6: 45\9 = 5 and 45 Mod 9 = 0.
    ''' </summary>
    Private Sub box46_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box46.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "6"
        txt_col.Text = "1"
        Me.box46.Image = Me.b11

    End Sub
    Private Sub box47_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box47.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "6"
        txt_col.Text = "2"
        Me.box47.Image = Me.b11

    End Sub
    Private Sub box48_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box48.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "6"
        txt_col.Text = "3"
        Me.box48.Image = Me.b11

    End Sub

    Private Sub box49_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box49.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "6"
        txt_col.Text = "4"
        Me.box49.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 50: 49\9 = 5 and 49 Mod 9 = 4, giving row 6, column 5.
    ''' </summary>
    Private Sub box50_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box50.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "6"
        txt_col.Text = "5"
        Me.box50.Image = Me.b11

    End Sub

    Private Sub box51_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box51.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "6"
        txt_col.Text = "6"
        Me.box51.Image = Me.b11

    End Sub

    Private Sub box52_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box52.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "6"
        txt_col.Text = "7"
        Me.box52.Image = Me.b11

    End Sub
    Private Sub box53_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box53.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "6"
        txt_col.Text = "8"
        Me.box53.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 54 ends row 6: 53\9 = 5 and 53 Mod 9 = 8 give column 9.
    ''' </summary>
    Private Sub box54_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box54.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "6"
        txt_col.Text = "9"
        Me.box54.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 55 starts row 7: 54\9 = 6 and 54 Mod 9 = 0.
    ''' </summary>
    Private Sub box55_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box55.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "7"
        txt_col.Text = "1"
        Me.box55.Image = Me.b11

    End Sub

    Private Sub box56_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box56.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "7"
        txt_col.Text = "2"
        Me.box56.Image = Me.b11

    End Sub

    Private Sub box57_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box57.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "7"
        txt_col.Text = "3"
        Me.box57.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 58: 57\9 = 6 and 57 Mod 9 = 3, giving row 7, column 4.
    ''' </summary>
    Private Sub box58_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box58.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "7"
        txt_col.Text = "4"
        Me.box58.Image = Me.b11

    End Sub

    Private Sub box59_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box59.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "7"
        txt_col.Text = "5"
        Me.box59.Image = Me.b11

    End Sub

    Private Sub box60_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box60.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "7"
        txt_col.Text = "6"
        Me.box60.Image = Me.b11

    End Sub

    ''' <summary>
    ''' Cell 61: 60\9 = 6 and 60 Mod 9 = 6 give row 7, column 7.
    ''' </summary>
    Private Sub box61_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box61.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "7"
        txt_col.Text = "7"
        ' As in every handler, the highlight is set last, after dump_Click has returned, so this
        ' cell ends up showing b11.
        Me.box61.Image = Me.b11

    End Sub


End Class
