Option Explicit On
Imports System.Data.OleDb

Partial Class Sudoku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws a digit picture onto each of the 81 grid controls whose cell text is a digit from 1 to
    ''' 9 and whose ADDEDBYWHOM entry is 8. The handler only ever sets Image and never clears one. A
    ''' cell that does not match keeps whatever picture it already showed, including one left by an
    ''' earlier run. Running it twice gives the same result as running it once. Sender and e are not
    ''' read, so every control wired to this handler behaves the same.
    ''' </summary>
    Private Sub cmd_dump2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Cells are numbered 1 to 81 and index 0 is never read here. TEXTBOXARRAY and ADDEDBYWHOM
        ' must both reach index 81; otherwise an IndexOutOfRangeException stops the sweep part
        ' way, leaving some boxes drawn and others not. VB's And does not short-circuit, so
        ' ADDEDBYWHOM(n) is read even when the text test has already failed. The text must match
        ' exactly, leading space included: " 1" matches, while "1" or " 1 " does not. A Nothing
        ' string compares as empty and fails the test. Only an ADDEDBYWHOM value of exactly 8
        ' qualifies; any other value, 0 included, leaves the box untouched.
        If TEXTBOXARRAY(1) = " 1" And ADDEDBYWHOM(1) = 8 Then
            ' Index n always drives the box of the same number, and digit d always uses picture
            ' b2d, so b21 belongs to digit 1. Adding or renaming a grid control means editing the
            ' nine statements that name it, one in each digit block.
            box1.Image = b21
        End If
        ' For cell 2 both sides of And are worked out before they are combined. With
        ' TEXTBOXARRAY(2) = " 1" and ADDEDBYWHOM(2) = 8 the condition is True And True, so box2
        ' gets b21. With ADDEDBYWHOM(2) = 9 it is True And False, and box2 keeps what it had.
        If TEXTBOXARRAY(2) = " 1" And ADDEDBYWHOM(2) = 8 Then
            ' Only the Image of box2 is written. No line in the handler writes to either array, so
            ' every later test, in this block and in the eight after it, reads the same values
            ' that were present when the click began.
            box2.Image = b21
        End If
        ' The text of cell 3 is compared as a whole against the two-character string " 1". A text
        ' of " 1" qualifies. " 1 " and " 1." have three characters and fail, and "1" has one
        ' character and fails, whatever ADDEDBYWHOM(3) holds.
        If TEXTBOXARRAY(3) = " 1" And ADDEDBYWHOM(3) = 8 Then
            box3.Image = b21
        End If
        ' Whether box4 changes rests only on TEXTBOXARRAY(4) and ADDEDBYWHOM(4). Nothing about
        ' box4 itself is read, neither its current picture nor any text it shows. If the array
        ' entry is out of step with the screen, the picture follows the array.
        If TEXTBOXARRAY(4) = " 1" And ADDEDBYWHOM(4) = 8 Then
            box4.Image = b21
        End If
        ' This assignment is the only step of the test that touches a control. If box5 were
        ' Nothing, a NullReferenceException would be raised here, but only on a click where cell 5
        ' matches. On any other click this line is skipped, so the failure would not show.
        If TEXTBOXARRAY(5) = " 1" And ADDEDBYWHOM(5) = 8 Then
            box5.Image = b21
        End If
        If TEXTBOXARRAY(6) = " 1" And ADDEDBYWHOM(6) = 8 Then
            box6.Image = b21
        End If
        ' Cell 7 is judged without regard to its neighbours. A match at cell 6 or cell 8 has no
        ' effect on box7, which is drawn only when cell 7 itself passes both tests.
        If TEXTBOXARRAY(7) = " 1" And ADDEDBYWHOM(7) = 8 Then
            box7.Image = b21
        End If
        ' For a blank cell 8 with ADDEDBYWHOM(8) = 8 the condition is False And True, so nothing
        ' is drawn. ADDEDBYWHOM(8) is still read in that case, which means its index has to be
        ' valid even for cells whose text could never match.
        If TEXTBOXARRAY(8) = " 1" And ADDEDBYWHOM(8) = 8 Then
            box8.Image = b21
        End If
        ' Cell 9 closes the first run of nine. The code has no boundary between runs: the test
        ' here and the one for cell 10 have the same shape, and nothing computed for one run
        ' carries into the next.
        If TEXTBOXARRAY(9) = " 1" And ADDEDBYWHOM(9) = 8 Then
            box9.Image = b21
        End If
        ' Cell 10 starts the second run of nine cells. The index is still used only to pick box10
        ' and to read entry 10 of both arrays.
        If TEXTBOXARRAY(10) = " 1" And ADDEDBYWHOM(10) = 8 Then
            ' box10 can get b21 only through entry 10 of both arrays. Cell 1 and cell 10 both
            ' holding " 1" with value 8 give two separate assignments, one to box1 and one to
            ' box10, and neither depends on the other.
            box10.Image = b21
        End If
        ' Only the exact value 8 in ADDEDBYWHOM(11) opens the gate. Values such as 18, 80 or -8
        ' all fail, so a cell 11 holding " 1" with any of them leaves box11 as it was.
        If TEXTBOXARRAY(11) = " 1" And ADDEDBYWHOM(11) = 8 Then
            box11.Image = b21
        End If
        If TEXTBOXARRAY(12) = " 1" And ADDEDBYWHOM(12) = 8 Then
            box12.Image = b21
        End If
        ' Tracing two clicks for cell 13 with value 8: on the first its text is " 1", so box13
        ' gets b21. If the text becomes " 4" before the next click, this block skips it and the
        ' digit 4 block replaces the picture with b24. If the text is cleared instead, no block
        ' matches and box13 goes on showing b21.
        If TEXTBOXARRAY(13) = " 1" And ADDEDBYWHOM(13) = 8 Then
            box13.Image = b21
        End If
        If TEXTBOXARRAY(14) = " 1" And ADDEDBYWHOM(14) = 8 Then
            box14.Image = b21
        End If
        ' The text test is plain equality, not a prefix or substring check. TEXTBOXARRAY(15) = "
        ' 15" begins with " 1" yet fails here. It also equals none of " 1" to " 9", so no block
        ' draws box15 at all.
        If TEXTBOXARRAY(15) = " 1" And ADDEDBYWHOM(15) = 8 Then
            box15.Image = b21
        End If
        If TEXTBOXARRAY(16) = " 1" And ADDEDBYWHOM(16) = 8 Then
            box16.Image = b21
        End If
        If TEXTBOXARRAY(17) = " 1" And ADDEDBYWHOM(17) = 8 Then
            box17.Image = b21
        End If
        If TEXTBOXARRAY(18) = " 1" And ADDEDBYWHOM(18) = 8 Then
            box18.Image = b21
        End If
        ' Cell 19 opens the third run of nine, and as at cell 10 the code marks no boundary. A
        ' text of " 1" with value 8 draws b21 on box19, the same picture that every other
        ' qualifying cell in this block gets.
        If TEXTBOXARRAY(19) = " 1" And ADDEDBYWHOM(19) = 8 Then
            box19.Image = b21
        End If
        If TEXTBOXARRAY(20) = " 1" And ADDEDBYWHOM(20) = 8 Then
            box20.Image = b21
        End If
        ' The 21 in box21 is the cell number, while the 21 in b21 is the prefix b2 followed by
        ' digit 1, so the matching names here say nothing about the rule. box21 gets b21 only when
        ' cell 21 holds " 1". When it holds " 3", it gets b23 in the digit 3 block instead.
        If TEXTBOXARRAY(21) = " 1" And ADDEDBYWHOM(21) = 8 Then
            box21.Image = b21
        End If
        If TEXTBOXARRAY(22) = " 1" And ADDEDBYWHOM(22) = 8 Then
            box22.Image = b21
        End If
        If TEXTBOXARRAY(23) = " 1" And ADDEDBYWHOM(23) = 8 Then
            box23.Image = b21
        End If
        If TEXTBOXARRAY(24) = " 1" And ADDEDBYWHOM(24) = 8 Then
            box24.Image = b21
        End If
        ' Tracing a short array: if TEXTBOXARRAY were declared with upper bound 24, reading entry
        ' 25 here would throw IndexOutOfRangeException. Boxes 1 to 24 would already have their
        ' digit 1 pictures where they matched. Cells 25 to 81 of this block and all of blocks 2 to
        ' 9 would never run, so no digit other than 1 would be drawn.
        If TEXTBOXARRAY(25) = " 1" And ADDEDBYWHOM(25) = 8 Then
            box25.Image = b21
        End If
        If TEXTBOXARRAY(26) = " 1" And ADDEDBYWHOM(26) = 8 Then
            box26.Image = b21
        End If
        If TEXTBOXARRAY(27) = " 1" And ADDEDBYWHOM(27) = 8 Then
            box27.Image = b21
        End If
        If TEXTBOXARRAY(28) = " 1" And ADDEDBYWHOM(28) = 8 Then
            box28.Image = b21
        End If
        If TEXTBOXARRAY(29) = " 1" And ADDEDBYWHOM(29) = 8 Then
            box29.Image = b21
        End If
        ' The assignment runs even when box30 already shows b21 from an earlier click, because
        ' nothing compares the current picture first. Each matching cell therefore costs one Image
        ' assignment per click, whatever was already on screen.
        If TEXTBOXARRAY(30) = " 1" And ADDEDBYWHOM(30) = 8 Then
            box30.Image = b21
        End If
        If TEXTBOXARRAY(31) = " 1" And ADDEDBYWHOM(31) = 8 Then
            box31.Image = b21
        End If
        If TEXTBOXARRAY(32) = " 1" And ADDEDBYWHOM(32) = 8 Then
            box32.Image = b21
        End If
        If TEXTBOXARRAY(33) = " 1" And ADDEDBYWHOM(33) = 8 Then
            box33.Image = b21
        End If
        If TEXTBOXARRAY(34) = " 1" And ADDEDBYWHOM(34) = 8 Then
            box34.Image = b21
        End If
        If TEXTBOXARRAY(35) = " 1" And ADDEDBYWHOM(35) = 8 Then
            box35.Image = b21
        End If
        If TEXTBOXARRAY(36) = " 1" And ADDEDBYWHOM(36) = 8 Then
            box36.Image = b21
        End If
        ' The digit drawn comes entirely from the text, and ADDEDBYWHOM(37) only opens or shuts
        ' the gate. With value 8, " 1" in cell 37 gives b21 here, and " 7" gives b27 in a later
        ' block. With value 7, neither text draws anything.
        If TEXTBOXARRAY(37) = " 1" And ADDEDBYWHOM(37) = 8 Then
            box37.Image = b21
        End If
        If TEXTBOXARRAY(38) = " 1" And ADDEDBYWHOM(38) = 8 Then
            box38.Image = b21
        End If
        If TEXTBOXARRAY(39) = " 1" And ADDEDBYWHOM(39) = 8 Then
            box39.Image = b21
        End If
        ' Cell 40 in the digit 1 block draws b21 only when both tests hold. An entry of " 1" with
        ' any ADDEDBYWHOM value other than 8 leaves box40 unchanged.
        If TEXTBOXARRAY(40) = " 1" And ADDEDBYWHOM(40) = 8 Then
            box40.Image = b21
        End If
        If TEXTBOXARRAY(41) = " 1" And ADDEDBYWHOM(41) = 8 Then
            box41.Image = b21
        End If
        If TEXTBOXARRAY(42) = " 1" And ADDEDBYWHOM(42) = 8 Then
            box42.Image = b21
        End If
        If TEXTBOXARRAY(43) = " 1" And ADDEDBYWHOM(43) = 8 Then
            box43.Image = b21
        End If
        If TEXTBOXARRAY(44) = " 1" And ADDEDBYWHOM(44) = 8 Then
            box44.Image = b21
        End If
        If TEXTBOXARRAY(45) = " 1" And ADDEDBYWHOM(45) = 8 Then
            box45.Image = b21
        End If
        ' Nothing limits how many boxes get b21 in one click. If cells 1 to 81 all held " 1" with
        ' value 8, all 81 boxes would get b21 in this block, and the other eight blocks would make
        ' no assignment at all.
        If TEXTBOXARRAY(46) = " 1" And ADDEDBYWHOM(46) = 8 Then
            box46.Image = b21
        End If
        If TEXTBOXARRAY(47) = " 1" And ADDEDBYWHOM(47) = 8 Then
            box47.Image = b21
        End If
        If TEXTBOXARRAY(48) = " 1" And ADDEDBYWHOM(48) = 8 Then
            box48.Image = b21
        End If
        If TEXTBOXARRAY(49) = " 1" And ADDEDBYWHOM(49) = 8 Then
            box49.Image = b21
        End If
        If TEXTBOXARRAY(50) = " 1" And ADDEDBYWHOM(50) = 8 Then
            box50.Image = b21
        End If
        If TEXTBOXARRAY(51) = " 1" And ADDEDBYWHOM(51) = 8 Then
            box51.Image = b21
        End If
        If TEXTBOXARRAY(52) = " 1" And ADDEDBYWHOM(52) = 8 Then
            box52.Image = b21
        End If
        If TEXTBOXARRAY(53) = " 1" And ADDEDBYWHOM(53) = 8 Then
            box53.Image = b21
        End If
        If TEXTBOXARRAY(54) = " 1" And ADDEDBYWHOM(54) = 8 Then
            box54.Image = b21
        End If
        If TEXTBOXARRAY(55) = " 1" And ADDEDBYWHOM(55) = 8 Then
            box55.Image = b21
        End If
        If TEXTBOXARRAY(56) = " 1" And ADDEDBYWHOM(56) = 8 Then
            box56.Image = b21
        End If
        If TEXTBOXARRAY(57) = " 1" And ADDEDBYWHOM(57) = 8 Then
            box57.Image = b21
        End If
        ' ADDEDBYWHOM is read at the same index as the text. TEXTBOXARRAY(58) = " 1" together with
        ' ADDEDBYWHOM(57) = 8 does not qualify cell 58, because only ADDEDBYWHOM(58) decides and
        ' an 8 stored at any other index is ignored.
        If TEXTBOXARRAY(58) = " 1" And ADDEDBYWHOM(58) = 8 Then
            box58.Image = b21
        End If
        If TEXTBOXARRAY(59) = " 1" And ADDEDBYWHOM(59) = 8 Then
            box59.Image = b21
        End If
        If TEXTBOXARRAY(60) = " 1" And ADDEDBYWHOM(60) = 8 Then
            box60.Image = b21
        End If
        If TEXTBOXARRAY(61) = " 1" And ADDEDBYWHOM(61) = 8 Then
            box61.Image = b21
        End If
        If TEXTBOXARRAY(62) = " 1" And ADDEDBYWHOM(62) = 8 Then
            box62.Image = b21
        End If
        If TEXTBOXARRAY(63) = " 1" And ADDEDBYWHOM(63) = 8 Then
            box63.Image = b21
        End If
        If TEXTBOXARRAY(64) = " 1" And ADDEDBYWHOM(64) = 8 Then
            box64.Image = b21
        End If
        If TEXTBOXARRAY(65) = " 1" And ADDEDBYWHOM(65) = 8 Then
            box65.Image = b21
        End If
        If TEXTBOXARRAY(66) = " 1" And ADDEDBYWHOM(66) = 8 Then
            box66.Image = b21
        End If
        If TEXTBOXARRAY(67) = " 1" And ADDEDBYWHOM(67) = 8 Then
            box67.Image = b21
        End If
        If TEXTBOXARRAY(68) = " 1" And ADDEDBYWHOM(68) = 8 Then
            box68.Image = b21
        End If
        If TEXTBOXARRAY(69) = " 1" And ADDEDBYWHOM(69) = 8 Then
            box69.Image = b21
        End If
        ' Tracing a short ADDEDBYWHOM: if its last index were 69 while TEXTBOXARRAY reached 81,
        ' this test would throw when reading ADDEDBYWHOM(70). It would do so even with an empty
        ' text in cell 70, because And reads both sides. Cells 1 to 69 of the digit 1 block would
        ' already be applied.
        If TEXTBOXARRAY(70) = " 1" And ADDEDBYWHOM(70) = 8 Then
            box70.Image = b21
        End If
        If TEXTBOXARRAY(71) = " 1" And ADDEDBYWHOM(71) = 8 Then
            box71.Image = b21
        End If
        If TEXTBOXARRAY(72) = " 1" And ADDEDBYWHOM(72) = 8 Then
            box72.Image = b21
        End If
        If TEXTBOXARRAY(73) = " 1" And ADDEDBYWHOM(73) = 8 Then
            box73.Image = b21
        End If
        If TEXTBOXARRAY(74) = " 1" And ADDEDBYWHOM(74) = 8 Then
            box74.Image = b21
        End If
        If TEXTBOXARRAY(75) = " 1" And ADDEDBYWHOM(75) = 8 Then
            box75.Image = b21
        End If
        If TEXTBOXARRAY(76) = " 1" And ADDEDBYWHOM(76) = 8 Then
            box76.Image = b21
        End If
        If TEXTBOXARRAY(77) = " 1" And ADDEDBYWHOM(77) = 8 Then
            box77.Image = b21
        End If
        If TEXTBOXARRAY(78) = " 1" And ADDEDBYWHOM(78) = 8 Then
            box78.Image = b21
        End If
        If TEXTBOXARRAY(79) = " 1" And ADDEDBYWHOM(79) = 8 Then
            box79.Image = b21
        End If
        ' This is test 80 of 729. Cell n in the block for digit d is test 81 × (d − 1) + n, so
        ' cell 80 here is test 80, and the same cell in the digit 9 block is test 728.
        If TEXTBOXARRAY(80) = " 1" And ADDEDBYWHOM(80) = 8 Then
            box80.Image = b21
        End If
        ' Cell 81 is the highest index read anywhere in the handler, and it closes the digit 1
        ' sweep.
        If TEXTBOXARRAY(81) = " 1" And ADDEDBYWHOM(81) = 8 Then
            ' After this line the digit 1 block has read TEXTBOXARRAY and ADDEDBYWHOM 81 times
            ' each, entries 1 to 81 once apiece. Each later block reads the same 81 pairs again,
            ' so one click reads each entry nine times and always gets the same value.
            box81.Image = b21
        End If
        ' This is the second of nine blocks, one per digit, and each sweeps cells 1 to 81 in
        ' order. A cell's text can equal at most one of " 1" to " 9", so at most one block assigns
        ' to any given box. Reordering the blocks therefore does not change the result. For
        ' example, cell 40 holding " 2" with ADDEDBYWHOM(40) = 8 gets b22 here and is skipped by
        ' the other eight blocks.
        If TEXTBOXARRAY(1) = " 2" And ADDEDBYWHOM(1) = 8 Then
            box1.Image = b22
        End If
        ' The digit 2 block covers tests 82 to 162, with cell n as test 81 + n, so this test for
        ' cell 2 is test 83. A cell that matched " 1" above cannot match " 2" here, so box2 is
        ' assigned at most once across both blocks.
        If TEXTBOXARRAY(2) = " 2" And ADDEDBYWHOM(2) = 8 Then
            box2.Image = b22
        End If
        If TEXTBOXARRAY(3) = " 2" And ADDEDBYWHOM(3) = 8 Then
            box3.Image = b22
        End If
        If TEXTBOXARRAY(4) = " 2" And ADDEDBYWHOM(4) = 8 Then
            box4.Image = b22
        End If
        If TEXTBOXARRAY(5) = " 2" And ADDEDBYWHOM(5) = 8 Then
            box5.Image = b22
        End If
        If TEXTBOXARRAY(6) = " 2" And ADDEDBYWHOM(6) = 8 Then
            ' A cell that qualifies here was already skipped by the digit 1 block. For example,
            ' cell 6 holding " 2" with value 8 failed the " 1" test at test 6 and now draws b22 at
            ' test 87. That is the only assignment box6 receives on this click.
            box6.Image = b22
        End If
        If TEXTBOXARRAY(7) = " 2" And ADDEDBYWHOM(7) = 8 Then
            box7.Image = b22
        End If
        If TEXTBOXARRAY(8) = " 2" And ADDEDBYWHOM(8) = 8 Then
            box8.Image = b22
        End If
        If TEXTBOXARRAY(9) = " 2" And ADDEDBYWHOM(9) = 8 Then
            box9.Image = b22
        End If
        ' Cell 10 holding " 0" with value 8 matches no block, because no block tests for " 0", so
        ' its box keeps its picture. The same happens for any text outside " 1" to " 9", including
        ' "2" with no leading space.
        If TEXTBOXARRAY(10) = " 2" And ADDEDBYWHOM(10) = 8 Then
            box10.Image = b22
        End If
        If TEXTBOXARRAY(11) = " 2" And ADDEDBYWHOM(11) = 8 Then
            box11.Image = b22
        End If
        If TEXTBOXARRAY(12) = " 2" And ADDEDBYWHOM(12) = 8 Then
            box12.Image = b22
        End If
        If TEXTBOXARRAY(13) = " 2" And ADDEDBYWHOM(13) = 8 Then
            box13.Image = b22
        End If
        If TEXTBOXARRAY(14) = " 2" And ADDEDBYWHOM(14) = 8 Then
            box14.Image = b22
        End If
        If TEXTBOXARRAY(15) = " 2" And ADDEDBYWHOM(15) = 8 Then
            box15.Image = b22
        End If
        If TEXTBOXARRAY(16) = " 2" And ADDEDBYWHOM(16) = 8 Then
            box16.Image = b22
        End If
        If TEXTBOXARRAY(17) = " 2" And ADDEDBYWHOM(17) = 8 Then
            box17.Image = b22
        End If
        If TEXTBOXARRAY(18) = " 2" And ADDEDBYWHOM(18) = 8 Then
            box18.Image = b22
        End If
        If TEXTBOXARRAY(19) = " 2" And ADDEDBYWHOM(19) = 8 Then
            box19.Image = b22
        End If
        If TEXTBOXARRAY(20) = " 2" And ADDEDBYWHOM(20) = 8 Then
            box20.Image = b22
        End If
        If TEXTBOXARRAY(21) = " 2" And ADDEDBYWHOM(21) = 8 Then
            box21.Image = b22
        End If
        ' box22 and b22 share a number in the same way as box21 and b21 did. box22 gets b22 here
        ' only because cell 22 holds " 2". With " 9" it would get b29 in the last block.
        If TEXTBOXARRAY(22) = " 2" And ADDEDBYWHOM(22) = 8 Then
            box22.Image = b22
        End If
        If TEXTBOXARRAY(23) = " 2" And ADDEDBYWHOM(23) = 8 Then
            box23.Image = b22
        End If
        If TEXTBOXARRAY(24) = " 2" And ADDEDBYWHOM(24) = 8 Then
            box24.Image = b22
        End If
        If TEXTBOXARRAY(25) = " 2" And ADDEDBYWHOM(25) = 8 Then
            box25.Image = b22
        End If
        If TEXTBOXARRAY(26) = " 2" And ADDEDBYWHOM(26) = 8 Then
            box26.Image = b22
        End If
        If TEXTBOXARRAY(27) = " 2" And ADDEDBYWHOM(27) = 8 Then
            box27.Image = b22
        End If
        If TEXTBOXARRAY(28) = " 2" And ADDEDBYWHOM(28) = 8 Then
            box28.Image = b22
        End If
        If TEXTBOXARRAY(29) = " 2" And ADDEDBYWHOM(29) = 8 Then
            box29.Image = b22
        End If
        If TEXTBOXARRAY(30) = " 2" And ADDEDBYWHOM(30) = 8 Then
            box30.Image = b22
        End If
        ' Tracing a sparse grid: suppose cells 1, 31 and 61 hold " 1", " 2" and " 9", each with
        ' value 8. box1 is drawn by block 1, box31 here with b22 at test 112, and box61 by block
        ' 9, while the other 78 boxes keep their pictures.
        If TEXTBOXARRAY(31) = " 2" And ADDEDBYWHOM(31) = 8 Then
            box31.Image = b22
        End If
        If TEXTBOXARRAY(32) = " 2" And ADDEDBYWHOM(32) = 8 Then
            box32.Image = b22
        End If
        If TEXTBOXARRAY(33) = " 2" And ADDEDBYWHOM(33) = 8 Then
            box33.Image = b22
        End If
        If TEXTBOXARRAY(34) = " 2" And ADDEDBYWHOM(34) = 8 Then
            box34.Image = b22
        End If
        If TEXTBOXARRAY(35) = " 2" And ADDEDBYWHOM(35) = 8 Then
            box35.Image = b22
        End If
        If TEXTBOXARRAY(36) = " 2" And ADDEDBYWHOM(36) = 8 Then
            box36.Image = b22
        End If
        If TEXTBOXARRAY(37) = " 2" And ADDEDBYWHOM(37) = 8 Then
            box37.Image = b22
        End If
        If TEXTBOXARRAY(38) = " 2" And ADDEDBYWHOM(38) = 8 Then
            box38.Image = b22
        End If
        If TEXTBOXARRAY(39) = " 2" And ADDEDBYWHOM(39) = 8 Then
            box39.Image = b22
        End If
        If TEXTBOXARRAY(40) = " 2" And ADDEDBYWHOM(40) = 8 Then
            box40.Image = b22
        End If
        ' Cell 41 is test 122. If cells 40 and 41 both hold " 2" with value 8, both are drawn with
        ' b22, at tests 121 and 122. The handler does not check that a digit appears only once.
        If TEXTBOXARRAY(41) = " 2" And ADDEDBYWHOM(41) = 8 Then
            box41.Image = b22
        End If
        If TEXTBOXARRAY(42) = " 2" And ADDEDBYWHOM(42) = 8 Then
            box42.Image = b22
        End If
        If TEXTBOXARRAY(43) = " 2" And ADDEDBYWHOM(43) = 8 Then
            box43.Image = b22
        End If
        If TEXTBOXARRAY(44) = " 2" And ADDEDBYWHOM(44) = 8 Then
            box44.Image = b22
        End If
        If TEXTBOXARRAY(45) = " 2" And ADDEDBYWHOM(45) = 8 Then
            box45.Image = b22
        End If
        If TEXTBOXARRAY(46) = " 2" And ADDEDBYWHOM(46) = 8 Then
            box46.Image = b22
        End If
        If TEXTBOXARRAY(47) = " 2" And ADDEDBYWHOM(47) = 8 Then
            box47.Image = b22
        End If
        If TEXTBOXARRAY(48) = " 2" And ADDEDBYWHOM(48) = 8 Then
            box48.Image = b22
        End If
        If TEXTBOXARRAY(49) = " 2" And ADDEDBYWHOM(49) = 8 Then
            box49.Image = b22
        End If
        If TEXTBOXARRAY(50) = " 2" And ADDEDBYWHOM(50) = 8 Then
            box50.Image = b22
        End If
        If TEXTBOXARRAY(51) = " 2" And ADDEDBYWHOM(51) = 8 Then
            box51.Image = b22
        End If
        If TEXTBOXARRAY(52) = " 2" And ADDEDBYWHOM(52) = 8 Then
            box52.Image = b22
        End If
        If TEXTBOXARRAY(53) = " 2" And ADDEDBYWHOM(53) = 8 Then
            box53.Image = b22
        End If
        If TEXTBOXARRAY(54) = " 2" And ADDEDBYWHOM(54) = 8 Then
            box54.Image = b22
        End If
        ' Changing ADDEDBYWHOM(55) between clicks does not undo an earlier picture. With text " 2"
        ' and value 8, box55 gets b22. After the value becomes 0, no block matches, and b22 stays
        ' on box55.
        If TEXTBOXARRAY(55) = " 2" And ADDEDBYWHOM(55) = 8 Then
            box55.Image = b22
        End If
        If TEXTBOXARRAY(56) = " 2" And ADDEDBYWHOM(56) = 8 Then
            box56.Image = b22
        End If
        If TEXTBOXARRAY(57) = " 2" And ADDEDBYWHOM(57) = 8 Then
            box57.Image = b22
        End If
        If TEXTBOXARRAY(58) = " 2" And ADDEDBYWHOM(58) = 8 Then
            box58.Image = b22
        End If
        If TEXTBOXARRAY(59) = " 2" And ADDEDBYWHOM(59) = 8 Then
            box59.Image = b22
        End If
        If TEXTBOXARRAY(60) = " 2" And ADDEDBYWHOM(60) = 8 Then
            box60.Image = b22
        End If
        If TEXTBOXARRAY(61) = " 2" And ADDEDBYWHOM(61) = 8 Then
            box61.Image = b22
        End If
        If TEXTBOXARRAY(62) = " 2" And ADDEDBYWHOM(62) = 8 Then
            box62.Image = b22
        End If
        If TEXTBOXARRAY(63) = " 2" And ADDEDBYWHOM(63) = 8 Then
            box63.Image = b22
        End If
        If TEXTBOXARRAY(64) = " 2" And ADDEDBYWHOM(64) = 8 Then
            box64.Image = b22
        End If
        If TEXTBOXARRAY(65) = " 2" And ADDEDBYWHOM(65) = 8 Then
            box65.Image = b22
        End If
        If TEXTBOXARRAY(66) = " 2" And ADDEDBYWHOM(66) = 8 Then
            box66.Image = b22
        End If
        If TEXTBOXARRAY(67) = " 2" And ADDEDBYWHOM(67) = 8 Then
            box67.Image = b22
        End If
        ' Across the nine blocks, the number of Image assignments in one click equals the number
        ' of cells that pass, anywhere from 0 to 81. A grid with 30 qualifying cells and 51 others
        ' gets exactly 30 assignments, and cell 68 here may or may not be one of them.
        If TEXTBOXARRAY(68) = " 2" And ADDEDBYWHOM(68) = 8 Then
            box68.Image = b22
        End If
        If TEXTBOXARRAY(69) = " 2" And ADDEDBYWHOM(69) = 8 Then
            box69.Image = b22
        End If
        If TEXTBOXARRAY(70) = " 2" And ADDEDBYWHOM(70) = 8 Then
            box70.Image = b22
        End If
        If TEXTBOXARRAY(71) = " 2" And ADDEDBYWHOM(71) = 8 Then
            box71.Image = b22
        End If
        If TEXTBOXARRAY(72) = " 2" And ADDEDBYWHOM(72) = 8 Then
            box72.Image = b22
        End If
        If TEXTBOXARRAY(73) = " 2" And ADDEDBYWHOM(73) = 8 Then
            box73.Image = b22
        End If
        If TEXTBOXARRAY(74) = " 2" And ADDEDBYWHOM(74) = 8 Then
            box74.Image = b22
        End If
        If TEXTBOXARRAY(75) = " 2" And ADDEDBYWHOM(75) = 8 Then
            box75.Image = b22
        End If
        If TEXTBOXARRAY(76) = " 2" And ADDEDBYWHOM(76) = 8 Then
            box76.Image = b22
        End If
        If TEXTBOXARRAY(77) = " 2" And ADDEDBYWHOM(77) = 8 Then
            box77.Image = b22
        End If
        If TEXTBOXARRAY(78) = " 2" And ADDEDBYWHOM(78) = 8 Then
            box78.Image = b22
        End If
        If TEXTBOXARRAY(79) = " 2" And ADDEDBYWHOM(79) = 8 Then
            box79.Image = b22
        End If
        If TEXTBOXARRAY(80) = " 2" And ADDEDBYWHOM(80) = 8 Then
            box80.Image = b22
        End If
        ' Cell 81 here is test 162, the last of the digit 2 block. No Exit Sub, Return or Try
        ' appears anywhere in the handler, so only an exception can end it before block 9
        ' finishes, and such an exception leaves the handler.
        If TEXTBOXARRAY(81) = " 2" And ADDEDBYWHOM(81) = 8 Then
            box81.Image = b22
        End If
        ' This is the digit 3 block, which draws b23. The rule is the same as above: exact text "
        ' 3" and an ADDEDBYWHOM value of 8, otherwise the box is left as it was. For example, cell
        ' 12 holding " 3" with ADDEDBYWHOM(12) = 7 keeps its old picture.
        If TEXTBOXARRAY(1) = " 3" And ADDEDBYWHOM(1) = 8 Then
            box1.Image = b23
        End If
        ' The digit 3 block spans tests 163 to 243, so cell 2 here is test 164. A tab or any other
        ' character in place of the leading space fails, because the comparison needs the space
        ' character itself.
        If TEXTBOXARRAY(2) = " 3" And ADDEDBYWHOM(2) = 8 Then
            box2.Image = b23
        End If
        If TEXTBOXARRAY(3) = " 3" And ADDEDBYWHOM(3) = 8 Then
            box3.Image = b23
        End If
        If TEXTBOXARRAY(4) = " 3" And ADDEDBYWHOM(4) = 8 Then
            box4.Image = b23
        End If
        If TEXTBOXARRAY(5) = " 3" And ADDEDBYWHOM(5) = 8 Then
            box5.Image = b23
        End If
        If TEXTBOXARRAY(6) = " 3" And ADDEDBYWHOM(6) = 8 Then
            box6.Image = b23
        End If
        If TEXTBOXARRAY(7) = " 3" And ADDEDBYWHOM(7) = 8 Then
            box7.Image = b23
        End If
        If TEXTBOXARRAY(8) = " 3" And ADDEDBYWHOM(8) = 8 Then
            box8.Image = b23
        End If
        If TEXTBOXARRAY(9) = " 3" And ADDEDBYWHOM(9) = 8 Then
            box9.Image = b23
        End If
        ' Cell 10 is test 172. Traced through all nine blocks, a cell holding " 3" with value 8 is
        ' skipped by blocks 1 and 2 at tests 10 and 91. This block draws b23, and blocks 4 to 9
        ' skip it at tests 253, 334, 415, 496, 577 and 658.
        If TEXTBOXARRAY(10) = " 3" And ADDEDBYWHOM(10) = 8 Then
            box10.Image = b23
        End If
        If TEXTBOXARRAY(11) = " 3" And ADDEDBYWHOM(11) = 8 Then
            box11.Image = b23
        End If
        If TEXTBOXARRAY(12) = " 3" And ADDEDBYWHOM(12) = 8 Then
            box12.Image = b23
        End If
        If TEXTBOXARRAY(13) = " 3" And ADDEDBYWHOM(13) = 8 Then
            box13.Image = b23
        End If
        If TEXTBOXARRAY(14) = " 3" And ADDEDBYWHOM(14) = 8 Then
            box14.Image = b23
        End If
        If TEXTBOXARRAY(15) = " 3" And ADDEDBYWHOM(15) = 8 Then
            box15.Image = b23
        End If
        If TEXTBOXARRAY(16) = " 3" And ADDEDBYWHOM(16) = 8 Then
            box16.Image = b23
        End If
        If TEXTBOXARRAY(17) = " 3" And ADDEDBYWHOM(17) = 8 Then
            box17.Image = b23
        End If
        If TEXTBOXARRAY(18) = " 3" And ADDEDBYWHOM(18) = 8 Then
            box18.Image = b23
        End If
        If TEXTBOXARRAY(19) = " 3" And ADDEDBYWHOM(19) = 8 Then
            box19.Image = b23
        End If
        If TEXTBOXARRAY(20) = " 3" And ADDEDBYWHOM(20) = 8 Then
            box20.Image = b23
        End If
        If TEXTBOXARRAY(21) = " 3" And ADDEDBYWHOM(21) = 8 Then
            box21.Image = b23
        End If
        If TEXTBOXARRAY(22) = " 3" And ADDEDBYWHOM(22) = 8 Then
            box22.Image = b23
        End If
        If TEXTBOXARRAY(23) = " 3" And ADDEDBYWHOM(23) = 8 Then
            box23.Image = b23
        End If
        If TEXTBOXARRAY(24) = " 3" And ADDEDBYWHOM(24) = 8 Then
            box24.Image = b23
        End If
        ' The handler sees only the values present while it runs. If cell 25 gets " 3" and value 8
        ' after the click, box25 is not drawn until this handler runs again.
        If TEXTBOXARRAY(25) = " 3" And ADDEDBYWHOM(25) = 8 Then
            box25.Image = b23
        End If
        If TEXTBOXARRAY(26) = " 3" And ADDEDBYWHOM(26) = 8 Then
            box26.Image = b23
        End If
        If TEXTBOXARRAY(27) = " 3" And ADDEDBYWHOM(27) = 8 Then
            box27.Image = b23
        End If
        If TEXTBOXARRAY(28) = " 3" And ADDEDBYWHOM(28) = 8 Then
            box28.Image = b23
        End If
        ' Which picture each digit shows is fixed by the b2d name on each assignment line. If b23
        ' were given a different image, every box drawn for " 3" would change with it, box29
        ' included, and no other block would be affected.
        If TEXTBOXARRAY(29) = " 3" And ADDEDBYWHOM(29) = 8 Then
            box29.Image = b23
        End If
        If TEXTBOXARRAY(30) = " 3" And ADDEDBYWHOM(30) = 8 Then
            box30.Image = b23
        End If
        If TEXTBOXARRAY(31) = " 3" And ADDEDBYWHOM(31) = 8 Then
            box31.Image = b23
        End If
        If TEXTBOXARRAY(32) = " 3" And ADDEDBYWHOM(32) = 8 Then
            box32.Image = b23
        End If
        If TEXTBOXARRAY(33) = " 3" And ADDEDBYWHOM(33) = 8 Then
            box33.Image = b23
        End If
        If TEXTBOXARRAY(34) = " 3" And ADDEDBYWHOM(34) = 8 Then
            box34.Image = b23
        End If
        If TEXTBOXARRAY(35) = " 3" And ADDEDBYWHOM(35) = 8 Then
            box35.Image = b23
        End If
        If TEXTBOXARRAY(36) = " 3" And ADDEDBYWHOM(36) = 8 Then
            box36.Image = b23
        End If
        If TEXTBOXARRAY(37) = " 3" And ADDEDBYWHOM(37) = 8 Then
            box37.Image = b23
        End If
        If TEXTBOXARRAY(38) = " 3" And ADDEDBYWHOM(38) = 8 Then
            box38.Image = b23
        End If
        If TEXTBOXARRAY(39) = " 3" And ADDEDBYWHOM(39) = 8 Then
            box39.Image = b23
        End If
        If TEXTBOXARRAY(40) = " 3" And ADDEDBYWHOM(40) = 8 Then
            box40.Image = b23
        End If
        ' With a full grid in which all 81 entries hold a digit and have value 8, each box
        ' receives exactly one picture, spread over the nine blocks. box41 receives its picture
        ' here only if its digit is 3.
        If TEXTBOXARRAY(41) = " 3" And ADDEDBYWHOM(41) = 8 Then
            box41.Image = b23
        End If
        If TEXTBOXARRAY(42) = " 3" And ADDEDBYWHOM(42) = 8 Then
            box42.Image = b23
        End If
        If TEXTBOXARRAY(43) = " 3" And ADDEDBYWHOM(43) = 8 Then
            box43.Image = b23
        End If
        If TEXTBOXARRAY(44) = " 3" And ADDEDBYWHOM(44) = 8 Then
            box44.Image = b23
        End If
        If TEXTBOXARRAY(45) = " 3" And ADDEDBYWHOM(45) = 8 Then
            box45.Image = b23
        End If
        If TEXTBOXARRAY(46) = " 3" And ADDEDBYWHOM(46) = 8 Then
            box46.Image = b23
        End If
        If TEXTBOXARRAY(47) = " 3" And ADDEDBYWHOM(47) = 8 Then
            box47.Image = b23
        End If
        If TEXTBOXARRAY(48) = " 3" And ADDEDBYWHOM(48) = 8 Then
            box48.Image = b23
        End If
        If TEXTBOXARRAY(49) = " 3" And ADDEDBYWHOM(49) = 8 Then
            box49.Image = b23
        End If
        If TEXTBOXARRAY(50) = " 3" And ADDEDBYWHOM(50) = 8 Then
            box50.Image = b23
        End If
        If TEXTBOXARRAY(51) = " 3" And ADDEDBYWHOM(51) = 8 Then
            box51.Image = b23
        End If
        If TEXTBOXARRAY(52) = " 3" And ADDEDBYWHOM(52) = 8 Then
            box52.Image = b23
        End If
        If TEXTBOXARRAY(53) = " 3" And ADDEDBYWHOM(53) = 8 Then
            box53.Image = b23
        End If
        If TEXTBOXARRAY(54) = " 3" And ADDEDBYWHOM(54) = 8 Then
            box54.Image = b23
        End If
        ' If an exception is raised at this point in the digit 3 block, blocks 1 and 2 have been
        ' applied in full, along with cells 1 to 54 of this block. Cells 55 to 81 of this block
        ' and all of blocks 4 to 9 are not applied.
        If TEXTBOXARRAY(55) = " 3" And ADDEDBYWHOM(55) = 8 Then
            box55.Image = b23
        End If
        If TEXTBOXARRAY(56) = " 3" And ADDEDBYWHOM(56) = 8 Then
            box56.Image = b23
        End If
        If TEXTBOXARRAY(57) = " 3" And ADDEDBYWHOM(57) = 8 Then
            box57.Image = b23
        End If
        If TEXTBOXARRAY(58) = " 3" And ADDEDBYWHOM(58) = 8 Then
            box58.Image = b23
        End If
        If TEXTBOXARRAY(59) = " 3" And ADDEDBYWHOM(59) = 8 Then
            box59.Image = b23
        End If
        If TEXTBOXARRAY(60) = " 3" And ADDEDBYWHOM(60) = 8 Then
            box60.Image = b23
        End If
        If TEXTBOXARRAY(61) = " 3" And ADDEDBYWHOM(61) = 8 Then
            box61.Image = b23
        End If
        If TEXTBOXARRAY(62) = " 3" And ADDEDBYWHOM(62) = 8 Then
            box62.Image = b23
        End If
        If TEXTBOXARRAY(63) = " 3" And ADDEDBYWHOM(63) = 8 Then
            box63.Image = b23
        End If
        If TEXTBOXARRAY(64) = " 3" And ADDEDBYWHOM(64) = 8 Then
            box64.Image = b23
        End If
        If TEXTBOXARRAY(65) = " 3" And ADDEDBYWHOM(65) = 8 Then
            box65.Image = b23
        End If
        If TEXTBOXARRAY(66) = " 3" And ADDEDBYWHOM(66) = 8 Then
            box66.Image = b23
        End If
        ' Cell 67 is test 162 + 67 = 229 of 729, so just under a third of the handler's tests have
        ' run by this point.
        If TEXTBOXARRAY(67) = " 3" And ADDEDBYWHOM(67) = 8 Then
            box67.Image = b23
        End If
        If TEXTBOXARRAY(68) = " 3" And ADDEDBYWHOM(68) = 8 Then
            box68.Image = b23
        End If
        If TEXTBOXARRAY(69) = " 3" And ADDEDBYWHOM(69) = 8 Then
            box69.Image = b23
        End If
        If TEXTBOXARRAY(70) = " 3" And ADDEDBYWHOM(70) = 8 Then
            box70.Image = b23
        End If
        If TEXTBOXARRAY(71) = " 3" And ADDEDBYWHOM(71) = 8 Then
            box71.Image = b23
        End If
        If TEXTBOXARRAY(72) = " 3" And ADDEDBYWHOM(72) = 8 Then
            box72.Image = b23
        End If
        If TEXTBOXARRAY(73) = " 3" And ADDEDBYWHOM(73) = 8 Then
            box73.Image = b23
        End If
        If TEXTBOXARRAY(74) = " 3" And ADDEDBYWHOM(74) = 8 Then
            box74.Image = b23
        End If
        If TEXTBOXARRAY(75) = " 3" And ADDEDBYWHOM(75) = 8 Then
            box75.Image = b23
        End If
        If TEXTBOXARRAY(76) = " 3" And ADDEDBYWHOM(76) = 8 Then
            box76.Image = b23
        End If
        If TEXTBOXARRAY(77) = " 3" And ADDEDBYWHOM(77) = 8 Then
            box77.Image = b23
        End If
        If TEXTBOXARRAY(78) = " 3" And ADDEDBYWHOM(78) = 8 Then
            box78.Image = b23
        End If
        If TEXTBOXARRAY(79) = " 3" And ADDEDBYWHOM(79) = 8 Then
            box79.Image = b23
        End If
        If TEXTBOXARRAY(80) = " 3" And ADDEDBYWHOM(80) = 8 Then
            box80.Image = b23
        End If
        ' Cell 81 closes the digit 3 block at test 243, exactly one third of the 729 tests.
        If TEXTBOXARRAY(81) = " 3" And ADDEDBYWHOM(81) = 8 Then
            box81.Image = b23
        End If
        ' This is the digit 4 block, which draws b24. A box changed by an earlier block is never
        ' changed again here, because its text cannot also equal " 4".
        If TEXTBOXARRAY(1) = " 4" And ADDEDBYWHOM(1) = 8 Then
            box1.Image = b24
        End If
        ' The digit 4 block spans tests 244 to 324, so cell 2 is test 245. The value 8 is the same
        ' in every block and does not have to equal the digit: " 4" with value 8 gives b24, while
        ' " 4" with value 4 gives nothing.
        If TEXTBOXARRAY(2) = " 4" And ADDEDBYWHOM(2) = 8 Then
            box2.Image = b24
        End If
        If TEXTBOXARRAY(3) = " 4" And ADDEDBYWHOM(3) = 8 Then
            box3.Image = b24
        End If
        If TEXTBOXARRAY(4) = " 4" And ADDEDBYWHOM(4) = 8 Then
            box4.Image = b24
        End If
        If TEXTBOXARRAY(5) = " 4" And ADDEDBYWHOM(5) = 8 Then
            box5.Image = b24
        End If
        If TEXTBOXARRAY(6) = " 4" And ADDEDBYWHOM(6) = 8 Then
            box6.Image = b24
        End If
        If TEXTBOXARRAY(7) = " 4" And ADDEDBYWHOM(7) = 8 Then
            box7.Image = b24
        End If
        If TEXTBOXARRAY(8) = " 4" And ADDEDBYWHOM(8) = 8 Then
            box8.Image = b24
        End If
        If TEXTBOXARRAY(9) = " 4" And ADDEDBYWHOM(9) = 8 Then
            box9.Image = b24
        End If
        If TEXTBOXARRAY(10) = " 4" And ADDEDBYWHOM(10) = 8 Then
            ' Once box10 is drawn here, the blocks for digits 5 to 9 still run their cell 10
            ' tests, but each fails on the text. So b24 is what box10 shows when the handler ends.
            box10.Image = b24
        End If
        If TEXTBOXARRAY(11) = " 4" And ADDEDBYWHOM(11) = 8 Then
            box11.Image = b24
        End If
        If TEXTBOXARRAY(12) = " 4" And ADDEDBYWHOM(12) = 8 Then
            box12.Image = b24
        End If
        If TEXTBOXARRAY(13) = " 4" And ADDEDBYWHOM(13) = 8 Then
            box13.Image = b24
        End If
        If TEXTBOXARRAY(14) = " 4" And ADDEDBYWHOM(14) = 8 Then
            box14.Image = b24
        End If
        If TEXTBOXARRAY(15) = " 4" And ADDEDBYWHOM(15) = 8 Then
            box15.Image = b24
        End If
        If TEXTBOXARRAY(16) = " 4" And ADDEDBYWHOM(16) = 8 Then
            box16.Image = b24
        End If
        If TEXTBOXARRAY(17) = " 4" And ADDEDBYWHOM(17) = 8 Then
            box17.Image = b24
        End If
        If TEXTBOXARRAY(18) = " 4" And ADDEDBYWHOM(18) = 8 Then
            box18.Image = b24
        End If
        If TEXTBOXARRAY(19) = " 4" And ADDEDBYWHOM(19) = 8 Then
            box19.Image = b24
        End If
        If TEXTBOXARRAY(20) = " 4" And ADDEDBYWHOM(20) = 8 Then
            box20.Image = b24
        End If
        ' Several cells can take b24 in the same block. If cells 21, 25 and 60 all hold " 4" with
        ' value 8, box21, box25 and box60 get b24 at tests 264, 268 and 303.
        If TEXTBOXARRAY(21) = " 4" And ADDEDBYWHOM(21) = 8 Then
            box21.Image = b24
        End If
        If TEXTBOXARRAY(22) = " 4" And ADDEDBYWHOM(22) = 8 Then
            box22.Image = b24
        End If
        If TEXTBOXARRAY(23) = " 4" And ADDEDBYWHOM(23) = 8 Then
            box23.Image = b24
        End If
        If TEXTBOXARRAY(24) = " 4" And ADDEDBYWHOM(24) = 8 Then
            box24.Image = b24
        End If
        If TEXTBOXARRAY(25) = " 4" And ADDEDBYWHOM(25) = 8 Then
            box25.Image = b24
        End If
        If TEXTBOXARRAY(26) = " 4" And ADDEDBYWHOM(26) = 8 Then
            box26.Image = b24
        End If
        If TEXTBOXARRAY(27) = " 4" And ADDEDBYWHOM(27) = 8 Then
            box27.Image = b24
        End If
        If TEXTBOXARRAY(28) = " 4" And ADDEDBYWHOM(28) = 8 Then
            box28.Image = b24
        End If
        If TEXTBOXARRAY(29) = " 4" And ADDEDBYWHOM(29) = 8 Then
            box29.Image = b24
        End If
        If TEXTBOXARRAY(30) = " 4" And ADDEDBYWHOM(30) = 8 Then
            box30.Image = b24
        End If
        If TEXTBOXARRAY(31) = " 4" And ADDEDBYWHOM(31) = 8 Then
            box31.Image = b24
        End If
        If TEXTBOXARRAY(32) = " 4" And ADDEDBYWHOM(32) = 8 Then
            box32.Image = b24
        End If
        If TEXTBOXARRAY(33) = " 4" And ADDEDBYWHOM(33) = 8 Then
            box33.Image = b24
        End If
        ' Cell 34 lies in the fourth run of nine, cells 28 to 36. The handler reads no row or
        ' column, only the index, so box34 is drawn from entries 34 alone, at test 277.
        If TEXTBOXARRAY(34) = " 4" And ADDEDBYWHOM(34) = 8 Then
            box34.Image = b24
        End If
        If TEXTBOXARRAY(35) = " 4" And ADDEDBYWHOM(35) = 8 Then
            box35.Image = b24
        End If
        If TEXTBOXARRAY(36) = " 4" And ADDEDBYWHOM(36) = 8 Then
            box36.Image = b24
        End If
        If TEXTBOXARRAY(37) = " 4" And ADDEDBYWHOM(37) = 8 Then
            box37.Image = b24
        End If
        If TEXTBOXARRAY(38) = " 4" And ADDEDBYWHOM(38) = 8 Then
            box38.Image = b24
        End If
        If TEXTBOXARRAY(39) = " 4" And ADDEDBYWHOM(39) = 8 Then
            box39.Image = b24
        End If
        If TEXTBOXARRAY(40) = " 4" And ADDEDBYWHOM(40) = 8 Then
            box40.Image = b24
        End If
        If TEXTBOXARRAY(41) = " 4" And ADDEDBYWHOM(41) = 8 Then
            box41.Image = b24
        End If
        If TEXTBOXARRAY(42) = " 4" And ADDEDBYWHOM(42) = 8 Then
            box42.Image = b24
        End If
        If TEXTBOXARRAY(43) = " 4" And ADDEDBYWHOM(43) = 8 Then
            box43.Image = b24
        End If
        If TEXTBOXARRAY(44) = " 4" And ADDEDBYWHOM(44) = 8 Then
            box44.Image = b24
        End If
        If TEXTBOXARRAY(45) = " 4" And ADDEDBYWHOM(45) = 8 Then
            box45.Image = b24
        End If
        ' Each click makes 729 text comparisons and 729 value comparisons, 1458 in all, plus one
        ' Image assignment per qualifying cell. Cell 46 here accounts for test 289.
        If TEXTBOXARRAY(46) = " 4" And ADDEDBYWHOM(46) = 8 Then
            box46.Image = b24
        End If
        If TEXTBOXARRAY(47) = " 4" And ADDEDBYWHOM(47) = 8 Then
            box47.Image = b24
        End If
        If TEXTBOXARRAY(48) = " 4" And ADDEDBYWHOM(48) = 8 Then
            box48.Image = b24
        End If
        If TEXTBOXARRAY(49) = " 4" And ADDEDBYWHOM(49) = 8 Then
            box49.Image = b24
        End If
        If TEXTBOXARRAY(50) = " 4" And ADDEDBYWHOM(50) = 8 Then
            box50.Image = b24
        End If
        If TEXTBOXARRAY(51) = " 4" And ADDEDBYWHOM(51) = 8 Then
            box51.Image = b24
        End If
        If TEXTBOXARRAY(52) = " 4" And ADDEDBYWHOM(52) = 8 Then
            box52.Image = b24
        End If
        If TEXTBOXARRAY(53) = " 4" And ADDEDBYWHOM(53) = 8 Then
            box53.Image = b24
        End If
        If TEXTBOXARRAY(54) = " 4" And ADDEDBYWHOM(54) = 8 Then
            box54.Image = b24
        End If
        If TEXTBOXARRAY(55) = " 4" And ADDEDBYWHOM(55) = 8 Then
            box55.Image = b24
        End If
        If TEXTBOXARRAY(56) = " 4" And ADDEDBYWHOM(56) = 8 Then
            box56.Image = b24
        End If
        If TEXTBOXARRAY(57) = " 4" And ADDEDBYWHOM(57) = 8 Then
            box57.Image = b24
        End If
        If TEXTBOXARRAY(58) = " 4" And ADDEDBYWHOM(58) = 8 Then
            box58.Image = b24
        End If
        ' Only indexes 1 to 81 are read. If the arrays are longer, entries beyond 81 have no box
        ' and no effect. Cell 59 here is test 302.
        If TEXTBOXARRAY(59) = " 4" And ADDEDBYWHOM(59) = 8 Then
            box59.Image = b24
        End If
        If TEXTBOXARRAY(60) = " 4" And ADDEDBYWHOM(60) = 8 Then
            box60.Image = b24
        End If
        If TEXTBOXARRAY(61) = " 4" And ADDEDBYWHOM(61) = 8 Then
            box61.Image = b24
        End If
        If TEXTBOXARRAY(62) = " 4" And ADDEDBYWHOM(62) = 8 Then
            box62.Image = b24
        End If
        If TEXTBOXARRAY(63) = " 4" And ADDEDBYWHOM(63) = 8 Then
            box63.Image = b24
        End If
        If TEXTBOXARRAY(64) = " 4" And ADDEDBYWHOM(64) = 8 Then
            box64.Image = b24
        End If
        If TEXTBOXARRAY(65) = " 4" And ADDEDBYWHOM(65) = 8 Then
            box65.Image = b24
        End If
        If TEXTBOXARRAY(66) = " 4" And ADDEDBYWHOM(66) = 8 Then
            box66.Image = b24
        End If
        If TEXTBOXARRAY(67) = " 4" And ADDEDBYWHOM(67) = 8 Then
            box67.Image = b24
        End If
        If TEXTBOXARRAY(68) = " 4" And ADDEDBYWHOM(68) = 8 Then
            box68.Image = b24
        End If
        If TEXTBOXARRAY(69) = " 4" And ADDEDBYWHOM(69) = 8 Then
            box69.Image = b24
        End If
        If TEXTBOXARRAY(70) = " 4" And ADDEDBYWHOM(70) = 8 Then
            box70.Image = b24
        End If
        If TEXTBOXARRAY(71) = " 4" And ADDEDBYWHOM(71) = 8 Then
            box71.Image = b24
        End If
        ' Cell 72 closes the eighth run of nine and is test 315. With " 4" and value 8 it gets b24
        ' here, and the run it belongs to plays no part in the test.
        If TEXTBOXARRAY(72) = " 4" And ADDEDBYWHOM(72) = 8 Then
            box72.Image = b24
        End If
        If TEXTBOXARRAY(73) = " 4" And ADDEDBYWHOM(73) = 8 Then
            box73.Image = b24
        End If
        If TEXTBOXARRAY(74) = " 4" And ADDEDBYWHOM(74) = 8 Then
            box74.Image = b24
        End If
        If TEXTBOXARRAY(75) = " 4" And ADDEDBYWHOM(75) = 8 Then
            box75.Image = b24
        End If
        If TEXTBOXARRAY(76) = " 4" And ADDEDBYWHOM(76) = 8 Then
            box76.Image = b24
        End If
        If TEXTBOXARRAY(77) = " 4" And ADDEDBYWHOM(77) = 8 Then
            box77.Image = b24
        End If
        If TEXTBOXARRAY(78) = " 4" And ADDEDBYWHOM(78) = 8 Then
            box78.Image = b24
        End If
        If TEXTBOXARRAY(79) = " 4" And ADDEDBYWHOM(79) = 8 Then
            box79.Image = b24
        End If
        If TEXTBOXARRAY(80) = " 4" And ADDEDBYWHOM(80) = 8 Then
            box80.Image = b24
        End If
        ' Cell 81 closes the digit 4 block at test 324, four ninths of the way through the
        ' handler.
        If TEXTBOXARRAY(81) = " 4" And ADDEDBYWHOM(81) = 8 Then
            box81.Image = b24
        End If
        ' This is the digit 5 block, which draws b25. For example, cell 41 holding " 5" with
        ' ADDEDBYWHOM(41) = 8 gets b25. The same cell holding "5" without the leading space is
        ' skipped by every block.
        If TEXTBOXARRAY(1) = " 5" And ADDEDBYWHOM(1) = 8 Then
            box1.Image = b25
        End If
        ' The digit 5 block spans tests 325 to 405, and cell 2 is test 327. Each assignment
        ' replaces the box's single Image, so a cell that showed other digits on earlier clicks
        ' and now holds " 5" with value 8 shows only b25.
        If TEXTBOXARRAY(2) = " 5" And ADDEDBYWHOM(2) = 8 Then
            box2.Image = b25
        End If
        If TEXTBOXARRAY(3) = " 5" And ADDEDBYWHOM(3) = 8 Then
            box3.Image = b25
        End If
        If TEXTBOXARRAY(4) = " 5" And ADDEDBYWHOM(4) = 8 Then
            box4.Image = b25
        End If
        If TEXTBOXARRAY(5) = " 5" And ADDEDBYWHOM(5) = 8 Then
            box5.Image = b25
        End If
        If TEXTBOXARRAY(6) = " 5" And ADDEDBYWHOM(6) = 8 Then
            box6.Image = b25
        End If
        If TEXTBOXARRAY(7) = " 5" And ADDEDBYWHOM(7) = 8 Then
            box7.Image = b25
        End If
        If TEXTBOXARRAY(8) = " 5" And ADDEDBYWHOM(8) = 8 Then
            box8.Image = b25
        End If
        If TEXTBOXARRAY(9) = " 5" And ADDEDBYWHOM(9) = 8 Then
            box9.Image = b25
        End If
        If TEXTBOXARRAY(10) = " 5" And ADDEDBYWHOM(10) = 8 Then
            box10.Image = b25
        End If
        ' Digits 1 to 4 have already had their turn at cell 11, at tests 11, 92, 173 and 254. This
        ' is test 335, and a cell holding " 5" with value 8 was skipped at all four of those
        ' tests.
        If TEXTBOXARRAY(11) = " 5" And ADDEDBYWHOM(11) = 8 Then
            box11.Image = b25
        End If
        If TEXTBOXARRAY(12) = " 5" And ADDEDBYWHOM(12) = 8 Then
            box12.Image = b25
        End If
        If TEXTBOXARRAY(13) = " 5" And ADDEDBYWHOM(13) = 8 Then
            box13.Image = b25
        End If
        If TEXTBOXARRAY(14) = " 5" And ADDEDBYWHOM(14) = 8 Then
            box14.Image = b25
        End If
        If TEXTBOXARRAY(15) = " 5" And ADDEDBYWHOM(15) = 8 Then
            box15.Image = b25
        End If
        If TEXTBOXARRAY(16) = " 5" And ADDEDBYWHOM(16) = 8 Then
            box16.Image = b25
        End If
        If TEXTBOXARRAY(17) = " 5" And ADDEDBYWHOM(17) = 8 Then
            box17.Image = b25
        End If
        If TEXTBOXARRAY(18) = " 5" And ADDEDBYWHOM(18) = 8 Then
            box18.Image = b25
        End If
        If TEXTBOXARRAY(19) = " 5" And ADDEDBYWHOM(19) = 8 Then
            box19.Image = b25
        End If
        If TEXTBOXARRAY(20) = " 5" And ADDEDBYWHOM(20) = 8 Then
            box20.Image = b25
        End If
        If TEXTBOXARRAY(21) = " 5" And ADDEDBYWHOM(21) = 8 Then
            box21.Image = b25
        End If
        If TEXTBOXARRAY(22) = " 5" And ADDEDBYWHOM(22) = 8 Then
            box22.Image = b25
        End If
        ' If setting box23.Image throws here, blocks 1 to 4 are fully applied, along with cells 1
        ' to 22 of this block, and the rest never runs. The next click starts again from cell 1 of
        ' the digit 1 block.
        If TEXTBOXARRAY(23) = " 5" And ADDEDBYWHOM(23) = 8 Then
            box23.Image = b25
        End If
        If TEXTBOXARRAY(24) = " 5" And ADDEDBYWHOM(24) = 8 Then
            box24.Image = b25
        End If
        If TEXTBOXARRAY(25) = " 5" And ADDEDBYWHOM(25) = 8 Then
            box25.Image = b25
        End If
        If TEXTBOXARRAY(26) = " 5" And ADDEDBYWHOM(26) = 8 Then
            box26.Image = b25
        End If
        If TEXTBOXARRAY(27) = " 5" And ADDEDBYWHOM(27) = 8 Then
            box27.Image = b25
        End If
        If TEXTBOXARRAY(28) = " 5" And ADDEDBYWHOM(28) = 8 Then
            box28.Image = b25
        End If
        If TEXTBOXARRAY(29) = " 5" And ADDEDBYWHOM(29) = 8 Then
            box29.Image = b25
        End If
        If TEXTBOXARRAY(30) = " 5" And ADDEDBYWHOM(30) = 8 Then
            box30.Image = b25
        End If
        If TEXTBOXARRAY(31) = " 5" And ADDEDBYWHOM(31) = 8 Then
            box31.Image = b25
        End If
        If TEXTBOXARRAY(32) = " 5" And ADDEDBYWHOM(32) = 8 Then
            box32.Image = b25
        End If
        If TEXTBOXARRAY(33) = " 5" And ADDEDBYWHOM(33) = 8 Then
            box33.Image = b25
        End If
        If TEXTBOXARRAY(34) = " 5" And ADDEDBYWHOM(34) = 8 Then
            box34.Image = b25
        End If
        If TEXTBOXARRAY(35) = " 5" And ADDEDBYWHOM(35) = 8 Then
            box35.Image = b25
        End If
        If TEXTBOXARRAY(36) = " 5" And ADDEDBYWHOM(36) = 8 Then
            box36.Image = b25
        End If
        If TEXTBOXARRAY(37) = " 5" And ADDEDBYWHOM(37) = 8 Then
            box37.Image = b25
        End If
        ' Pictures change only when the handler runs. If cell 38 held " 5" with value 0 on one
        ' click and the value becomes 8 before the next, box38 stays unchanged until that next
        ' click, which then draws b25.
        If TEXTBOXARRAY(38) = " 5" And ADDEDBYWHOM(38) = 8 Then
            box38.Image = b25
        End If
        If TEXTBOXARRAY(39) = " 5" And ADDEDBYWHOM(39) = 8 Then
            box39.Image = b25
        End If
        If TEXTBOXARRAY(40) = " 5" And ADDEDBYWHOM(40) = 8 Then
            box40.Image = b25
        End If
        ' Cell 41 here is test 365 of 729, the first test of the second half. The handler's
        ' halfway point falls between cells 40 and 41 of the digit 5 block.
        If TEXTBOXARRAY(41) = " 5" And ADDEDBYWHOM(41) = 8 Then
            box41.Image = b25
        End If
        If TEXTBOXARRAY(42) = " 5" And ADDEDBYWHOM(42) = 8 Then
            box42.Image = b25
        End If
        If TEXTBOXARRAY(43) = " 5" And ADDEDBYWHOM(43) = 8 Then
            box43.Image = b25
        End If
        If TEXTBOXARRAY(44) = " 5" And ADDEDBYWHOM(44) = 8 Then
            box44.Image = b25
        End If
        If TEXTBOXARRAY(45) = " 5" And ADDEDBYWHOM(45) = 8 Then
            box45.Image = b25
        End If
        If TEXTBOXARRAY(46) = " 5" And ADDEDBYWHOM(46) = 8 Then
            box46.Image = b25
        End If
        If TEXTBOXARRAY(47) = " 5" And ADDEDBYWHOM(47) = 8 Then
            box47.Image = b25
        End If
        If TEXTBOXARRAY(48) = " 5" And ADDEDBYWHOM(48) = 8 Then
            box48.Image = b25
        End If
        If TEXTBOXARRAY(49) = " 5" And ADDEDBYWHOM(49) = 8 Then
            box49.Image = b25
        End If
        If TEXTBOXARRAY(50) = " 5" And ADDEDBYWHOM(50) = 8 Then
            box50.Image = b25
        End If
        If TEXTBOXARRAY(51) = " 5" And ADDEDBYWHOM(51) = 8 Then
            box51.Image = b25
        End If
        If TEXTBOXARRAY(52) = " 5" And ADDEDBYWHOM(52) = 8 Then
            box52.Image = b25
        End If
        If TEXTBOXARRAY(53) = " 5" And ADDEDBYWHOM(53) = 8 Then
            box53.Image = b25
        End If
        If TEXTBOXARRAY(54) = " 5" And ADDEDBYWHOM(54) = 8 Then
            box54.Image = b25
        End If
        If TEXTBOXARRAY(55) = " 5" And ADDEDBYWHOM(55) = 8 Then
            box55.Image = b25
        End If
        If TEXTBOXARRAY(56) = " 5" And ADDEDBYWHOM(56) = 8 Then
            box56.Image = b25
        End If
        If TEXTBOXARRAY(57) = " 5" And ADDEDBYWHOM(57) = 8 Then
            box57.Image = b25
        End If
        If TEXTBOXARRAY(58) = " 5" And ADDEDBYWHOM(58) = 8 Then
            box58.Image = b25
        End If
        If TEXTBOXARRAY(59) = " 5" And ADDEDBYWHOM(59) = 8 Then
            box59.Image = b25
        End If
        If TEXTBOXARRAY(60) = " 5" And ADDEDBYWHOM(60) = 8 Then
            box60.Image = b25
        End If
        If TEXTBOXARRAY(61) = " 5" And ADDEDBYWHOM(61) = 8 Then
            box61.Image = b25
        End If
        ' The name b25 appears on all 81 assignment lines of this block. Changing the picture for
        ' digit 5 therefore means editing it in 81 places or changing what b25 refers to.
        If TEXTBOXARRAY(62) = " 5" And ADDEDBYWHOM(62) = 8 Then
            box62.Image = b25
        End If
        If TEXTBOXARRAY(63) = " 5" And ADDEDBYWHOM(63) = 8 Then
            box63.Image = b25
        End If
        If TEXTBOXARRAY(64) = " 5" And ADDEDBYWHOM(64) = 8 Then
            box64.Image = b25
        End If
        If TEXTBOXARRAY(65) = " 5" And ADDEDBYWHOM(65) = 8 Then
            box65.Image = b25
        End If
        If TEXTBOXARRAY(66) = " 5" And ADDEDBYWHOM(66) = 8 Then
            box66.Image = b25
        End If
        If TEXTBOXARRAY(67) = " 5" And ADDEDBYWHOM(67) = 8 Then
            box67.Image = b25
        End If
        If TEXTBOXARRAY(68) = " 5" And ADDEDBYWHOM(68) = 8 Then
            box68.Image = b25
        End If
        If TEXTBOXARRAY(69) = " 5" And ADDEDBYWHOM(69) = 8 Then
            box69.Image = b25
        End If
        If TEXTBOXARRAY(70) = " 5" And ADDEDBYWHOM(70) = 8 Then
            box70.Image = b25
        End If
        If TEXTBOXARRAY(71) = " 5" And ADDEDBYWHOM(71) = 8 Then
            box71.Image = b25
        End If
        If TEXTBOXARRAY(72) = " 5" And ADDEDBYWHOM(72) = 8 Then
            box72.Image = b25
        End If
        If TEXTBOXARRAY(73) = " 5" And ADDEDBYWHOM(73) = 8 Then
            box73.Image = b25
        End If
        ' Because Option Explicit is On, every name used here, from TEXTBOXARRAY and ADDEDBYWHOM
        ' to box74 and b25, must be declared elsewhere in the class. A misspelt box name is a
        ' compile error rather than a new variable.
        If TEXTBOXARRAY(74) = " 5" And ADDEDBYWHOM(74) = 8 Then
            box74.Image = b25
        End If
        If TEXTBOXARRAY(75) = " 5" And ADDEDBYWHOM(75) = 8 Then
            box75.Image = b25
        End If
        If TEXTBOXARRAY(76) = " 5" And ADDEDBYWHOM(76) = 8 Then
            box76.Image = b25
        End If
        If TEXTBOXARRAY(77) = " 5" And ADDEDBYWHOM(77) = 8 Then
            box77.Image = b25
        End If
        If TEXTBOXARRAY(78) = " 5" And ADDEDBYWHOM(78) = 8 Then
            box78.Image = b25
        End If
        If TEXTBOXARRAY(79) = " 5" And ADDEDBYWHOM(79) = 8 Then
            box79.Image = b25
        End If
        If TEXTBOXARRAY(80) = " 5" And ADDEDBYWHOM(80) = 8 Then
            box80.Image = b25
        End If
        ' Cell 81 closes the digit 5 block at test 405, leaving the blocks for digits 6 to 9, 324
        ' tests in all.
        If TEXTBOXARRAY(81) = " 5" And ADDEDBYWHOM(81) = 8 Then
            box81.Image = b25
        End If
        ' This is the digit 6 block, which draws b26. It has the same exact-text and value-8 rule,
        ' and cells 1 to 81 are each tested once.
        If TEXTBOXARRAY(1) = " 6" And ADDEDBYWHOM(1) = 8 Then
            box1.Image = b26
        End If
        ' The digit 6 block spans tests 406 to 486, so cell 2 here is test 407. The " 6" test is
        ' separate from the " 9" test in the last block: a cell holding " 6" is drawn here and
        ' skipped at test 650.
        If TEXTBOXARRAY(2) = " 6" And ADDEDBYWHOM(2) = 8 Then
            box2.Image = b26
        End If
        If TEXTBOXARRAY(3) = " 6" And ADDEDBYWHOM(3) = 8 Then
            box3.Image = b26
        End If
        If TEXTBOXARRAY(4) = " 6" And ADDEDBYWHOM(4) = 8 Then
            box4.Image = b26
        End If
        If TEXTBOXARRAY(5) = " 6" And ADDEDBYWHOM(5) = 8 Then
            box5.Image = b26
        End If
        If TEXTBOXARRAY(6) = " 6" And ADDEDBYWHOM(6) = 8 Then
            box6.Image = b26
        End If
        If TEXTBOXARRAY(7) = " 6" And ADDEDBYWHOM(7) = 8 Then
            box7.Image = b26
        End If
        If TEXTBOXARRAY(8) = " 6" And ADDEDBYWHOM(8) = 8 Then
            box8.Image = b26
        End If
        If TEXTBOXARRAY(9) = " 6" And ADDEDBYWHOM(9) = 8 Then
            box9.Image = b26
        End If
        If TEXTBOXARRAY(10) = " 6" And ADDEDBYWHOM(10) = 8 Then
            box10.Image = b26
        End If
        If TEXTBOXARRAY(11) = " 6" And ADDEDBYWHOM(11) = 8 Then
            box11.Image = b26
        End If
        ' Cell 12 is test 417. If box12 had shown b23 since an earlier click and cell 12 now holds
        ' " 6" with value 8, b26 replaces b23 here. The earlier picture is simply overwritten,
        ' with no step that removes it first.
        If TEXTBOXARRAY(12) = " 6" And ADDEDBYWHOM(12) = 8 Then
            box12.Image = b26
        End If
        If TEXTBOXARRAY(13) = " 6" And ADDEDBYWHOM(13) = 8 Then
            box13.Image = b26
        End If
        If TEXTBOXARRAY(14) = " 6" And ADDEDBYWHOM(14) = 8 Then
            box14.Image = b26
        End If
        If TEXTBOXARRAY(15) = " 6" And ADDEDBYWHOM(15) = 8 Then
            box15.Image = b26
        End If
        If TEXTBOXARRAY(16) = " 6" And ADDEDBYWHOM(16) = 8 Then
            box16.Image = b26
        End If
        If TEXTBOXARRAY(17) = " 6" And ADDEDBYWHOM(17) = 8 Then
            box17.Image = b26
        End If
        If TEXTBOXARRAY(18) = " 6" And ADDEDBYWHOM(18) = 8 Then
            box18.Image = b26
        End If
        If TEXTBOXARRAY(19) = " 6" And ADDEDBYWHOM(19) = 8 Then
            box19.Image = b26
        End If
        If TEXTBOXARRAY(20) = " 6" And ADDEDBYWHOM(20) = 8 Then
            box20.Image = b26
        End If
        If TEXTBOXARRAY(21) = " 6" And ADDEDBYWHOM(21) = 8 Then
            box21.Image = b26
        End If
        If TEXTBOXARRAY(22) = " 6" And ADDEDBYWHOM(22) = 8 Then
            box22.Image = b26
        End If
        If TEXTBOXARRAY(23) = " 6" And ADDEDBYWHOM(23) = 8 Then
            box23.Image = b26
        End If
        ' And gives True only when both sides are True, so cell 24 has four cases. " 6" with value
        ' 8 draws b26. " 6" with another value, another text with 8, and another text with another
        ' value all leave box24 alone.
        If TEXTBOXARRAY(24) = " 6" And ADDEDBYWHOM(24) = 8 Then
            box24.Image = b26
        End If
        If TEXTBOXARRAY(25) = " 6" And ADDEDBYWHOM(25) = 8 Then
            box25.Image = b26
        End If
        If TEXTBOXARRAY(26) = " 6" And ADDEDBYWHOM(26) = 8 Then
            box26.Image = b26
        End If
        If TEXTBOXARRAY(27) = " 6" And ADDEDBYWHOM(27) = 8 Then
            box27.Image = b26
        End If
        If TEXTBOXARRAY(28) = " 6" And ADDEDBYWHOM(28) = 8 Then
            box28.Image = b26
        End If
        If TEXTBOXARRAY(29) = " 6" And ADDEDBYWHOM(29) = 8 Then
            box29.Image = b26
        End If
        If TEXTBOXARRAY(30) = " 6" And ADDEDBYWHOM(30) = 8 Then
            box30.Image = b26
        End If
        If TEXTBOXARRAY(31) = " 6" And ADDEDBYWHOM(31) = 8 Then
            box31.Image = b26
        End If
        If TEXTBOXARRAY(32) = " 6" And ADDEDBYWHOM(32) = 8 Then
            box32.Image = b26
        End If
        If TEXTBOXARRAY(33) = " 6" And ADDEDBYWHOM(33) = 8 Then
            box33.Image = b26
        End If
        If TEXTBOXARRAY(34) = " 6" And ADDEDBYWHOM(34) = 8 Then
            box34.Image = b26
        End If
        If TEXTBOXARRAY(35) = " 6" And ADDEDBYWHOM(35) = 8 Then
            box35.Image = b26
        End If
        ' Cell 36 is test 441. If it holds " 6" with value 8, box36 is drawn here and then skipped
        ' by blocks 7, 8 and 9 at tests 522, 603 and 684.
        If TEXTBOXARRAY(36) = " 6" And ADDEDBYWHOM(36) = 8 Then
            box36.Image = b26
        End If
        If TEXTBOXARRAY(37) = " 6" And ADDEDBYWHOM(37) = 8 Then
            box37.Image = b26
        End If
        If TEXTBOXARRAY(38) = " 6" And ADDEDBYWHOM(38) = 8 Then
            box38.Image = b26
        End If
        If TEXTBOXARRAY(39) = " 6" And ADDEDBYWHOM(39) = 8 Then
            box39.Image = b26
        End If
        If TEXTBOXARRAY(40) = " 6" And ADDEDBYWHOM(40) = 8 Then
            box40.Image = b26
        End If
        If TEXTBOXARRAY(41) = " 6" And ADDEDBYWHOM(41) = 8 Then
            box41.Image = b26
        End If
        If TEXTBOXARRAY(42) = " 6" And ADDEDBYWHOM(42) = 8 Then
            box42.Image = b26
        End If
        If TEXTBOXARRAY(43) = " 6" And ADDEDBYWHOM(43) = 8 Then
            box43.Image = b26
        End If
        If TEXTBOXARRAY(44) = " 6" And ADDEDBYWHOM(44) = 8 Then
            box44.Image = b26
        End If
        If TEXTBOXARRAY(45) = " 6" And ADDEDBYWHOM(45) = 8 Then
            box45.Image = b26
        End If
        If TEXTBOXARRAY(46) = " 6" And ADDEDBYWHOM(46) = 8 Then
            box46.Image = b26
        End If
        If TEXTBOXARRAY(47) = " 6" And ADDEDBYWHOM(47) = 8 Then
            box47.Image = b26
        End If
        If TEXTBOXARRAY(48) = " 6" And ADDEDBYWHOM(48) = 8 Then
            box48.Image = b26
        End If
        If TEXTBOXARRAY(49) = " 6" And ADDEDBYWHOM(49) = 8 Then
            box49.Image = b26
        End If
        ' No earlier assignment on this click can have reached box50 when its text is " 6". That
        ' text failed all five earlier blocks, at tests 50, 131, 212, 293 and 374, so b26 at test
        ' 455 is its only assignment.
        If TEXTBOXARRAY(50) = " 6" And ADDEDBYWHOM(50) = 8 Then
            box50.Image = b26
        End If
        If TEXTBOXARRAY(51) = " 6" And ADDEDBYWHOM(51) = 8 Then
            box51.Image = b26
        End If
        If TEXTBOXARRAY(52) = " 6" And ADDEDBYWHOM(52) = 8 Then
            box52.Image = b26
        End If
        If TEXTBOXARRAY(53) = " 6" And ADDEDBYWHOM(53) = 8 Then
            box53.Image = b26
        End If
        If TEXTBOXARRAY(54) = " 6" And ADDEDBYWHOM(54) = 8 Then
            box54.Image = b26
        End If
        If TEXTBOXARRAY(55) = " 6" And ADDEDBYWHOM(55) = 8 Then
            box55.Image = b26
        End If
        If TEXTBOXARRAY(56) = " 6" And ADDEDBYWHOM(56) = 8 Then
            box56.Image = b26
        End If
        If TEXTBOXARRAY(57) = " 6" And ADDEDBYWHOM(57) = 8 Then
            box57.Image = b26
        End If
        If TEXTBOXARRAY(58) = " 6" And ADDEDBYWHOM(58) = 8 Then
            box58.Image = b26
        End If
        If TEXTBOXARRAY(59) = " 6" And ADDEDBYWHOM(59) = 8 Then
            box59.Image = b26
        End If
        If TEXTBOXARRAY(60) = " 6" And ADDEDBYWHOM(60) = 8 Then
            box60.Image = b26
        End If
        If TEXTBOXARRAY(61) = " 6" And ADDEDBYWHOM(61) = 8 Then
            box61.Image = b26
        End If
        If TEXTBOXARRAY(62) = " 6" And ADDEDBYWHOM(62) = 8 Then
            box62.Image = b26
        End If
        ' If box63 were Nothing, a click on which cell 63 holds " 6" with value 8 would stop at
        ' the assignment below. Every cell whose digit is 7, 8 or 9 would then keep its old
        ' picture on that click.
        If TEXTBOXARRAY(63) = " 6" And ADDEDBYWHOM(63) = 8 Then
            box63.Image = b26
        End If
        If TEXTBOXARRAY(64) = " 6" And ADDEDBYWHOM(64) = 8 Then
            box64.Image = b26
        End If
        If TEXTBOXARRAY(65) = " 6" And ADDEDBYWHOM(65) = 8 Then
            box65.Image = b26
        End If
        If TEXTBOXARRAY(66) = " 6" And ADDEDBYWHOM(66) = 8 Then
            box66.Image = b26
        End If
        If TEXTBOXARRAY(67) = " 6" And ADDEDBYWHOM(67) = 8 Then
            box67.Image = b26
        End If
        If TEXTBOXARRAY(68) = " 6" And ADDEDBYWHOM(68) = 8 Then
            box68.Image = b26
        End If
        If TEXTBOXARRAY(69) = " 6" And ADDEDBYWHOM(69) = 8 Then
            box69.Image = b26
        End If
        If TEXTBOXARRAY(70) = " 6" And ADDEDBYWHOM(70) = 8 Then
            box70.Image = b26
        End If
        If TEXTBOXARRAY(71) = " 6" And ADDEDBYWHOM(71) = 8 Then
            box71.Image = b26
        End If
        If TEXTBOXARRAY(72) = " 6" And ADDEDBYWHOM(72) = 8 Then
            box72.Image = b26
        End If
        If TEXTBOXARRAY(73) = " 6" And ADDEDBYWHOM(73) = 8 Then
            box73.Image = b26
        End If
        If TEXTBOXARRAY(74) = " 6" And ADDEDBYWHOM(74) = 8 Then
            box74.Image = b26
        End If
        ' Tests 406 to 480 have run by this point. After cell 81 the digit 6 block ends at test
        ' 486, and three blocks, 243 tests, remain.
        If TEXTBOXARRAY(75) = " 6" And ADDEDBYWHOM(75) = 8 Then
            box75.Image = b26
        End If
        If TEXTBOXARRAY(76) = " 6" And ADDEDBYWHOM(76) = 8 Then
            box76.Image = b26
        End If
        If TEXTBOXARRAY(77) = " 6" And ADDEDBYWHOM(77) = 8 Then
            box77.Image = b26
        End If
        If TEXTBOXARRAY(78) = " 6" And ADDEDBYWHOM(78) = 8 Then
            box78.Image = b26
        End If
        If TEXTBOXARRAY(79) = " 6" And ADDEDBYWHOM(79) = 8 Then
            box79.Image = b26
        End If
        If TEXTBOXARRAY(80) = " 6" And ADDEDBYWHOM(80) = 8 Then
            box80.Image = b26
        End If
        ' Cell 81 ends the digit 6 block at test 486, two thirds of the handler's 729 tests.
        If TEXTBOXARRAY(81) = " 6" And ADDEDBYWHOM(81) = 8 Then
            box81.Image = b26
        End If
        ' This is the digit 7 block, which draws b27. Each block is 81 independent tests with no
        ' early exit, so every cell is examined even after a match.
        If TEXTBOXARRAY(1) = " 7" And ADDEDBYWHOM(1) = 8 Then
            box1.Image = b27
        End If
        ' The digit 7 block spans tests 487 to 567, so cell 2 is test 488. A cell holding " 7"
        ' with value 8 is drawn with b27 whether it was blank before, held another digit, or
        ' already held " 7", because its history plays no part.
        If TEXTBOXARRAY(2) = " 7" And ADDEDBYWHOM(2) = 8 Then
            box2.Image = b27
        End If
        If TEXTBOXARRAY(3) = " 7" And ADDEDBYWHOM(3) = 8 Then
            box3.Image = b27
        End If
        If TEXTBOXARRAY(4) = " 7" And ADDEDBYWHOM(4) = 8 Then
            box4.Image = b27
        End If
        If TEXTBOXARRAY(5) = " 7" And ADDEDBYWHOM(5) = 8 Then
            box5.Image = b27
        End If
        If TEXTBOXARRAY(6) = " 7" And ADDEDBYWHOM(6) = 8 Then
            box6.Image = b27
        End If
        If TEXTBOXARRAY(7) = " 7" And ADDEDBYWHOM(7) = 8 Then
            box7.Image = b27
        End If
        If TEXTBOXARRAY(8) = " 7" And ADDEDBYWHOM(8) = 8 Then
            box8.Image = b27
        End If
        If TEXTBOXARRAY(9) = " 7" And ADDEDBYWHOM(9) = 8 Then
            box9.Image = b27
        End If
        If TEXTBOXARRAY(10) = " 7" And ADDEDBYWHOM(10) = 8 Then
            box10.Image = b27
        End If
        If TEXTBOXARRAY(11) = " 7" And ADDEDBYWHOM(11) = 8 Then
            box11.Image = b27
        End If
        If TEXTBOXARRAY(12) = " 7" And ADDEDBYWHOM(12) = 8 Then
            box12.Image = b27
        End If
        ' Suppose cell 13 holds " 7" with value 8 and cell 14 holds " 7" with value 0. box13 gets
        ' b27 at test 499, while box14 is skipped at test 500 and keeps its old picture.
        If TEXTBOXARRAY(13) = " 7" And ADDEDBYWHOM(13) = 8 Then
            box13.Image = b27
        End If
        If TEXTBOXARRAY(14) = " 7" And ADDEDBYWHOM(14) = 8 Then
            box14.Image = b27
        End If
        If TEXTBOXARRAY(15) = " 7" And ADDEDBYWHOM(15) = 8 Then
            box15.Image = b27
        End If
        If TEXTBOXARRAY(16) = " 7" And ADDEDBYWHOM(16) = 8 Then
            box16.Image = b27
        End If
        If TEXTBOXARRAY(17) = " 7" And ADDEDBYWHOM(17) = 8 Then
            box17.Image = b27
        End If
        If TEXTBOXARRAY(18) = " 7" And ADDEDBYWHOM(18) = 8 Then
            box18.Image = b27
        End If
        If TEXTBOXARRAY(19) = " 7" And ADDEDBYWHOM(19) = 8 Then
            box19.Image = b27
        End If
        If TEXTBOXARRAY(20) = " 7" And ADDEDBYWHOM(20) = 8 Then
            box20.Image = b27
        End If
        If TEXTBOXARRAY(21) = " 7" And ADDEDBYWHOM(21) = 8 Then
            box21.Image = b27
        End If
        If TEXTBOXARRAY(22) = " 7" And ADDEDBYWHOM(22) = 8 Then
            box22.Image = b27
        End If
        If TEXTBOXARRAY(23) = " 7" And ADDEDBYWHOM(23) = 8 Then
            box23.Image = b27
        End If
        If TEXTBOXARRAY(24) = " 7" And ADDEDBYWHOM(24) = 8 Then
            box24.Image = b27
        End If
        ' No earlier block can have set box25 for a cell holding " 7". So the picture box25 shows
        ' just before this test, at test 511, is the one it had before the click.
        If TEXTBOXARRAY(25) = " 7" And ADDEDBYWHOM(25) = 8 Then
            box25.Image = b27
        End If
        If TEXTBOXARRAY(26) = " 7" And ADDEDBYWHOM(26) = 8 Then
            box26.Image = b27
        End If
        If TEXTBOXARRAY(27) = " 7" And ADDEDBYWHOM(27) = 8 Then
            box27.Image = b27
        End If
        If TEXTBOXARRAY(28) = " 7" And ADDEDBYWHOM(28) = 8 Then
            box28.Image = b27
        End If
        If TEXTBOXARRAY(29) = " 7" And ADDEDBYWHOM(29) = 8 Then
            box29.Image = b27
        End If
        If TEXTBOXARRAY(30) = " 7" And ADDEDBYWHOM(30) = 8 Then
            box30.Image = b27
        End If
        If TEXTBOXARRAY(31) = " 7" And ADDEDBYWHOM(31) = 8 Then
            box31.Image = b27
        End If
        If TEXTBOXARRAY(32) = " 7" And ADDEDBYWHOM(32) = 8 Then
            box32.Image = b27
        End If
        If TEXTBOXARRAY(33) = " 7" And ADDEDBYWHOM(33) = 8 Then
            box33.Image = b27
        End If
        If TEXTBOXARRAY(34) = " 7" And ADDEDBYWHOM(34) = 8 Then
            box34.Image = b27
        End If
        If TEXTBOXARRAY(35) = " 7" And ADDEDBYWHOM(35) = 8 Then
            box35.Image = b27
        End If
        If TEXTBOXARRAY(36) = " 7" And ADDEDBYWHOM(36) = 8 Then
            box36.Image = b27
        End If
        If TEXTBOXARRAY(37) = " 7" And ADDEDBYWHOM(37) = 8 Then
            box37.Image = b27
        End If
        ' A text of "  7", padded with an extra space, fails here at test 524 and at the matching
        ' test in every other block, so box38 is not drawn on this click.
        If TEXTBOXARRAY(38) = " 7" And ADDEDBYWHOM(38) = 8 Then
            box38.Image = b27
        End If
        If TEXTBOXARRAY(39) = " 7" And ADDEDBYWHOM(39) = 8 Then
            box39.Image = b27
        End If
        If TEXTBOXARRAY(40) = " 7" And ADDEDBYWHOM(40) = 8 Then
            box40.Image = b27
        End If
        If TEXTBOXARRAY(41) = " 7" And ADDEDBYWHOM(41) = 8 Then
            box41.Image = b27
        End If
        If TEXTBOXARRAY(42) = " 7" And ADDEDBYWHOM(42) = 8 Then
            box42.Image = b27
        End If
        If TEXTBOXARRAY(43) = " 7" And ADDEDBYWHOM(43) = 8 Then
            box43.Image = b27
        End If
        If TEXTBOXARRAY(44) = " 7" And ADDEDBYWHOM(44) = 8 Then
            box44.Image = b27
        End If
        If TEXTBOXARRAY(45) = " 7" And ADDEDBYWHOM(45) = 8 Then
            box45.Image = b27
        End If
        If TEXTBOXARRAY(46) = " 7" And ADDEDBYWHOM(46) = 8 Then
            box46.Image = b27
        End If
        If TEXTBOXARRAY(47) = " 7" And ADDEDBYWHOM(47) = 8 Then
            box47.Image = b27
        End If
        If TEXTBOXARRAY(48) = " 7" And ADDEDBYWHOM(48) = 8 Then
            box48.Image = b27
        End If
        If TEXTBOXARRAY(49) = " 7" And ADDEDBYWHOM(49) = 8 Then
            box49.Image = b27
        End If
        If TEXTBOXARRAY(50) = " 7" And ADDEDBYWHOM(50) = 8 Then
            box50.Image = b27
        End If
        If TEXTBOXARRAY(51) = " 7" And ADDEDBYWHOM(51) = 8 Then
            box51.Image = b27
        End If
        ' On a click where ten cells hold " 7" with value 8, this block makes exactly ten
        ' assignments, each to a different box. Cell 52, at test 538, is one of the 81 places
        ' where such an assignment can happen.
        If TEXTBOXARRAY(52) = " 7" And ADDEDBYWHOM(52) = 8 Then
            box52.Image = b27
        End If
        If TEXTBOXARRAY(53) = " 7" And ADDEDBYWHOM(53) = 8 Then
            box53.Image = b27
        End If
        If TEXTBOXARRAY(54) = " 7" And ADDEDBYWHOM(54) = 8 Then
            box54.Image = b27
        End If
        If TEXTBOXARRAY(55) = " 7" And ADDEDBYWHOM(55) = 8 Then
            box55.Image = b27
        End If
        If TEXTBOXARRAY(56) = " 7" And ADDEDBYWHOM(56) = 8 Then
            box56.Image = b27
        End If
        If TEXTBOXARRAY(57) = " 7" And ADDEDBYWHOM(57) = 8 Then
            box57.Image = b27
        End If
        If TEXTBOXARRAY(58) = " 7" And ADDEDBYWHOM(58) = 8 Then
            box58.Image = b27
        End If
        If TEXTBOXARRAY(59) = " 7" And ADDEDBYWHOM(59) = 8 Then
            box59.Image = b27
        End If
        If TEXTBOXARRAY(60) = " 7" And ADDEDBYWHOM(60) = 8 Then
            box60.Image = b27
        End If
        If TEXTBOXARRAY(61) = " 7" And ADDEDBYWHOM(61) = 8 Then
            box61.Image = b27
        End If
        If TEXTBOXARRAY(62) = " 7" And ADDEDBYWHOM(62) = 8 Then
            box62.Image = b27
        End If
        If TEXTBOXARRAY(63) = " 7" And ADDEDBYWHOM(63) = 8 Then
            box63.Image = b27
        End If
        If TEXTBOXARRAY(64) = " 7" And ADDEDBYWHOM(64) = 8 Then
            box64.Image = b27
        End If
        ' Cell 65 with value 8 and text " 7" gets b27 at test 551. With value 8 and the text "
        ' 70", no block draws, since every block tests a two-character text.
        If TEXTBOXARRAY(65) = " 7" And ADDEDBYWHOM(65) = 8 Then
            box65.Image = b27
        End If
        If TEXTBOXARRAY(66) = " 7" And ADDEDBYWHOM(66) = 8 Then
            box66.Image = b27
        End If
        If TEXTBOXARRAY(67) = " 7" And ADDEDBYWHOM(67) = 8 Then
            box67.Image = b27
        End If
        If TEXTBOXARRAY(68) = " 7" And ADDEDBYWHOM(68) = 8 Then
            box68.Image = b27
        End If
        If TEXTBOXARRAY(69) = " 7" And ADDEDBYWHOM(69) = 8 Then
            box69.Image = b27
        End If
        If TEXTBOXARRAY(70) = " 7" And ADDEDBYWHOM(70) = 8 Then
            box70.Image = b27
        End If
        If TEXTBOXARRAY(71) = " 7" And ADDEDBYWHOM(71) = 8 Then
            box71.Image = b27
        End If
        If TEXTBOXARRAY(72) = " 7" And ADDEDBYWHOM(72) = 8 Then
            box72.Image = b27
        End If
        If TEXTBOXARRAY(73) = " 7" And ADDEDBYWHOM(73) = 8 Then
            box73.Image = b27
        End If
        If TEXTBOXARRAY(74) = " 7" And ADDEDBYWHOM(74) = 8 Then
            box74.Image = b27
        End If
        If TEXTBOXARRAY(75) = " 7" And ADDEDBYWHOM(75) = 8 Then
            box75.Image = b27
        End If
        If TEXTBOXARRAY(76) = " 7" And ADDEDBYWHOM(76) = 8 Then
            box76.Image = b27
        End If
        ' Cell 77 is test 563. After it, four tests remain in this block and 162 in the handler,
        ' for the digit 8 and 9 blocks.
        If TEXTBOXARRAY(77) = " 7" And ADDEDBYWHOM(77) = 8 Then
            box77.Image = b27
        End If
        If TEXTBOXARRAY(78) = " 7" And ADDEDBYWHOM(78) = 8 Then
            box78.Image = b27
        End If
        If TEXTBOXARRAY(79) = " 7" And ADDEDBYWHOM(79) = 8 Then
            box79.Image = b27
        End If
        If TEXTBOXARRAY(80) = " 7" And ADDEDBYWHOM(80) = 8 Then
            box80.Image = b27
        End If
        ' Cell 81 ends the digit 7 block at test 567.
        If TEXTBOXARRAY(81) = " 7" And ADDEDBYWHOM(81) = 8 Then
            box81.Image = b27
        End If
        ' This is the digit 8 block, which draws b28. The " 8" here is the cell text. It is a
        ' separate test from the ADDEDBYWHOM value of 8 checked on the same line.
        If TEXTBOXARRAY(1) = " 8" And ADDEDBYWHOM(1) = 8 Then
            box1.Image = b28
        End If
        ' The digit 8 block spans tests 568 to 648, so cell 2 is test 569. Text " 8" with value 8
        ' makes both sides True and gives box2 b28. Text " 8" with value 0, or text "" with value
        ' 8, makes one side False, and nothing is drawn.
        If TEXTBOXARRAY(2) = " 8" And ADDEDBYWHOM(2) = 8 Then
            box2.Image = b28
        End If
        If TEXTBOXARRAY(3) = " 8" And ADDEDBYWHOM(3) = 8 Then
            box3.Image = b28
        End If
        If TEXTBOXARRAY(4) = " 8" And ADDEDBYWHOM(4) = 8 Then
            box4.Image = b28
        End If
        If TEXTBOXARRAY(5) = " 8" And ADDEDBYWHOM(5) = 8 Then
            box5.Image = b28
        End If
        If TEXTBOXARRAY(6) = " 8" And ADDEDBYWHOM(6) = 8 Then
            box6.Image = b28
        End If
        If TEXTBOXARRAY(7) = " 8" And ADDEDBYWHOM(7) = 8 Then
            box7.Image = b28
        End If
        If TEXTBOXARRAY(8) = " 8" And ADDEDBYWHOM(8) = 8 Then
            box8.Image = b28
        End If
        If TEXTBOXARRAY(9) = " 8" And ADDEDBYWHOM(9) = 8 Then
            box9.Image = b28
        End If
        If TEXTBOXARRAY(10) = " 8" And ADDEDBYWHOM(10) = 8 Then
            box10.Image = b28
        End If
        If TEXTBOXARRAY(11) = " 8" And ADDEDBYWHOM(11) = 8 Then
            box11.Image = b28
        End If
        If TEXTBOXARRAY(12) = " 8" And ADDEDBYWHOM(12) = 8 Then
            box12.Image = b28
        End If
        ' Earlier blocks have already read cell 13 seven times on this click, at tests 13, 94,
        ' 175, 256, 337, 418 and 499. This is the eighth read, at test 580, and test 661 will be
        ' the ninth.
        If TEXTBOXARRAY(13) = " 8" And ADDEDBYWHOM(13) = 8 Then
            box13.Image = b28
        End If
        If TEXTBOXARRAY(14) = " 8" And ADDEDBYWHOM(14) = 8 Then
            box14.Image = b28
        End If
        If TEXTBOXARRAY(15) = " 8" And ADDEDBYWHOM(15) = 8 Then
            box15.Image = b28
        End If
        If TEXTBOXARRAY(16) = " 8" And ADDEDBYWHOM(16) = 8 Then
            box16.Image = b28
        End If
        If TEXTBOXARRAY(17) = " 8" And ADDEDBYWHOM(17) = 8 Then
            box17.Image = b28
        End If
        If TEXTBOXARRAY(18) = " 8" And ADDEDBYWHOM(18) = 8 Then
            box18.Image = b28
        End If
        If TEXTBOXARRAY(19) = " 8" And ADDEDBYWHOM(19) = 8 Then
            box19.Image = b28
        End If
        If TEXTBOXARRAY(20) = " 8" And ADDEDBYWHOM(20) = 8 Then
            box20.Image = b28
        End If
        If TEXTBOXARRAY(21) = " 8" And ADDEDBYWHOM(21) = 8 Then
            box21.Image = b28
        End If
        If TEXTBOXARRAY(22) = " 8" And ADDEDBYWHOM(22) = 8 Then
            box22.Image = b28
        End If
        If TEXTBOXARRAY(23) = " 8" And ADDEDBYWHOM(23) = 8 Then
            box23.Image = b28
        End If
        If TEXTBOXARRAY(24) = " 8" And ADDEDBYWHOM(24) = 8 Then
            box24.Image = b28
        End If
        ' If cell 25 is the only cell holding " 8" with value 8, this block makes one assignment
        ' out of its 81 tests, at test 592, and the other 80 tests change nothing.
        If TEXTBOXARRAY(25) = " 8" And ADDEDBYWHOM(25) = 8 Then
            box25.Image = b28
        End If
        If TEXTBOXARRAY(26) = " 8" And ADDEDBYWHOM(26) = 8 Then
            box26.Image = b28
        End If
        If TEXTBOXARRAY(27) = " 8" And ADDEDBYWHOM(27) = 8 Then
            box27.Image = b28
        End If
        If TEXTBOXARRAY(28) = " 8" And ADDEDBYWHOM(28) = 8 Then
            box28.Image = b28
        End If
        If TEXTBOXARRAY(29) = " 8" And ADDEDBYWHOM(29) = 8 Then
            box29.Image = b28
        End If
        If TEXTBOXARRAY(30) = " 8" And ADDEDBYWHOM(30) = 8 Then
            box30.Image = b28
        End If
        If TEXTBOXARRAY(31) = " 8" And ADDEDBYWHOM(31) = 8 Then
            box31.Image = b28
        End If
        If TEXTBOXARRAY(32) = " 8" And ADDEDBYWHOM(32) = 8 Then
            box32.Image = b28
        End If
        If TEXTBOXARRAY(33) = " 8" And ADDEDBYWHOM(33) = 8 Then
            box33.Image = b28
        End If
        If TEXTBOXARRAY(34) = " 8" And ADDEDBYWHOM(34) = 8 Then
            box34.Image = b28
        End If
        If TEXTBOXARRAY(35) = " 8" And ADDEDBYWHOM(35) = 8 Then
            box35.Image = b28
        End If
        If TEXTBOXARRAY(36) = " 8" And ADDEDBYWHOM(36) = 8 Then
            box36.Image = b28
        End If
        ' box37 is drawn with b28 only while the handler runs. If cell 37's text changes to " 8"
        ' afterwards, box37 keeps its old picture until the next click.
        If TEXTBOXARRAY(37) = " 8" And ADDEDBYWHOM(37) = 8 Then
            box37.Image = b28
        End If
        If TEXTBOXARRAY(38) = " 8" And ADDEDBYWHOM(38) = 8 Then
            box38.Image = b28
        End If
        If TEXTBOXARRAY(39) = " 8" And ADDEDBYWHOM(39) = 8 Then
            box39.Image = b28
        End If
        If TEXTBOXARRAY(40) = " 8" And ADDEDBYWHOM(40) = 8 Then
            box40.Image = b28
        End If
        If TEXTBOXARRAY(41) = " 8" And ADDEDBYWHOM(41) = 8 Then
            box41.Image = b28
        End If
        If TEXTBOXARRAY(42) = " 8" And ADDEDBYWHOM(42) = 8 Then
            box42.Image = b28
        End If
        If TEXTBOXARRAY(43) = " 8" And ADDEDBYWHOM(43) = 8 Then
            box43.Image = b28
        End If
        If TEXTBOXARRAY(44) = " 8" And ADDEDBYWHOM(44) = 8 Then
            box44.Image = b28
        End If
        If TEXTBOXARRAY(45) = " 8" And ADDEDBYWHOM(45) = 8 Then
            box45.Image = b28
        End If
        If TEXTBOXARRAY(46) = " 8" And ADDEDBYWHOM(46) = 8 Then
            box46.Image = b28
        End If
        If TEXTBOXARRAY(47) = " 8" And ADDEDBYWHOM(47) = 8 Then
            box47.Image = b28
        End If
        If TEXTBOXARRAY(48) = " 8" And ADDEDBYWHOM(48) = 8 Then
            box48.Image = b28
        End If
        If TEXTBOXARRAY(49) = " 8" And ADDEDBYWHOM(49) = 8 Then
            box49.Image = b28
        End If
        If TEXTBOXARRAY(50) = " 8" And ADDEDBYWHOM(50) = 8 Then
            box50.Image = b28
        End If
        ' Cell 51 holding " 8" with value 9 fails at test 618. The 8 in the text does not stand in
        ' for the 8 in ADDEDBYWHOM, because each side is checked on its own.
        If TEXTBOXARRAY(51) = " 8" And ADDEDBYWHOM(51) = 8 Then
            box51.Image = b28
        End If
        If TEXTBOXARRAY(52) = " 8" And ADDEDBYWHOM(52) = 8 Then
            box52.Image = b28
        End If
        If TEXTBOXARRAY(53) = " 8" And ADDEDBYWHOM(53) = 8 Then
            box53.Image = b28
        End If
        If TEXTBOXARRAY(54) = " 8" And ADDEDBYWHOM(54) = 8 Then
            box54.Image = b28
        End If
        If TEXTBOXARRAY(55) = " 8" And ADDEDBYWHOM(55) = 8 Then
            box55.Image = b28
        End If
        If TEXTBOXARRAY(56) = " 8" And ADDEDBYWHOM(56) = 8 Then
            box56.Image = b28
        End If
        If TEXTBOXARRAY(57) = " 8" And ADDEDBYWHOM(57) = 8 Then
            box57.Image = b28
        End If
        If TEXTBOXARRAY(58) = " 8" And ADDEDBYWHOM(58) = 8 Then
            box58.Image = b28
        End If
        If TEXTBOXARRAY(59) = " 8" And ADDEDBYWHOM(59) = 8 Then
            box59.Image = b28
        End If
        If TEXTBOXARRAY(60) = " 8" And ADDEDBYWHOM(60) = 8 Then
            box60.Image = b28
        End If
        If TEXTBOXARRAY(61) = " 8" And ADDEDBYWHOM(61) = 8 Then
            box61.Image = b28
        End If
        If TEXTBOXARRAY(62) = " 8" And ADDEDBYWHOM(62) = 8 Then
            box62.Image = b28
        End If
        If TEXTBOXARRAY(63) = " 8" And ADDEDBYWHOM(63) = 8 Then
            box63.Image = b28
        End If
        ' If setting box64.Image throws here, the boxes for cells 1 to 63 holding " 8" are already
        ' drawn. The whole digit 9 block is lost for this click, so every box whose cell holds "
        ' 9" keeps its old picture.
        If TEXTBOXARRAY(64) = " 8" And ADDEDBYWHOM(64) = 8 Then
            box64.Image = b28
        End If
        If TEXTBOXARRAY(65) = " 8" And ADDEDBYWHOM(65) = 8 Then
            box65.Image = b28
        End If
        If TEXTBOXARRAY(66) = " 8" And ADDEDBYWHOM(66) = 8 Then
            box66.Image = b28
        End If
        If TEXTBOXARRAY(67) = " 8" And ADDEDBYWHOM(67) = 8 Then
            box67.Image = b28
        End If
        If TEXTBOXARRAY(68) = " 8" And ADDEDBYWHOM(68) = 8 Then
            box68.Image = b28
        End If
        If TEXTBOXARRAY(69) = " 8" And ADDEDBYWHOM(69) = 8 Then
            box69.Image = b28
        End If
        If TEXTBOXARRAY(70) = " 8" And ADDEDBYWHOM(70) = 8 Then
            box70.Image = b28
        End If
        If TEXTBOXARRAY(71) = " 8" And ADDEDBYWHOM(71) = 8 Then
            box71.Image = b28
        End If
        If TEXTBOXARRAY(72) = " 8" And ADDEDBYWHOM(72) = 8 Then
            box72.Image = b28
        End If
        If TEXTBOXARRAY(73) = " 8" And ADDEDBYWHOM(73) = 8 Then
            box73.Image = b28
        End If
        If TEXTBOXARRAY(74) = " 8" And ADDEDBYWHOM(74) = 8 Then
            box74.Image = b28
        End If
        If TEXTBOXARRAY(75) = " 8" And ADDEDBYWHOM(75) = 8 Then
            box75.Image = b28
        End If
        ' Cell 76 is test 643. After it, five tests remain in this block, for cells 77 to 81,
        ' followed by the 81 tests of the digit 9 block.
        If TEXTBOXARRAY(76) = " 8" And ADDEDBYWHOM(76) = 8 Then
            box76.Image = b28
        End If
        If TEXTBOXARRAY(77) = " 8" And ADDEDBYWHOM(77) = 8 Then
            box77.Image = b28
        End If
        If TEXTBOXARRAY(78) = " 8" And ADDEDBYWHOM(78) = 8 Then
            box78.Image = b28
        End If
        If TEXTBOXARRAY(79) = " 8" And ADDEDBYWHOM(79) = 8 Then
            box79.Image = b28
        End If
        If TEXTBOXARRAY(80) = " 8" And ADDEDBYWHOM(80) = 8 Then
            box80.Image = b28
        End If
        ' Cell 81 ends the digit 8 block at test 648, leaving 81 tests, all for " 9".
        If TEXTBOXARRAY(81) = " 8" And ADDEDBYWHOM(81) = 8 Then
            box81.Image = b28
        End If
        ' This is the digit 9 block, which draws b29, the last of the nine. It has the same rule:
        ' exact text " 9" and an ADDEDBYWHOM value of 8, otherwise the box keeps its current
        ' picture.
        If TEXTBOXARRAY(1) = " 9" And ADDEDBYWHOM(1) = 8 Then
            box1.Image = b29
        End If
        ' The digit 9 block spans tests 649 to 729, so cell 2 is test 650. A cell holding " 9"
        ' with value 8 has failed all eight earlier text tests, so it is drawn only here, with
        ' b29.
        If TEXTBOXARRAY(2) = " 9" And ADDEDBYWHOM(2) = 8 Then
            box2.Image = b29
        End If
        If TEXTBOXARRAY(3) = " 9" And ADDEDBYWHOM(3) = 8 Then
            box3.Image = b29
        End If
        If TEXTBOXARRAY(4) = " 9" And ADDEDBYWHOM(4) = 8 Then
            box4.Image = b29
        End If
        If TEXTBOXARRAY(5) = " 9" And ADDEDBYWHOM(5) = 8 Then
            box5.Image = b29
        End If
        If TEXTBOXARRAY(6) = " 9" And ADDEDBYWHOM(6) = 8 Then
            box6.Image = b29
        End If
        If TEXTBOXARRAY(7) = " 9" And ADDEDBYWHOM(7) = 8 Then
            box7.Image = b29
        End If
        If TEXTBOXARRAY(8) = " 9" And ADDEDBYWHOM(8) = 8 Then
            box8.Image = b29
        End If
        If TEXTBOXARRAY(9) = " 9" And ADDEDBYWHOM(9) = 8 Then
            box9.Image = b29
        End If
        If TEXTBOXARRAY(10) = " 9" And ADDEDBYWHOM(10) = 8 Then
            box10.Image = b29
        End If
        If TEXTBOXARRAY(11) = " 9" And ADDEDBYWHOM(11) = 8 Then
            box11.Image = b29
        End If
        If TEXTBOXARRAY(12) = " 9" And ADDEDBYWHOM(12) = 8 Then
            box12.Image = b29
        End If
        ' This is the ninth and last read of cell 13's entries, at test 661. After it, neither
        ' entry 13 is read again on this click.
        If TEXTBOXARRAY(13) = " 9" And ADDEDBYWHOM(13) = 8 Then
            box13.Image = b29
        End If
        If TEXTBOXARRAY(14) = " 9" And ADDEDBYWHOM(14) = 8 Then
            box14.Image = b29
        End If
        If TEXTBOXARRAY(15) = " 9" And ADDEDBYWHOM(15) = 8 Then
            box15.Image = b29
        End If
        If TEXTBOXARRAY(16) = " 9" And ADDEDBYWHOM(16) = 8 Then
            box16.Image = b29
        End If
        If TEXTBOXARRAY(17) = " 9" And ADDEDBYWHOM(17) = 8 Then
            box17.Image = b29
        End If
        If TEXTBOXARRAY(18) = " 9" And ADDEDBYWHOM(18) = 8 Then
            box18.Image = b29
        End If
        If TEXTBOXARRAY(19) = " 9" And ADDEDBYWHOM(19) = 8 Then
            box19.Image = b29
        End If
        If TEXTBOXARRAY(20) = " 9" And ADDEDBYWHOM(20) = 8 Then
            box20.Image = b29
        End If
        If TEXTBOXARRAY(21) = " 9" And ADDEDBYWHOM(21) = 8 Then
            box21.Image = b29
        End If
        If TEXTBOXARRAY(22) = " 9" And ADDEDBYWHOM(22) = 8 Then
            box22.Image = b29
        End If
        If TEXTBOXARRAY(23) = " 9" And ADDEDBYWHOM(23) = 8 Then
            box23.Image = b29
        End If
        If TEXTBOXARRAY(24) = " 9" And ADDEDBYWHOM(24) = 8 Then
            box24.Image = b29
        End If
        ' Cell 25 holding " 9" with value 8 ends the click with b29, whatever picture earlier
        ' clicks left. This is the last line that can touch box25, at test 673.
        If TEXTBOXARRAY(25) = " 9" And ADDEDBYWHOM(25) = 8 Then
            box25.Image = b29
        End If
        If TEXTBOXARRAY(26) = " 9" And ADDEDBYWHOM(26) = 8 Then
            box26.Image = b29
        End If
        If TEXTBOXARRAY(27) = " 9" And ADDEDBYWHOM(27) = 8 Then
            box27.Image = b29
        End If
        If TEXTBOXARRAY(28) = " 9" And ADDEDBYWHOM(28) = 8 Then
            box28.Image = b29
        End If
        If TEXTBOXARRAY(29) = " 9" And ADDEDBYWHOM(29) = 8 Then
            box29.Image = b29
        End If
        If TEXTBOXARRAY(30) = " 9" And ADDEDBYWHOM(30) = 8 Then
            box30.Image = b29
        End If
        If TEXTBOXARRAY(31) = " 9" And ADDEDBYWHOM(31) = 8 Then
            box31.Image = b29
        End If
        If TEXTBOXARRAY(32) = " 9" And ADDEDBYWHOM(32) = 8 Then
            box32.Image = b29
        End If
        If TEXTBOXARRAY(33) = " 9" And ADDEDBYWHOM(33) = 8 Then
            box33.Image = b29
        End If
        If TEXTBOXARRAY(34) = " 9" And ADDEDBYWHOM(34) = 8 Then
            box34.Image = b29
        End If
        If TEXTBOXARRAY(35) = " 9" And ADDEDBYWHOM(35) = 8 Then
            box35.Image = b29
        End If
        If TEXTBOXARRAY(36) = " 9" And ADDEDBYWHOM(36) = 8 Then
            box36.Image = b29
        End If
        If TEXTBOXARRAY(37) = " 9" And ADDEDBYWHOM(37) = 8 Then
            box37.Image = b29
        End If
        ' With value 8 in every cell of a full grid, this block makes as many assignments as there
        ' are cells holding " 9". With nine such cells it makes nine, and its other 72 tests
        ' change nothing. Cell 38 is test 686.
        If TEXTBOXARRAY(38) = " 9" And ADDEDBYWHOM(38) = 8 Then
            box38.Image = b29
        End If
        If TEXTBOXARRAY(39) = " 9" And ADDEDBYWHOM(39) = 8 Then
            box39.Image = b29
        End If
        If TEXTBOXARRAY(40) = " 9" And ADDEDBYWHOM(40) = 8 Then
            box40.Image = b29
        End If
        If TEXTBOXARRAY(41) = " 9" And ADDEDBYWHOM(41) = 8 Then
            box41.Image = b29
        End If
        If TEXTBOXARRAY(42) = " 9" And ADDEDBYWHOM(42) = 8 Then
            box42.Image = b29
        End If
        If TEXTBOXARRAY(43) = " 9" And ADDEDBYWHOM(43) = 8 Then
            box43.Image = b29
        End If
        If TEXTBOXARRAY(44) = " 9" And ADDEDBYWHOM(44) = 8 Then
            box44.Image = b29
        End If
        If TEXTBOXARRAY(45) = " 9" And ADDEDBYWHOM(45) = 8 Then
            box45.Image = b29
        End If
        If TEXTBOXARRAY(46) = " 9" And ADDEDBYWHOM(46) = 8 Then
            box46.Image = b29
        End If
        If TEXTBOXARRAY(47) = " 9" And ADDEDBYWHOM(47) = 8 Then
            box47.Image = b29
        End If
        If TEXTBOXARRAY(48) = " 9" And ADDEDBYWHOM(48) = 8 Then
            box48.Image = b29
        End If
        If TEXTBOXARRAY(49) = " 9" And ADDEDBYWHOM(49) = 8 Then
            box49.Image = b29
        End If
        If TEXTBOXARRAY(50) = " 9" And ADDEDBYWHOM(50) = 8 Then
            box50.Image = b29
        End If
        ' Cell 51 is test 699, which leaves 30 tests in the handler, for cells 52 to 81 of this
        ' block.
        If TEXTBOXARRAY(51) = " 9" And ADDEDBYWHOM(51) = 8 Then
            box51.Image = b29
        End If
        If TEXTBOXARRAY(52) = " 9" And ADDEDBYWHOM(52) = 8 Then
            box52.Image = b29
        End If
        If TEXTBOXARRAY(53) = " 9" And ADDEDBYWHOM(53) = 8 Then
            box53.Image = b29
        End If
        If TEXTBOXARRAY(54) = " 9" And ADDEDBYWHOM(54) = 8 Then
            box54.Image = b29
        End If
        If TEXTBOXARRAY(55) = " 9" And ADDEDBYWHOM(55) = 8 Then
            box55.Image = b29
        End If
        If TEXTBOXARRAY(56) = " 9" And ADDEDBYWHOM(56) = 8 Then
            box56.Image = b29
        End If
        If TEXTBOXARRAY(57) = " 9" And ADDEDBYWHOM(57) = 8 Then
            box57.Image = b29
        End If
        If TEXTBOXARRAY(58) = " 9" And ADDEDBYWHOM(58) = 8 Then
            box58.Image = b29
        End If
        If TEXTBOXARRAY(59) = " 9" And ADDEDBYWHOM(59) = 8 Then
            box59.Image = b29
        End If
        If TEXTBOXARRAY(60) = " 9" And ADDEDBYWHOM(60) = 8 Then
            box60.Image = b29
        End If
        If TEXTBOXARRAY(61) = " 9" And ADDEDBYWHOM(61) = 8 Then
            box61.Image = b29
        End If
        If TEXTBOXARRAY(62) = " 9" And ADDEDBYWHOM(62) = 8 Then
            box62.Image = b29
        End If
        ' If box63 is Nothing and cell 63 holds " 9" with value 8, the exception comes at the
        ' assignment below, after every other block has run. Only cells 64 to 81 holding " 9" then
        ' lose their pictures on this click.
        If TEXTBOXARRAY(63) = " 9" And ADDEDBYWHOM(63) = 8 Then
            box63.Image = b29
        End If
        If TEXTBOXARRAY(64) = " 9" And ADDEDBYWHOM(64) = 8 Then
            box64.Image = b29
        End If
        If TEXTBOXARRAY(65) = " 9" And ADDEDBYWHOM(65) = 8 Then
            box65.Image = b29
        End If
        If TEXTBOXARRAY(66) = " 9" And ADDEDBYWHOM(66) = 8 Then
            box66.Image = b29
        End If
        If TEXTBOXARRAY(67) = " 9" And ADDEDBYWHOM(67) = 8 Then
            box67.Image = b29
        End If
        If TEXTBOXARRAY(68) = " 9" And ADDEDBYWHOM(68) = 8 Then
            box68.Image = b29
        End If
        If TEXTBOXARRAY(69) = " 9" And ADDEDBYWHOM(69) = 8 Then
            box69.Image = b29
        End If
        If TEXTBOXARRAY(70) = " 9" And ADDEDBYWHOM(70) = 8 Then
            box70.Image = b29
        End If
        If TEXTBOXARRAY(71) = " 9" And ADDEDBYWHOM(71) = 8 Then
            box71.Image = b29
        End If
        If TEXTBOXARRAY(72) = " 9" And ADDEDBYWHOM(72) = 8 Then
            box72.Image = b29
        End If
        If TEXTBOXARRAY(73) = " 9" And ADDEDBYWHOM(73) = 8 Then
            box73.Image = b29
        End If
        If TEXTBOXARRAY(74) = " 9" And ADDEDBYWHOM(74) = 8 Then
            box74.Image = b29
        End If
        If TEXTBOXARRAY(75) = " 9" And ADDEDBYWHOM(75) = 8 Then
            box75.Image = b29
        End If
        ' Cell 76, at test 724, gets b29 when it holds " 9" with value 8. With " 9" and any other
        ' value, it keeps the picture it had before the click.
        If TEXTBOXARRAY(76) = " 9" And ADDEDBYWHOM(76) = 8 Then
            box76.Image = b29
        End If
        If TEXTBOXARRAY(77) = " 9" And ADDEDBYWHOM(77) = 8 Then
            box77.Image = b29
        End If
        If TEXTBOXARRAY(78) = " 9" And ADDEDBYWHOM(78) = 8 Then
            box78.Image = b29
        End If
        If TEXTBOXARRAY(79) = " 9" And ADDEDBYWHOM(79) = 8 Then
            box79.Image = b29
        End If
        ' This is test 728, the cell 80 counterpart of test 80 in the digit 1 block. Both tests
        ' read the same two entries, and nothing writes them in between, so the two results cannot
        ' both be True.
        If TEXTBOXARRAY(80) = " 9" And ADDEDBYWHOM(80) = 8 Then
            box80.Image = b29
        End If
        ' This is the last of the 729 tests (9 digits times 81 cells). All of them run on every
        ' click whatever the grid holds, so the work done is the same for an empty grid as for a
        ' full one.
        If TEXTBOXARRAY(81) = " 9" And ADDEDBYWHOM(81) = 8 Then
            ' This is the last assignment in the handler. Once it runs or is skipped the handler
            ' returns, and box1 to box81 show whatever the nine blocks and earlier clicks left on
            ' them.
            box81.Image = b29
        End If
    End Sub
End Class
