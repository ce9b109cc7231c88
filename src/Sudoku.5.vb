Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form
    Dim array99(,) As Integer
    Dim array5(,) As Integer
    Private Sub Commandbutton28a_Click()
        'mark the cells
        Dim rangNoDup, rangNoRowDuplicates, rangNoColumnDuplicates, rang2000RowThree As Integer
        Dim j As Integer
        For j = 1 To 81
            rangNoDup = 0 : rangNoColumnDuplicates = 0    'reset all counters on row loop
            rangNoRowDuplicates = 0 : rang2000RowThree = 0
            For i = 1 To 9
                ' Count empties before the marking below, because a slot set to 999 no longer
                ' reads as empty.
                If Val(array5(i, j)) < 1 Then
                    rang2000RowThree = rang2000RowThree + 1
                End If
                ' Each marked slot becomes 999, so only one of these four tests fires per slot.
                ' Rows 32 to 35 get the first four empty indexes, and any further empties stay
                ' unmarked.
                If Val(array5(i, j)) < 1 And rangNoRowDuplicates = 0 Then
                    rangNoRowDuplicates = rangNoRowDuplicates + 1
                    array5(i, j) = 999
                    array5(32, j) = i
                End If
                If Val(array5(i, j)) < 1 And rangNoRowDuplicates = 1 Then
                    rangNoRowDuplicates = rangNoRowDuplicates + 1
                    array5(i, j) = 999
                    array5(33, j) = i
                End If
                If Val(array5(i, j)) < 1 And rangNoRowDuplicates = 2 Then
                    rangNoRowDuplicates = rangNoRowDuplicates + 1
                    array5(i, j) = 999
                    array5(34, j) = i
                End If
                If Val(array5(i, j)) < 1 And rangNoRowDuplicates = 3 Then
                    rangNoRowDuplicates = rangNoRowDuplicates + 1
                    array5(i, j) = 999
                    array5(35, j) = i
                End If
                ' Rewritten on every pass. After i = 9 it holds the row's total empty count.
                array5(30, j) = rang2000RowThree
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
End Class
