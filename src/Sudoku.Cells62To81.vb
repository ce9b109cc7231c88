' Handles clicks on the last twenty grid cells, box62 through box81. Each handler takes the same
' four steps: it sets DUMPSWITCH to 1, calls dump_Click with the integer 100 as sender and the
' click's own event args, writes the cell's one-based row and column as text into txt_row and
' txt_col, and then sets that cell's image to b11. Cell n maps to row (n-1)\9+1 and column (n-1)
' Mod 9+1, so the boxes run row by row with nine per row. The handlers share form-level state only
' through DUMPSWITCH, the two text boxes and the cell images.
Partial Class Sudoku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Box62 is cell 62: (62-1)\9+1 gives row 7 and (62-1) Mod 9+1 gives column 8, which matches
    ''' the text written below.
    ''' </summary>
    Private Sub box62_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box62.Click
        ' The flag is assigned before dump_Click runs, so the value 1 is already in place for the
        ' whole of that call in every cell handler.
        DUMPSWITCH = 1
        ' The sender passed is the boxed number 100 rather than box62 itself, while the event args
        ' are passed through unchanged.
        dump_Click(100, e)
        ' Row and column go in as strings, and the image change comes last, after dump_Click has
        ' returned.
        txt_row.Text = "7"
        txt_col.Text = "8"
        box62.Image = b11
    End Sub

    Private Sub box63_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box63.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "7"
        txt_col.Text = "9"
        box63.Image = b11
    End Sub

    Private Sub box64_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box64.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "8"
        txt_col.Text = "1"
        box64.Image = b11
    End Sub

    Private Sub box65_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box65.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "8"
        txt_col.Text = "2"
        box65.Image = b11
    End Sub

    Private Sub box66_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box66.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "8"
        txt_col.Text = "3"
        box66.Image = b11
    End Sub

    Private Sub box67_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box67.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "8"
        txt_col.Text = "4"
        box67.Image = b11
    End Sub

    Private Sub box68_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box68.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "8"
        txt_col.Text = "5"
        box68.Image = b11
    End Sub

    Private Sub box69_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box69.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        ' Box64 starts row 8: (64-1)\9+1 = 8 and (64-1) Mod 9+1 = 1, so the column wraps back to 1
        ' after box63 ended row 7 at column 9.
        txt_row.Text = "8"
        txt_col.Text = "6"
        box69.Image = b11
    End Sub

    Private Sub box70_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box70.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "8"
        txt_col.Text = "7"
        box70.Image = b11
    End Sub

    Private Sub box71_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box71.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "8"
        txt_col.Text = "8"
        box71.Image = b11
    End Sub

    Private Sub box72_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box72.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "8"
        txt_col.Text = "9"
        box72.Image = b11
    End Sub

    Private Sub box73_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box73.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "9"
        txt_col.Text = "1"
        box73.Image = b11
    End Sub

    Private Sub box74_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box74.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "9"
        txt_col.Text = "2"
        box74.Image = b11
    End Sub

    Private Sub box75_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box75.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "9"
        txt_col.Text = "3"
        box75.Image = b11
    End Sub

    Private Sub box76_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box76.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "9"
        txt_col.Text = "4"
        box76.Image = b11
    End Sub

    Private Sub box77_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box77.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "9"
        txt_col.Text = "5"
        box77.Image = b11
    End Sub

    Private Sub box78_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box78.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "9"
        txt_col.Text = "6"
        box78.Image = b11
    End Sub

    Private Sub box79_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box79.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "9"
        txt_col.Text = "7"
        box79.Image = b11
    End Sub

    Private Sub box80_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box80.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "9"
        txt_col.Text = "8"
        box80.Image = b11
    End Sub

    ''' <summary>
    ''' Box81 is the last cell: (81-1)\9+1 = 9 and (81-1) Mod 9+1 = 9, which is the bottom-right
    ''' corner of the 9 by 9 grid.
    ''' </summary>
    Private Sub box81_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles box81.Click
        DUMPSWITCH = 1
        dump_Click(100, e)
        txt_row.Text = "9"
        txt_col.Text = "9"
        box81.Image = b11
    End Sub


    Private Sub AdvButton5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvButton5.Click

    End Sub

    Private Sub box1_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles box1.Validated

    End Sub
End Class
