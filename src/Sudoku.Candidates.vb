Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form
    Dim array99(,) As Integer
    Dim array5(,) As Integer
    Private Sub Commandbutton28a_Click()
        'mark the cells
        Dim listed, opencount As Integer
        Dim j As Integer
        For j = 1 To 81
            listed = 0 : opencount = 0    'reset all counters on row loop
            For i = 1 To 9
                ' Count empties before the marking below, because a slot set to 999 no longer
                ' reads as empty.
                If Val(array5(i, j)) < 1 Then
                    opencount = opencount + 1
                End If
                ' Each marked slot becomes 999, so only one of these four tests fires per slot.
                ' Rows 32 to 35 get the first four empty indexes, and any further empties stay
                ' unmarked.
                If Val(array5(i, j)) < 1 And listed = 0 Then
                    listed = listed + 1
                    array5(i, j) = 999
                    array5(32, j) = i
                End If
                If Val(array5(i, j)) < 1 And listed = 1 Then
                    listed = listed + 1
                    array5(i, j) = 999
                    array5(33, j) = i
                End If
                If Val(array5(i, j)) < 1 And listed = 2 Then
                    listed = listed + 1
                    array5(i, j) = 999
                    array5(34, j) = i
                End If
                If Val(array5(i, j)) < 1 And listed = 3 Then
                    listed = listed + 1
                    array5(i, j) = 999
                    array5(35, j) = i
                End If
                ' Rewritten on every pass. After i = 9 it holds the row's total empty count.
                array5(30, j) = opencount
            Next i
        Next j
        For j = 1 To 81
            ' Rows 13 and 14 give the grid position. A filled cell sets 2000 and overwrites the
            ' count with 999.
            If Val(array99(Val(array5(13, j)), Val(array5(14, j)))) > 0 Then
                array5(17, j) = 2000 : array5(30, j) = 999
            End If
            If Val(array99(Val(array5(13, j)), Val(array5(14, j)))) > 0 Then
                array5(17, j) = 2000 : array5(30, j) = 999
            End If
        Next j
    End Sub

    ''' <summary>
    ''' PRELIMINARY SCAN column and row eliminations. For each cell j, row by row, and digit i,
    ''' array5(i, j) is set afresh: 1 where digit i stands in the cell's row or column of array99,
    ''' or the cell itself is filled; 0 where i is still open.
    ''' </summary>
    Private Sub Commandbutton3a_Click()
        Dim i, j, k, row, col As Integer
        For j = 1 To 81
            row = (j - 1) \ 9 + 1 : col = (j - 1) Mod 9 + 1
            For i = 1 To 9
                array5(i, j) = 0
                If array99(row, col) > 0 Then array5(i, j) = 1
                For k = 1 To 9
                    If array99(row, k) = i Or array99(k, col) = i Then array5(i, j) = 1
                Next k
            Next i
        Next j
    End Sub

    ''' <summary>
    ''' Box eliminations: also sets array5(i, j) to 1 where digit i stands in cell j's 3x3 box.
    ''' </summary>
    Private Sub CommandButton7a_Click()
        Dim j, k, row, col As Integer
        For j = 1 To 81
            row = ((j - 1) \ 27) * 3 + 1 : col = (((j - 1) Mod 9) \ 3) * 3 + 1
            For k = 0 To 8
                If array99(row + k \ 3, col + k Mod 3) > 0 Then array5(array99(row + k \ 3, col + k Mod 3), j) = 1
            Next k
        Next j
    End Sub

    ''' <summary>
    ''' Gives each cell its row (13) and column (14), clears the marks and counts (17, 30, 32 to
    ''' 35), then lets Commandbutton28a_Click count the candidates and list the first four.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim j As Integer
        For j = 1 To 81
            array5(13, j) = (j - 1) \ 9 + 1 : array5(14, j) = (j - 1) Mod 9 + 1
            array5(17, j) = 0 : array5(30, j) = 0
            array5(32, j) = 0 : array5(33, j) = 0 : array5(34, j) = 0 : array5(35, j) = 0
        Next j
        Commandbutton28a_Click()
    End Sub
End Class
