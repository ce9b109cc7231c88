' Finds, for each three-row band of the 81-cell grid and each digit 1 to 9, a digit that already
' sits in exactly two of the band's rows and two of its boxes, which forces it into the remaining
' row of the remaining box. The menu handler scans the bands in order (cells 1-27, 28-54, 55-81).
' For each such digit it writes the free row to the shared MISSINGROW, the free box column to
' MISSINGBOX and the digit to CONSIDEREDNUMBER, then calls cmd_checkspare_Click. That method turns
' the row and box into three adjacent cells and writes the digit if exactly one of them is empty.
' Unless all three cells are already full, it then calls cmd_dump2_Click. Cells are read through
' Val, so an empty text box reads as 0 and never matches a digit.
Imports System.Threading.Thread
Imports System.Data.OleDb
Imports System

Partial Friend Class Sudoku
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TEXTBOXARRAY is read row by row, nine cells per row, so cells 1-9 are row 1 and each run of
    ''' three cells within a row lies in one box. In the first two bands AREA1-AREA3 count hits per
    ''' row and Y1-Y3 or X1-X3 flag which box column holds a hit. In the third band the roles swap:
    ''' z1-Z3 count per row and AREA1-AREA3 flag box columns.
    ''' </summary>
    Private Sub mnu_minisliceanddice_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnu_minisliceanddice.Click
        Dim AREA1 As Integer
        Dim AREA2 As Integer
        Dim AREA3 As Integer
        Dim X1 As Integer
        Dim X2 As Integer
        Dim X3 As Integer
        Dim Y1 As Integer
        Dim Y2 As Integer
        Dim Y3 As Integer
        Dim z1 As Integer
        Dim Z2 As Integer
        Dim Z3 As Integer
        Dim FINDVALUE As Integer
        Dim PASTE(9, 9)
        ' cmd_checkspare_Click reads these as the free row (1-9) and free box column (1-3). They
        ' are cleared once per band, not once per digit.
        MISSINGROW = 0
        MISSINGBOX = 0
        AREA1 = 0
        AREA2 = 0
        AREA3 = 0
        SELECTEDBOXCOUNT = 0
        'three by three square 1
        FINDVALUE = 1
        ' One pass per digit, FINDVALUE running 1 to 9. The row counts and box flags are cleared
        ' at the top of each pass, so each digit is judged on its own.
        Do
            AREA1 = 0
            AREA2 = 0
            AREA3 = 0
            Y1 = 0
            Y2 = 0
            Y3 = 0
            ' Each test adds to the count for its row and sets, rather than adds to, the flag for
            ' its box column, so a flag stays 1 however many hits share that box.
            If Val(TEXTBOXARRAY(1)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                Y1 = 1
            End If
            If Val(TEXTBOXARRAY(2)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                Y1 = 1
            End If
            If Val(TEXTBOXARRAY(3)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                Y1 = 1
            End If
            If Val(TEXTBOXARRAY(4)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                Y2 = 1
            End If
            If Val(TEXTBOXARRAY(5)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                Y2 = 1
            End If
            If Val(TEXTBOXARRAY(6)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                Y2 = 1
            End If
            If Val(TEXTBOXARRAY(7)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                Y3 = 1
            End If
            If Val(TEXTBOXARRAY(8)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                Y3 = 1
            End If
            If Val(TEXTBOXARRAY(9)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                Y3 = 1
            End If
            ' Cells 10-18 are row 2 of the band and are counted in AREA2, using the same three
            ' box-column flags.
            If Val(TEXTBOXARRAY(10)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                Y1 = 1
            End If
            If Val(TEXTBOXARRAY(11)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                Y1 = 1
            End If
            If Val(TEXTBOXARRAY(12)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                Y1 = 1
            End If
            If Val(TEXTBOXARRAY(13)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                Y2 = 1
            End If
            If Val(TEXTBOXARRAY(14)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                Y2 = 1
            End If
            If Val(TEXTBOXARRAY(15)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                Y2 = 1
            End If
            If Val(TEXTBOXARRAY(16)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                Y3 = 1
            End If
            If Val(TEXTBOXARRAY(17)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                Y3 = 1
            End If
            If Val(TEXTBOXARRAY(18)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                Y3 = 1
            End If
            ' Cells 19-27 are row 3 and are counted in AREA3.
            If Val(TEXTBOXARRAY(19)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                Y1 = 1
            End If
            If Val(TEXTBOXARRAY(20)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                Y1 = 1
            End If
            If Val(TEXTBOXARRAY(21)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                Y1 = 1
            End If
            If Val(TEXTBOXARRAY(22)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                Y2 = 1
            End If
            If Val(TEXTBOXARRAY(23)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                Y2 = 1
            End If
            If Val(TEXTBOXARRAY(24)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                Y2 = 1
            End If
            If Val(TEXTBOXARRAY(25)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                Y3 = 1
            End If
            If Val(TEXTBOXARRAY(26)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                Y3 = 1
            End If
            If Val(TEXTBOXARRAY(27)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                Y3 = 1
            End If
            'if two in two out of three boxes in the square, then the last is available
            ROWTOTAL = AREA1 + AREA2 + AREA3
            ' Exactly two hits in the band means the digit is placed in two rows and two boxes,
            ' which leaves one row and one box where it must still go. Example: the digit in cell
            ' 2 (row 1, box 1) and cell 14 (row 2, box 2) gives AREA1=1, AREA2=1, Y1=1, Y2=1.
            ' MISSINGBOX therefore becomes 3 and MISSINGROW becomes 3, pointing at cells 25-27.
            If ROWTOTAL = 2 Then
                ' The box column whose flag is still 0 is the free one. Flags are 0 or 1, so a sum
                ' of 2 means both named box columns were hit.
                If Y1 + Y2 = 2 Then MISSINGBOX = 3
                If Y1 + Y3 = 2 Then MISSINGBOX = 2
                If Y2 + Y3 = 2 Then MISSINGBOX = 1
                ' The row with no hit is the free one, numbered 1-3 in this band.
                If AREA2 + AREA3 = 2 Then MISSINGROW = 1
                If AREA1 + AREA3 = 2 Then MISSINGROW = 2
                If AREA1 + AREA2 = 2 Then MISSINGROW = 3
                'send to eliminate and add
                CONSIDEREDNUMBER = FINDVALUE
                ' The 100 passed as sender is not read by cmd_checkspare_Click; only the shared
                ' values set just above matter.
                cmd_checkspare_Click(100, eventArgs)
            End If
            FINDVALUE = FINDVALUE + 1
        Loop Until FINDVALUE > 9
        '3 by 3 square 2
        MISSINGROW = 0
        ' Same scan for the middle band, cells 28-54, with X1-X3 as the box-column flags.
        MISSINGBOX = 0
        AREA1 = 0
        AREA2 = 0
        AREA3 = 0
        SELECTEDBOXCOUNT = 0
        FINDVALUE = 1
        Do
            AREA1 = 0
            AREA2 = 0
            AREA3 = 0
            X1 = 0
            X2 = 0
            X3 = 0
            If Val(TEXTBOXARRAY(28)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                X1 = 1
            End If
            If Val(TEXTBOXARRAY(29)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                X1 = 1
            End If
            If Val(TEXTBOXARRAY(30)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                X1 = 1
            End If
            If Val(TEXTBOXARRAY(31)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                X2 = 1
            End If
            If Val(TEXTBOXARRAY(32)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                X2 = 1
            End If
            If Val(TEXTBOXARRAY(33)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                X2 = 1
            End If
            If Val(TEXTBOXARRAY(34)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                X3 = 1
            End If
            If Val(TEXTBOXARRAY(35)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                X3 = 1
            End If
            If Val(TEXTBOXARRAY(36)) = FINDVALUE Then
                AREA1 = AREA1 + 1
                X3 = 1
            End If

            ' Cells 37-45 are row 5 of the grid, counted in AREA2.
            If Val(TEXTBOXARRAY(37)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                X1 = 1
            End If
            If Val(TEXTBOXARRAY(38)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                X1 = 1
            End If
            If Val(TEXTBOXARRAY(39)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                X1 = 1
            End If
            If Val(TEXTBOXARRAY(40)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                X2 = 1
            End If
            If Val(TEXTBOXARRAY(41)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                X2 = 1
            End If
            If Val(TEXTBOXARRAY(42)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                X2 = 1
            End If
            If Val(TEXTBOXARRAY(43)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                X3 = 1
            End If
            If Val(TEXTBOXARRAY(44)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                X3 = 1
            End If
            If Val(TEXTBOXARRAY(45)) = FINDVALUE Then
                AREA2 = AREA2 + 1
                X3 = 1
            End If
            ' Cells 46-54 are row 6 of the grid, counted in AREA3.
            If Val(TEXTBOXARRAY(46)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                X1 = 1
            End If
            If Val(TEXTBOXARRAY(47)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                X1 = 1
            End If
            If Val(TEXTBOXARRAY(48)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                X1 = 1
            End If
            If Val(TEXTBOXARRAY(49)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                X2 = 1
            End If
            If Val(TEXTBOXARRAY(50)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                X2 = 1
            End If
            If Val(TEXTBOXARRAY(51)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                X2 = 1
            End If
            If Val(TEXTBOXARRAY(52)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                X3 = 1
            End If
            If Val(TEXTBOXARRAY(53)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                X3 = 1
            End If
            If Val(TEXTBOXARRAY(54)) = FINDVALUE Then
                AREA3 = AREA3 + 1
                X3 = 1
            End If
            'if two in two out of three boxes in the square, then the last is available
            ROWTOTAL = AREA1 + AREA2 + AREA3
            If ROWTOTAL = 2 Then
                If X1 + X2 = 2 Then MISSINGBOX = 3
                If X1 + X3 = 2 Then MISSINGBOX = 2
                If X2 + X3 = 2 Then MISSINGBOX = 1
                ' Rows here are numbered 4-6, so cmd_checkspare_Click can tell which band it is
                ' working on from MISSINGROW alone.
                If AREA2 + AREA3 = 2 Then MISSINGROW = 4
                If AREA1 + AREA3 = 2 Then MISSINGROW = 5
                If AREA1 + AREA2 = 2 Then MISSINGROW = 6
                'send to dump and remove
                CONSIDEREDNUMBER = FINDVALUE
                cmd_checkspare_Click(100, eventArgs)
            End If
            FINDVALUE = FINDVALUE + 1
        Loop Until FINDVALUE > 9
        'three by three square 3
        MISSINGROW = 0
        ' Bottom band, cells 55-81. Here z1, Z2 and Z3 hold the row counts and AREA1-AREA3 are
        ' reused as box-column flags.
        MISSINGBOX = 0
        z1 = 0
        Z2 = 0
        Z3 = 0
        SELECTEDBOXCOUNT = 0
        FINDVALUE = 1
        Do
            z1 = 0
            Z2 = 0
            Z3 = 0
            AREA1 = 0
            AREA2 = 0
            AREA3 = 0
            ' Cells 55-63 are row 7; each hit adds to z1 and sets the flag for its box column.
            If Val(TEXTBOXARRAY(55)) = FINDVALUE Then
                z1 = z1 + 1
                AREA1 = 1
            End If
            If Val(TEXTBOXARRAY(56)) = FINDVALUE Then
                z1 = z1 + 1
                AREA1 = 1
            End If
            If Val(TEXTBOXARRAY(57)) = FINDVALUE Then
                z1 = z1 + 1
                AREA1 = 1
            End If
            If Val(TEXTBOXARRAY(58)) = FINDVALUE Then
                z1 = z1 + 1
                AREA2 = 1
            End If
            If Val(TEXTBOXARRAY(59)) = FINDVALUE Then
                z1 = z1 + 1
                AREA2 = 1
            End If
            If Val(TEXTBOXARRAY(60)) = FINDVALUE Then
                z1 = z1 + 1
                AREA2 = 1
            End If
            If Val(TEXTBOXARRAY(61)) = FINDVALUE Then
                z1 = z1 + 1
                AREA3 = 1
            End If
            If Val(TEXTBOXARRAY(62)) = FINDVALUE Then
                z1 = z1 + 1
                AREA3 = 1
            End If
            If Val(TEXTBOXARRAY(63)) = FINDVALUE Then
                z1 = z1 + 1
                AREA3 = 1
            End If

            ' Cells 64-72 are row 8, counted in Z2.
            If Val(TEXTBOXARRAY(64)) = FINDVALUE Then
                Z2 = Z2 + 1
                AREA1 = 1
            End If
            If Val(TEXTBOXARRAY(65)) = FINDVALUE Then
                Z2 = Z2 + 1
                AREA1 = 1
            End If
            If Val(TEXTBOXARRAY(66)) = FINDVALUE Then
                Z2 = Z2 + 1
                AREA1 = 1
            End If
            If Val(TEXTBOXARRAY(67)) = FINDVALUE Then
                Z2 = Z2 + 1
                AREA2 = 1
            End If
            If Val(TEXTBOXARRAY(68)) = FINDVALUE Then
                Z2 = Z2 + 1
                AREA2 = 1
            End If
            If Val(TEXTBOXARRAY(69)) = FINDVALUE Then
                Z2 = Z2 + 1
                AREA2 = 1
            End If
            If Val(TEXTBOXARRAY(70)) = FINDVALUE Then
                Z2 = Z2 + 1
                AREA3 = 1
            End If
            If Val(TEXTBOXARRAY(71)) = FINDVALUE Then
                Z2 = Z2 + 1
                AREA3 = 1
            End If
            If Val(TEXTBOXARRAY(72)) = FINDVALUE Then
                Z2 = Z2 + 1
                AREA3 = 1
            End If

            ' Cells 73-81 are row 9, counted in Z3.
            If Val(TEXTBOXARRAY(73)) = FINDVALUE Then
                Z3 = Z3 + 1
                AREA1 = 1
            End If
            If Val(TEXTBOXARRAY(74)) = FINDVALUE Then
                Z3 = Z3 + 1
                AREA1 = 1
            End If
            If Val(TEXTBOXARRAY(75)) = FINDVALUE Then
                Z3 = Z3 + 1
                AREA1 = 1
            End If
            If Val(TEXTBOXARRAY(76)) = FINDVALUE Then
                Z3 = Z3 + 1
                AREA2 = 1
            End If
            If Val(TEXTBOXARRAY(77)) = FINDVALUE Then
                Z3 = Z3 + 1
                AREA2 = 1
            End If
            If Val(TEXTBOXARRAY(78)) = FINDVALUE Then
                Z3 = Z3 + 1
                AREA2 = 1
            End If
            If Val(TEXTBOXARRAY(79)) = FINDVALUE Then
                Z3 = Z3 + 1
                AREA3 = 1
            End If
            If Val(TEXTBOXARRAY(80)) = FINDVALUE Then
                Z3 = Z3 + 1
                AREA3 = 1
            End If
            If Val(TEXTBOXARRAY(81)) = FINDVALUE Then
                Z3 = Z3 + 1
                AREA3 = 1
            End If
            'if two in two out of three boxes in the square, then the last is available
            ROWTOTAL = z1 + Z2 + Z3
            ' Same rule as the other bands, but with the roles swapped: the box test reads the
            ' AREA flags and the row test reads the z counts, giving rows 7-9.
            If ROWTOTAL = 2 Then
                If AREA1 + AREA2 = 2 Then MISSINGBOX = 3
                If AREA1 + AREA3 = 2 Then MISSINGBOX = 2
                If AREA2 + AREA3 = 2 Then MISSINGBOX = 1
                If Z2 + Z3 = 2 Then MISSINGROW = 7
                If z1 + Z3 = 2 Then MISSINGROW = 8
                If z1 + Z2 = 2 Then MISSINGROW = 9
                CONSIDEREDNUMBER = FINDVALUE
                cmd_checkspare_Click(100, eventArgs)
            End If
            FINDVALUE = FINDVALUE + 1
        Loop Until FINDVALUE > 9
    End Sub 'Special 3 by 3 missing box routine
    ''' <summary>
    ''' Turns MISSINGROW and MISSINGBOX into the index of the first of three adjacent cells, then
    ''' fills the single empty one of those three with CONSIDEREDNUMBER. The table below follows
    ''' CELLLOCATION = (MISSINGROW - 1) * 9 + (MISSINGBOX - 1) * 3 + 1. For row 5, box 2 that is 36
    ''' + 3 + 1 = 40, so cells 40-42 are checked.
    ''' </summary>
    Private Sub cmd_checkspare_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Dim CELLLOCATION As Integer
        Dim X As Integer
        Dim TESTCELL As Integer
        Dim CELLCOUNT As Integer
        ONLYONEREMAINING = 0
        ' Top band, rows 1-3: each row starts nine cells after the last, and each box column three
        ' cells after the last.
        If MISSINGROW = 1 And MISSINGBOX = 1 Then CELLLOCATION = 1
        If MISSINGROW = 2 And MISSINGBOX = 1 Then CELLLOCATION = 10
        If MISSINGROW = 3 And MISSINGBOX = 1 Then CELLLOCATION = 19
        If MISSINGROW = 1 And MISSINGBOX = 2 Then CELLLOCATION = 4
        If MISSINGROW = 2 And MISSINGBOX = 2 Then CELLLOCATION = 13
        If MISSINGROW = 3 And MISSINGBOX = 2 Then CELLLOCATION = 22
        If MISSINGROW = 1 And MISSINGBOX = 3 Then CELLLOCATION = 7
        If MISSINGROW = 2 And MISSINGBOX = 3 Then CELLLOCATION = 16
        If MISSINGROW = 3 And MISSINGBOX = 3 Then CELLLOCATION = 25

        ' Middle band, rows 4-6, starting at cell 28.
        If MISSINGROW = 4 And MISSINGBOX = 1 Then CELLLOCATION = 28
        If MISSINGROW = 5 And MISSINGBOX = 1 Then CELLLOCATION = 37
        If MISSINGROW = 6 And MISSINGBOX = 1 Then CELLLOCATION = 46

        If MISSINGROW = 4 And MISSINGBOX = 2 Then CELLLOCATION = 31
        If MISSINGROW = 5 And MISSINGBOX = 2 Then CELLLOCATION = 40
        If MISSINGROW = 6 And MISSINGBOX = 2 Then CELLLOCATION = 49

        If MISSINGROW = 4 And MISSINGBOX = 3 Then CELLLOCATION = 34
        If MISSINGROW = 5 And MISSINGBOX = 3 Then CELLLOCATION = 43
        If MISSINGROW = 6 And MISSINGBOX = 3 Then CELLLOCATION = 52

        ' Bottom band, rows 7-9, starting at cell 55.
        If MISSINGROW = 7 And MISSINGBOX = 1 Then CELLLOCATION = 55
        If MISSINGROW = 8 And MISSINGBOX = 1 Then CELLLOCATION = 64
        If MISSINGROW = 9 And MISSINGBOX = 1 Then CELLLOCATION = 73

        If MISSINGROW = 7 And MISSINGBOX = 2 Then CELLLOCATION = 58
        If MISSINGROW = 8 And MISSINGBOX = 2 Then CELLLOCATION = 67
        If MISSINGROW = 9 And MISSINGBOX = 2 Then CELLLOCATION = 76

        If MISSINGROW = 7 And MISSINGBOX = 3 Then CELLLOCATION = 61
        If MISSINGROW = 8 And MISSINGBOX = 3 Then CELLLOCATION = 70
        If MISSINGROW = 9 And MISSINGBOX = 3 Then CELLLOCATION = 79
        ' Counts the filled cells among the three. A blank reads as 0 through Val, so it is not
        ' counted.
        CELLCOUNT = 0
        If Val(TEXTBOXARRAY(CELLLOCATION)) = 0 Then
        Else
            CELLCOUNT = CELLCOUNT + 1
        End If
        If Val(TEXTBOXARRAY(CELLLOCATION + 1)) = 0 Then
        Else
            CELLCOUNT = CELLCOUNT + 1
        End If
        If Val(TEXTBOXARRAY(CELLLOCATION + 2)) = 0 Then
        Else
            CELLCOUNT = CELLCOUNT + 1
        End If

        ' When all three cells are taken there is nothing to place. This is the one path that
        ' returns without calling cmd_dump2_Click.
        If CELLCOUNT = 3 Then
            Exit Sub
        End If
        ' Only a single blank forces the cell. With two or three blanks nothing is written, since
        ' the digit could still go in more than one place.
        If CELLCOUNT = 2 Then
            For X = 0 To 2
                If Val(TEXTBOXARRAY(CELLLOCATION + X)) = 0 Then
                    ' Str puts a leading space before a positive number, for example " 5". Val
                    ' reads it back as 5, so later scans still match it.
                    TEXTBOXARRAY(CELLLOCATION + X) = Str(CONSIDEREDNUMBER)
                    ' Running count of cells filled this way, shown on the cmd_added button.
                    SLICEADDED = SLICEADDED + 1
                    cmd_added.Text = Str(SLICEADDED) & " added"
                    ' Records 8 for this cell in ADDEDBYWHOM, indexed by the same cell number as
                    ' TEXTBOXARRAY.
                    ADDEDBYWHOM(CELLLOCATION + X) = 8
                End If
            Next
        End If
        ' Reached after a write or when no write was possible, so cmd_dump2_Click runs on every
        ' call except when the three cells were already full.
        cmd_dump2_Click(100, eventArgs)
    End Sub
End Class
