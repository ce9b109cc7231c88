Partial Friend Class Sudoku
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in a fixed order: every one of the 81 boxes gets its picture from the slot with the
    ''' same number, and only after that is the display refreshed. Slot text is compared as a
    ''' string, never parsed as a number. A filled cell must be exactly a space followed by one
    ''' digit, and an empty cell must be a zero-length string. Text in any other form matches none
    ''' of the ten tests, so that box keeps the picture it already had. Each call makes 810 string
    ''' comparisons: 9 digits times 81 cells, plus 81 tests for empty.
    ''' </summary>
    Private Sub dump_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'This simple click event drops the possibility array out to the pictureboxes when clicked
        If TEXTBOXARRAY(1) = " 1" Then box1.Image = b1
        ' Box N is always paired with TEXTBOXARRAY(N), and this holds for every N from 1 to 81.
        ' Renumbering a box or a slot on one side only shows a cell's value in the wrong place.
        ' Slot 0 is never read, so the array's upper bound must be at least 81. A smaller array
        ' raises IndexOutOfRangeException partway through, and the boxes already assigned keep
        ' their new pictures.
        If TEXTBOXARRAY(2) = " 1" Then box2.Image = b1
        ' Worked trace for one cell: if slot 3 holds " 1", this line sets box3 to b1. The later
        ' blocks test the same slot against " 2" to " 9" and then against the empty string. Each
        ' of those tests fails, because " 1" differs from every other two-character literal in its
        ' second character and is not zero-length. So box3 ends the call showing b1, and it was
        ' assigned exactly once.
        If TEXTBOXARRAY(3) = " 1" Then box3.Image = b1
        If TEXTBOXARRAY(4) = " 1" Then box4.Image = b1
        ' If TEXTBOXARRAY is itself Nothing, the first read, of slot 1 at the top of this block,
        ' raises NullReferenceException. The handler then leaves before any box has changed and
        ' before the refresh call at the end is reached.
        If TEXTBOXARRAY(5) = " 1" Then box5.Image = b1
        If TEXTBOXARRAY(6) = " 1" Then box6.Image = b1
        If TEXTBOXARRAY(7) = " 1" Then box7.Image = b1
        If TEXTBOXARRAY(8) = " 1" Then box8.Image = b1
        If TEXTBOXARRAY(9) = " 1" Then box9.Image = b1
        If TEXTBOXARRAY(10) = " 1" Then box10.Image = b1
        ' The test compares text, not numbers. Slot 11 matches when it holds the text " 1". In
        ' Visual Basic, Str(1) returns " 1" with a leading space and so would match, while CStr(1)
        ' and ToString give "1" with no space and would fail every block.
        If TEXTBOXARRAY(11) = " 1" Then box11.Image = b1
        If TEXTBOXARRAY(12) = " 1" Then box12.Image = b1
        If TEXTBOXARRAY(13) = " 1" Then box13.Image = b1
        If TEXTBOXARRAY(14) = " 1" Then box14.Image = b1
        If TEXTBOXARRAY(15) = " 1" Then box15.Image = b1
        If TEXTBOXARRAY(16) = " 1" Then box16.Image = b1
        If TEXTBOXARRAY(17) = " 1" Then box17.Image = b1
        If TEXTBOXARRAY(18) = " 1" Then box18.Image = b1
        If TEXTBOXARRAY(19) = " 1" Then box19.Image = b1
        If TEXTBOXARRAY(20) = " 1" Then box20.Image = b1
        ' Nothing in this method writes to TEXTBOXARRAY. Each slot is read ten times per call,
        ' once in each block, and nothing here changes it between those reads. Whether slot 21
        ' gets a picture, and which one, is therefore settled by the text it held when the handler
        ' started.
        If TEXTBOXARRAY(21) = " 1" Then box21.Image = b1
        If TEXTBOXARRAY(22) = " 1" Then box22.Image = b1
        If TEXTBOXARRAY(23) = " 1" Then box23.Image = b1
        If TEXTBOXARRAY(24) = " 1" Then box24.Image = b1
        If TEXTBOXARRAY(25) = " 1" Then box25.Image = b1
        If TEXTBOXARRAY(26) = " 1" Then box26.Image = b1
        If TEXTBOXARRAY(27) = " 1" Then box27.Image = b1
        If TEXTBOXARRAY(28) = " 1" Then box28.Image = b1
        If TEXTBOXARRAY(29) = " 1" Then box29.Image = b1
        If TEXTBOXARRAY(30) = " 1" Then box30.Image = b1
        If TEXTBOXARRAY(31) = " 1" Then box31.Image = b1
        If TEXTBOXARRAY(32) = " 1" Then box32.Image = b1
        If TEXTBOXARRAY(33) = " 1" Then box33.Image = b1
        If TEXTBOXARRAY(34) = " 1" Then box34.Image = b1
        If TEXTBOXARRAY(35) = " 1" Then box35.Image = b1
        If TEXTBOXARRAY(36) = " 1" Then box36.Image = b1
        If TEXTBOXARRAY(37) = " 1" Then box37.Image = b1
        If TEXTBOXARRAY(38) = " 1" Then box38.Image = b1
        If TEXTBOXARRAY(39) = " 1" Then box39.Image = b1
        If TEXTBOXARRAY(40) = " 1" Then box40.Image = b1
        ' A slot that matches here is still tested by the later blocks, because there is no Else
        ' and no early exit. Slot 41 is compared with " 2" to " 9" and with "" even after box41
        ' has received b1. Those tests cost time but cannot undo the assignment, since none of
        ' them can match the same text.
        If TEXTBOXARRAY(41) = " 1" Then box41.Image = b1
        If TEXTBOXARRAY(42) = " 1" Then box42.Image = b1
        If TEXTBOXARRAY(43) = " 1" Then box43.Image = b1
        If TEXTBOXARRAY(44) = " 1" Then box44.Image = b1
        If TEXTBOXARRAY(45) = " 1" Then box45.Image = b1
        If TEXTBOXARRAY(46) = " 1" Then box46.Image = b1
        If TEXTBOXARRAY(47) = " 1" Then box47.Image = b1
        If TEXTBOXARRAY(48) = " 1" Then box48.Image = b1
        If TEXTBOXARRAY(49) = " 1" Then box49.Image = b1
        If TEXTBOXARRAY(50) = " 1" Then box50.Image = b1
        If TEXTBOXARRAY(51) = " 1" Then box51.Image = b1
        If TEXTBOXARRAY(52) = " 1" Then box52.Image = b1
        If TEXTBOXARRAY(53) = " 1" Then box53.Image = b1
        If TEXTBOXARRAY(54) = " 1" Then box54.Image = b1
        If TEXTBOXARRAY(55) = " 1" Then box55.Image = b1
        If TEXTBOXARRAY(56) = " 1" Then box56.Image = b1
        If TEXTBOXARRAY(57) = " 1" Then box57.Image = b1
        If TEXTBOXARRAY(58) = " 1" Then box58.Image = b1
        If TEXTBOXARRAY(59) = " 1" Then box59.Image = b1
        If TEXTBOXARRAY(60) = " 1" Then box60.Image = b1
        ' The number of boxes this first block changes equals the number of slots holding exactly
        ' " 1". For example, if slots 5, 23 and 61 hold " 1" and no other slot does, this block
        ' makes three assignments. The other 78 boxes stay as they were until a later block
        ' reaches them.
        If TEXTBOXARRAY(61) = " 1" Then box61.Image = b1
        If TEXTBOXARRAY(62) = " 1" Then box62.Image = b1
        If TEXTBOXARRAY(63) = " 1" Then box63.Image = b1
        If TEXTBOXARRAY(64) = " 1" Then box64.Image = b1
        If TEXTBOXARRAY(65) = " 1" Then box65.Image = b1
        If TEXTBOXARRAY(66) = " 1" Then box66.Image = b1
        If TEXTBOXARRAY(67) = " 1" Then box67.Image = b1
        If TEXTBOXARRAY(68) = " 1" Then box68.Image = b1
        If TEXTBOXARRAY(69) = " 1" Then box69.Image = b1
        If TEXTBOXARRAY(70) = " 1" Then box70.Image = b1
        If TEXTBOXARRAY(71) = " 1" Then box71.Image = b1
        If TEXTBOXARRAY(72) = " 1" Then box72.Image = b1
        If TEXTBOXARRAY(73) = " 1" Then box73.Image = b1
        If TEXTBOXARRAY(74) = " 1" Then box74.Image = b1
        If TEXTBOXARRAY(75) = " 1" Then box75.Image = b1
        If TEXTBOXARRAY(76) = " 1" Then box76.Image = b1
        If TEXTBOXARRAY(77) = " 1" Then box77.Image = b1
        If TEXTBOXARRAY(78) = " 1" Then box78.Image = b1
        If TEXTBOXARRAY(79) = " 1" Then box79.Image = b1
        If TEXTBOXARRAY(80) = " 1" Then box80.Image = b1
        ' Slot 81 is the highest index read anywhere in the method. If the array stops at 80, this
        ' is the first line to fail. The exception then leaves the handler before the " 2" to " 9"
        ' blocks, the empty-string block and the call to cmd_update_Click run, so that click
        ' produces no refresh.
        If TEXTBOXARRAY(81) = " 1" Then box81.Image = b1

        ' The blocks are independent of each other. A slot's text can equal at most one of the ten
        ' literals, so each box is assigned at most once per call, and reordering the blocks does
        ' not change the result. Adding a cell means adding one line to each of the ten blocks.
        ' Adding a picture means adding a block of 81 lines.
        If TEXTBOXARRAY(1) = " 2" Then box1.Image = b2
        ' Trace for slot 2 holding " 2": the first block compared it with " 1" and left box2
        ' alone, and this line matches and sets box2 to b2. The blocks for " 3" onward and the
        ' empty test then fail for slot 2, so box2 keeps b2. Every digit block follows the same
        ' pattern: earlier blocks skip the cell and exactly one block sets it.
        If TEXTBOXARRAY(2) = " 2" Then box2.Image = b2
        If TEXTBOXARRAY(3) = " 2" Then box3.Image = b2
        If TEXTBOXARRAY(4) = " 2" Then box4.Image = b2
        If TEXTBOXARRAY(5) = " 2" Then box5.Image = b2
        If TEXTBOXARRAY(6) = " 2" Then box6.Image = b2
        If TEXTBOXARRAY(7) = " 2" Then box7.Image = b2
        If TEXTBOXARRAY(8) = " 2" Then box8.Image = b2
        If TEXTBOXARRAY(9) = " 2" Then box9.Image = b2
        If TEXTBOXARRAY(10) = " 2" Then box10.Image = b2
        If TEXTBOXARRAY(11) = " 2" Then box11.Image = b2
        If TEXTBOXARRAY(12) = " 2" Then box12.Image = b2
        If TEXTBOXARRAY(13) = " 2" Then box13.Image = b2
        If TEXTBOXARRAY(14) = " 2" Then box14.Image = b2
        If TEXTBOXARRAY(15) = " 2" Then box15.Image = b2
        If TEXTBOXARRAY(16) = " 2" Then box16.Image = b2
        If TEXTBOXARRAY(17) = " 2" Then box17.Image = b2
        If TEXTBOXARRAY(18) = " 2" Then box18.Image = b2
        If TEXTBOXARRAY(19) = " 2" Then box19.Image = b2
        If TEXTBOXARRAY(20) = " 2" Then box20.Image = b2
        If TEXTBOXARRAY(21) = " 2" Then box21.Image = b2
        If TEXTBOXARRAY(22) = " 2" Then box22.Image = b2
        If TEXTBOXARRAY(23) = " 2" Then box23.Image = b2
        If TEXTBOXARRAY(24) = " 2" Then box24.Image = b2
        ' Each line pairs a slot number with the box of the same number and with b2, and only the
        ' number changes from line to line. If a line tested slot 25 but assigned box26, box26
        ' would show a " 2" held in slot 25, and slot 26 would never be checked for " 2".
        If TEXTBOXARRAY(25) = " 2" Then box25.Image = b2
        If TEXTBOXARRAY(26) = " 2" Then box26.Image = b2
        If TEXTBOXARRAY(27) = " 2" Then box27.Image = b2
        If TEXTBOXARRAY(28) = " 2" Then box28.Image = b2
        If TEXTBOXARRAY(29) = " 2" Then box29.Image = b2
        If TEXTBOXARRAY(30) = " 2" Then box30.Image = b2
        If TEXTBOXARRAY(31) = " 2" Then box31.Image = b2
        If TEXTBOXARRAY(32) = " 2" Then box32.Image = b2
        If TEXTBOXARRAY(33) = " 2" Then box33.Image = b2
        If TEXTBOXARRAY(34) = " 2" Then box34.Image = b2
        If TEXTBOXARRAY(35) = " 2" Then box35.Image = b2
        If TEXTBOXARRAY(36) = " 2" Then box36.Image = b2
        If TEXTBOXARRAY(37) = " 2" Then box37.Image = b2
        If TEXTBOXARRAY(38) = " 2" Then box38.Image = b2
        If TEXTBOXARRAY(39) = " 2" Then box39.Image = b2
        ' Work is grouped by digit, not by cell, so the tests for one cell are spread across the
        ' whole method. Slot 40 is read here for " 2", 81 lines after its " 1" test and 81 lines
        ' before its " 3" test.
        If TEXTBOXARRAY(40) = " 2" Then box40.Image = b2
        If TEXTBOXARRAY(41) = " 2" Then box41.Image = b2
        If TEXTBOXARRAY(42) = " 2" Then box42.Image = b2
        If TEXTBOXARRAY(43) = " 2" Then box43.Image = b2
        If TEXTBOXARRAY(44) = " 2" Then box44.Image = b2
        If TEXTBOXARRAY(45) = " 2" Then box45.Image = b2
        If TEXTBOXARRAY(46) = " 2" Then box46.Image = b2
        If TEXTBOXARRAY(47) = " 2" Then box47.Image = b2
        If TEXTBOXARRAY(48) = " 2" Then box48.Image = b2
        If TEXTBOXARRAY(49) = " 2" Then box49.Image = b2
        If TEXTBOXARRAY(50) = " 2" Then box50.Image = b2
        If TEXTBOXARRAY(51) = " 2" Then box51.Image = b2
        If TEXTBOXARRAY(52) = " 2" Then box52.Image = b2
        If TEXTBOXARRAY(53) = " 2" Then box53.Image = b2
        If TEXTBOXARRAY(54) = " 2" Then box54.Image = b2
        ' An assignment happens whenever the test matches, even if the box already shows b2 from
        ' an earlier click. The method never reads a box's current Image. Repeated clicks on an
        ' unchanged board therefore repeat the same assignments with the same objects, at most 81
        ' per call.
        If TEXTBOXARRAY(55) = " 2" Then box55.Image = b2
        If TEXTBOXARRAY(56) = " 2" Then box56.Image = b2
        If TEXTBOXARRAY(57) = " 2" Then box57.Image = b2
        If TEXTBOXARRAY(58) = " 2" Then box58.Image = b2
        If TEXTBOXARRAY(59) = " 2" Then box59.Image = b2
        If TEXTBOXARRAY(60) = " 2" Then box60.Image = b2
        If TEXTBOXARRAY(61) = " 2" Then box61.Image = b2
        If TEXTBOXARRAY(62) = " 2" Then box62.Image = b2
        If TEXTBOXARRAY(63) = " 2" Then box63.Image = b2
        If TEXTBOXARRAY(64) = " 2" Then box64.Image = b2
        If TEXTBOXARRAY(65) = " 2" Then box65.Image = b2
        If TEXTBOXARRAY(66) = " 2" Then box66.Image = b2
        If TEXTBOXARRAY(67) = " 2" Then box67.Image = b2
        If TEXTBOXARRAY(68) = " 2" Then box68.Image = b2
        If TEXTBOXARRAY(69) = " 2" Then box69.Image = b2
        If TEXTBOXARRAY(70) = " 2" Then box70.Image = b2
        If TEXTBOXARRAY(71) = " 2" Then box71.Image = b2
        If TEXTBOXARRAY(72) = " 2" Then box72.Image = b2
        If TEXTBOXARRAY(73) = " 2" Then box73.Image = b2
        If TEXTBOXARRAY(74) = " 2" Then box74.Image = b2
        If TEXTBOXARRAY(75) = " 2" Then box75.Image = b2
        If TEXTBOXARRAY(76) = " 2" Then box76.Image = b2
        If TEXTBOXARRAY(77) = " 2" Then box77.Image = b2
        If TEXTBOXARRAY(78) = " 2" Then box78.Image = b2
        If TEXTBOXARRAY(79) = " 2" Then box79.Image = b2
        If TEXTBOXARRAY(80) = " 2" Then box80.Image = b2
        ' After this line, every slot holding " 1" or " 2" has had its box set. Boxes whose slots
        ' hold other digits, the empty string or text in any other form have not been touched yet.
        ' They show whatever they showed before the click unless a block below matches.
        If TEXTBOXARRAY(81) = " 2" Then box81.Image = b2
        ' The match is exact and includes the leading space. "3", "3 " and " 3 " all fail the
        ' test, and so does a longer string that merely contains the digit. Whatever fills the
        ' slots must write the digit with one space before it and nothing after it.
        If TEXTBOXARRAY(1) = " 3" Then box1.Image = b3
        ' Trace for slot 2 holding " 3": the comparison runs over the whole string. The first
        ' character, a space, agrees with the literal in all nine digit blocks, so only the second
        ' character separates " 3" from " 1", " 2" and the rest. The two earlier tests for slot 2
        ' failed on that character, and this one matches and sets box2 to b3.
        If TEXTBOXARRAY(2) = " 3" Then box2.Image = b3
        If TEXTBOXARRAY(3) = " 3" Then box3.Image = b3
        If TEXTBOXARRAY(4) = " 3" Then box4.Image = b3
        If TEXTBOXARRAY(5) = " 3" Then box5.Image = b3
        If TEXTBOXARRAY(6) = " 3" Then box6.Image = b3
        If TEXTBOXARRAY(7) = " 3" Then box7.Image = b3
        If TEXTBOXARRAY(8) = " 3" Then box8.Image = b3
        If TEXTBOXARRAY(9) = " 3" Then box9.Image = b3
        If TEXTBOXARRAY(10) = " 3" Then box10.Image = b3
        If TEXTBOXARRAY(11) = " 3" Then box11.Image = b3
        If TEXTBOXARRAY(12) = " 3" Then box12.Image = b3
        If TEXTBOXARRAY(13) = " 3" Then box13.Image = b3
        If TEXTBOXARRAY(14) = " 3" Then box14.Image = b3
        If TEXTBOXARRAY(15) = " 3" Then box15.Image = b3
        If TEXTBOXARRAY(16) = " 3" Then box16.Image = b3
        If TEXTBOXARRAY(17) = " 3" Then box17.Image = b3
        If TEXTBOXARRAY(18) = " 3" Then box18.Image = b3
        If TEXTBOXARRAY(19) = " 3" Then box19.Image = b3
        If TEXTBOXARRAY(20) = " 3" Then box20.Image = b3
        If TEXTBOXARRAY(21) = " 3" Then box21.Image = b3
        If TEXTBOXARRAY(22) = " 3" Then box22.Image = b3
        If TEXTBOXARRAY(23) = " 3" Then box23.Image = b3
        If TEXTBOXARRAY(24) = " 3" Then box24.Image = b3
        If TEXTBOXARRAY(25) = " 3" Then box25.Image = b3
        If TEXTBOXARRAY(26) = " 3" Then box26.Image = b3
        If TEXTBOXARRAY(27) = " 3" Then box27.Image = b3
        If TEXTBOXARRAY(28) = " 3" Then box28.Image = b3
        If TEXTBOXARRAY(29) = " 3" Then box29.Image = b3
        If TEXTBOXARRAY(30) = " 3" Then box30.Image = b3
        If TEXTBOXARRAY(31) = " 3" Then box31.Image = b3
        If TEXTBOXARRAY(32) = " 3" Then box32.Image = b3
        If TEXTBOXARRAY(33) = " 3" Then box33.Image = b3
        If TEXTBOXARRAY(34) = " 3" Then box34.Image = b3
        If TEXTBOXARRAY(35) = " 3" Then box35.Image = b3
        If TEXTBOXARRAY(36) = " 3" Then box36.Image = b3
        If TEXTBOXARRAY(37) = " 3" Then box37.Image = b3
        If TEXTBOXARRAY(38) = " 3" Then box38.Image = b3
        If TEXTBOXARRAY(39) = " 3" Then box39.Image = b3
        If TEXTBOXARRAY(40) = " 3" Then box40.Image = b3
        ' Summed over the method, a board whose 81 slots all hold one of " 1" to " 9" gets every
        ' assignment from the nine digit blocks and none from the final empty-string block. A
        ' board of 81 empty strings gets every assignment from the final block. In both cases each
        ' box is set exactly once.
        If TEXTBOXARRAY(41) = " 3" Then box41.Image = b3
        If TEXTBOXARRAY(42) = " 3" Then box42.Image = b3
        If TEXTBOXARRAY(43) = " 3" Then box43.Image = b3
        If TEXTBOXARRAY(44) = " 3" Then box44.Image = b3
        If TEXTBOXARRAY(45) = " 3" Then box45.Image = b3
        If TEXTBOXARRAY(46) = " 3" Then box46.Image = b3
        If TEXTBOXARRAY(47) = " 3" Then box47.Image = b3
        If TEXTBOXARRAY(48) = " 3" Then box48.Image = b3
        If TEXTBOXARRAY(49) = " 3" Then box49.Image = b3
        If TEXTBOXARRAY(50) = " 3" Then box50.Image = b3
        If TEXTBOXARRAY(51) = " 3" Then box51.Image = b3
        If TEXTBOXARRAY(52) = " 3" Then box52.Image = b3
        If TEXTBOXARRAY(53) = " 3" Then box53.Image = b3
        If TEXTBOXARRAY(54) = " 3" Then box54.Image = b3
        If TEXTBOXARRAY(55) = " 3" Then box55.Image = b3
        If TEXTBOXARRAY(56) = " 3" Then box56.Image = b3
        If TEXTBOXARRAY(57) = " 3" Then box57.Image = b3
        If TEXTBOXARRAY(58) = " 3" Then box58.Image = b3
        If TEXTBOXARRAY(59) = " 3" Then box59.Image = b3
        If TEXTBOXARRAY(60) = " 3" Then box60.Image = b3
        ' Image is assigned by reference. After this call, box61 and every other box whose slot
        ' held " 3" all refer to the same b3 object. Replacing the b3 field with another picture
        ' later does not change what those boxes show until this method runs again.
        If TEXTBOXARRAY(61) = " 3" Then box61.Image = b3
        If TEXTBOXARRAY(62) = " 3" Then box62.Image = b3
        If TEXTBOXARRAY(63) = " 3" Then box63.Image = b3
        If TEXTBOXARRAY(64) = " 3" Then box64.Image = b3
        If TEXTBOXARRAY(65) = " 3" Then box65.Image = b3
        If TEXTBOXARRAY(66) = " 3" Then box66.Image = b3
        If TEXTBOXARRAY(67) = " 3" Then box67.Image = b3
        If TEXTBOXARRAY(68) = " 3" Then box68.Image = b3
        If TEXTBOXARRAY(69) = " 3" Then box69.Image = b3
        If TEXTBOXARRAY(70) = " 3" Then box70.Image = b3
        If TEXTBOXARRAY(71) = " 3" Then box71.Image = b3
        If TEXTBOXARRAY(72) = " 3" Then box72.Image = b3
        If TEXTBOXARRAY(73) = " 3" Then box73.Image = b3
        If TEXTBOXARRAY(74) = " 3" Then box74.Image = b3
        If TEXTBOXARRAY(75) = " 3" Then box75.Image = b3
        If TEXTBOXARRAY(76) = " 3" Then box76.Image = b3
        If TEXTBOXARRAY(77) = " 3" Then box77.Image = b3
        If TEXTBOXARRAY(78) = " 3" Then box78.Image = b3
        If TEXTBOXARRAY(79) = " 3" Then box79.Image = b3
        If TEXTBOXARRAY(80) = " 3" Then box80.Image = b3
        ' The method has no Exit Sub or Return. Unless an exception is raised, control runs from
        ' the first block through this one, on through the remaining blocks, and then to the
        ' refresh call.
        If TEXTBOXARRAY(81) = " 3" Then box81.Image = b3

        ' A box whose slot changes to text that matches nothing is not cleared. For example, if
        ' slot 5 held " 4" and now holds "4", box5 still shows b4 after this call. Only the
        ' literals tested here, or the empty string, replace a picture.
        If TEXTBOXARRAY(1) = " 4" Then box1.Image = b4
        ' Trace for slot 2 holding " 4": the three earlier blocks fail for it, this line sets box2
        ' to b4, and the remaining blocks fail again. The blocks run in a fixed order, so a box
        ' whose slot holds " 4" is set after boxes holding " 1" to " 3" and before boxes holding "
        ' 5" to " 9" or the empty string.
        If TEXTBOXARRAY(2) = " 4" Then box2.Image = b4
        If TEXTBOXARRAY(3) = " 4" Then box3.Image = b4
        If TEXTBOXARRAY(4) = " 4" Then box4.Image = b4
        If TEXTBOXARRAY(5) = " 4" Then box5.Image = b4
        If TEXTBOXARRAY(6) = " 4" Then box6.Image = b4
        If TEXTBOXARRAY(7) = " 4" Then box7.Image = b4
        If TEXTBOXARRAY(8) = " 4" Then box8.Image = b4
        If TEXTBOXARRAY(9) = " 4" Then box9.Image = b4
        If TEXTBOXARRAY(10) = " 4" Then box10.Image = b4
        If TEXTBOXARRAY(11) = " 4" Then box11.Image = b4
        If TEXTBOXARRAY(12) = " 4" Then box12.Image = b4
        If TEXTBOXARRAY(13) = " 4" Then box13.Image = b4
        If TEXTBOXARRAY(14) = " 4" Then box14.Image = b4
        If TEXTBOXARRAY(15) = " 4" Then box15.Image = b4
        If TEXTBOXARRAY(16) = " 4" Then box16.Image = b4
        If TEXTBOXARRAY(17) = " 4" Then box17.Image = b4
        If TEXTBOXARRAY(18) = " 4" Then box18.Image = b4
        If TEXTBOXARRAY(19) = " 4" Then box19.Image = b4
        If TEXTBOXARRAY(20) = " 4" Then box20.Image = b4
        If TEXTBOXARRAY(21) = " 4" Then box21.Image = b4
        If TEXTBOXARRAY(22) = " 4" Then box22.Image = b4
        If TEXTBOXARRAY(23) = " 4" Then box23.Image = b4
        If TEXTBOXARRAY(24) = " 4" Then box24.Image = b4
        If TEXTBOXARRAY(25) = " 4" Then box25.Image = b4
        If TEXTBOXARRAY(26) = " 4" Then box26.Image = b4
        If TEXTBOXARRAY(27) = " 4" Then box27.Image = b4
        If TEXTBOXARRAY(28) = " 4" Then box28.Image = b4
        If TEXTBOXARRAY(29) = " 4" Then box29.Image = b4
        If TEXTBOXARRAY(30) = " 4" Then box30.Image = b4
        If TEXTBOXARRAY(31) = " 4" Then box31.Image = b4
        If TEXTBOXARRAY(32) = " 4" Then box32.Image = b4
        If TEXTBOXARRAY(33) = " 4" Then box33.Image = b4
        If TEXTBOXARRAY(34) = " 4" Then box34.Image = b4
        If TEXTBOXARRAY(35) = " 4" Then box35.Image = b4
        ' Every index here is an integer literal, with no loop variable or computed index. A typo
        ' in a single index still compiles. For example, if 36 were written as 63 in this line,
        ' box36 would follow slot 63 for digit 4 only, and slot 36 could never be shown as b4.
        If TEXTBOXARRAY(36) = " 4" Then box36.Image = b4
        If TEXTBOXARRAY(37) = " 4" Then box37.Image = b4
        If TEXTBOXARRAY(38) = " 4" Then box38.Image = b4
        If TEXTBOXARRAY(39) = " 4" Then box39.Image = b4
        If TEXTBOXARRAY(40) = " 4" Then box40.Image = b4
        If TEXTBOXARRAY(41) = " 4" Then box41.Image = b4
        If TEXTBOXARRAY(42) = " 4" Then box42.Image = b4
        If TEXTBOXARRAY(43) = " 4" Then box43.Image = b4
        If TEXTBOXARRAY(44) = " 4" Then box44.Image = b4
        If TEXTBOXARRAY(45) = " 4" Then box45.Image = b4
        If TEXTBOXARRAY(46) = " 4" Then box46.Image = b4
        If TEXTBOXARRAY(47) = " 4" Then box47.Image = b4
        If TEXTBOXARRAY(48) = " 4" Then box48.Image = b4
        If TEXTBOXARRAY(49) = " 4" Then box49.Image = b4
        If TEXTBOXARRAY(50) = " 4" Then box50.Image = b4
        If TEXTBOXARRAY(51) = " 4" Then box51.Image = b4
        If TEXTBOXARRAY(52) = " 4" Then box52.Image = b4
        If TEXTBOXARRAY(53) = " 4" Then box53.Image = b4
        If TEXTBOXARRAY(54) = " 4" Then box54.Image = b4
        If TEXTBOXARRAY(55) = " 4" Then box55.Image = b4
        If TEXTBOXARRAY(56) = " 4" Then box56.Image = b4
        If TEXTBOXARRAY(57) = " 4" Then box57.Image = b4
        If TEXTBOXARRAY(58) = " 4" Then box58.Image = b4
        If TEXTBOXARRAY(59) = " 4" Then box59.Image = b4
        If TEXTBOXARRAY(60) = " 4" Then box60.Image = b4
        If TEXTBOXARRAY(61) = " 4" Then box61.Image = b4
        If TEXTBOXARRAY(62) = " 4" Then box62.Image = b4
        If TEXTBOXARRAY(63) = " 4" Then box63.Image = b4
        If TEXTBOXARRAY(64) = " 4" Then box64.Image = b4
        If TEXTBOXARRAY(65) = " 4" Then box65.Image = b4
        ' Each line compares a two-character literal, so a slot of any other length fails at once.
        ' Only a slot of exactly two characters can get past the length difference, and among
        ' those only " 4" can select b4 here.
        If TEXTBOXARRAY(66) = " 4" Then box66.Image = b4
        If TEXTBOXARRAY(67) = " 4" Then box67.Image = b4
        If TEXTBOXARRAY(68) = " 4" Then box68.Image = b4
        If TEXTBOXARRAY(69) = " 4" Then box69.Image = b4
        If TEXTBOXARRAY(70) = " 4" Then box70.Image = b4
        If TEXTBOXARRAY(71) = " 4" Then box71.Image = b4
        If TEXTBOXARRAY(72) = " 4" Then box72.Image = b4
        If TEXTBOXARRAY(73) = " 4" Then box73.Image = b4
        If TEXTBOXARRAY(74) = " 4" Then box74.Image = b4
        If TEXTBOXARRAY(75) = " 4" Then box75.Image = b4
        If TEXTBOXARRAY(76) = " 4" Then box76.Image = b4
        If TEXTBOXARRAY(77) = " 4" Then box77.Image = b4
        If TEXTBOXARRAY(78) = " 4" Then box78.Image = b4
        If TEXTBOXARRAY(79) = " 4" Then box79.Image = b4
        If TEXTBOXARRAY(80) = " 4" Then box80.Image = b4
        ' By the end of this block every cell holding " 1" to " 4" has its picture. Even if the
        ' board uses only these four digits and empty strings, the next five digit blocks still
        ' run and still make their 405 comparisons, five blocks of 81.
        If TEXTBOXARRAY(81) = " 4" Then box81.Image = b4
        ' Digits are the same in every case, so these tests give the same result under Option
        ' Compare Binary and Option Compare Text.
        If TEXTBOXARRAY(1) = " 5" Then box1.Image = b5
        ' Trace for slot 2 holding " 5": blocks one to four fail on the second character, and this
        ' line sets box2 to b5. A slot holding a tab followed by 5 fails here and in every other
        ' block, because a tab is not the space the literal starts with. Its box then keeps its
        ' earlier picture.
        If TEXTBOXARRAY(2) = " 5" Then box2.Image = b5
        If TEXTBOXARRAY(3) = " 5" Then box3.Image = b5
        If TEXTBOXARRAY(4) = " 5" Then box4.Image = b5
        If TEXTBOXARRAY(5) = " 5" Then box5.Image = b5
        If TEXTBOXARRAY(6) = " 5" Then box6.Image = b5
        If TEXTBOXARRAY(7) = " 5" Then box7.Image = b5
        If TEXTBOXARRAY(8) = " 5" Then box8.Image = b5
        If TEXTBOXARRAY(9) = " 5" Then box9.Image = b5
        If TEXTBOXARRAY(10) = " 5" Then box10.Image = b5
        If TEXTBOXARRAY(11) = " 5" Then box11.Image = b5
        If TEXTBOXARRAY(12) = " 5" Then box12.Image = b5
        If TEXTBOXARRAY(13) = " 5" Then box13.Image = b5
        If TEXTBOXARRAY(14) = " 5" Then box14.Image = b5
        If TEXTBOXARRAY(15) = " 5" Then box15.Image = b5
        If TEXTBOXARRAY(16) = " 5" Then box16.Image = b5
        If TEXTBOXARRAY(17) = " 5" Then box17.Image = b5
        If TEXTBOXARRAY(18) = " 5" Then box18.Image = b5
        If TEXTBOXARRAY(19) = " 5" Then box19.Image = b5
        If TEXTBOXARRAY(20) = " 5" Then box20.Image = b5
        If TEXTBOXARRAY(21) = " 5" Then box21.Image = b5
        If TEXTBOXARRAY(22) = " 5" Then box22.Image = b5
        If TEXTBOXARRAY(23) = " 5" Then box23.Image = b5
        If TEXTBOXARRAY(24) = " 5" Then box24.Image = b5
        If TEXTBOXARRAY(25) = " 5" Then box25.Image = b5
        If TEXTBOXARRAY(26) = " 5" Then box26.Image = b5
        If TEXTBOXARRAY(27) = " 5" Then box27.Image = b5
        If TEXTBOXARRAY(28) = " 5" Then box28.Image = b5
        If TEXTBOXARRAY(29) = " 5" Then box29.Image = b5
        If TEXTBOXARRAY(30) = " 5" Then box30.Image = b5
        If TEXTBOXARRAY(31) = " 5" Then box31.Image = b5
        If TEXTBOXARRAY(32) = " 5" Then box32.Image = b5
        If TEXTBOXARRAY(33) = " 5" Then box33.Image = b5
        If TEXTBOXARRAY(34) = " 5" Then box34.Image = b5
        If TEXTBOXARRAY(35) = " 5" Then box35.Image = b5
        If TEXTBOXARRAY(36) = " 5" Then box36.Image = b5
        If TEXTBOXARRAY(37) = " 5" Then box37.Image = b5
        If TEXTBOXARRAY(38) = " 5" Then box38.Image = b5
        If TEXTBOXARRAY(39) = " 5" Then box39.Image = b5
        If TEXTBOXARRAY(40) = " 5" Then box40.Image = b5
        If TEXTBOXARRAY(41) = " 5" Then box41.Image = b5
        If TEXTBOXARRAY(42) = " 5" Then box42.Image = b5
        ' Slot 43 is tested only against box43, and no line in any block links a slot to a
        ' different box. The picture a box gets depends on its own slot alone, so a change to slot
        ' 43 can alter box43 and no other box during this call.
        If TEXTBOXARRAY(43) = " 5" Then box43.Image = b5
        If TEXTBOXARRAY(44) = " 5" Then box44.Image = b5
        If TEXTBOXARRAY(45) = " 5" Then box45.Image = b5
        If TEXTBOXARRAY(46) = " 5" Then box46.Image = b5
        If TEXTBOXARRAY(47) = " 5" Then box47.Image = b5
        If TEXTBOXARRAY(48) = " 5" Then box48.Image = b5
        If TEXTBOXARRAY(49) = " 5" Then box49.Image = b5
        If TEXTBOXARRAY(50) = " 5" Then box50.Image = b5
        If TEXTBOXARRAY(51) = " 5" Then box51.Image = b5
        If TEXTBOXARRAY(52) = " 5" Then box52.Image = b5
        If TEXTBOXARRAY(53) = " 5" Then box53.Image = b5
        If TEXTBOXARRAY(54) = " 5" Then box54.Image = b5
        If TEXTBOXARRAY(55) = " 5" Then box55.Image = b5
        If TEXTBOXARRAY(56) = " 5" Then box56.Image = b5
        If TEXTBOXARRAY(57) = " 5" Then box57.Image = b5
        If TEXTBOXARRAY(58) = " 5" Then box58.Image = b5
        If TEXTBOXARRAY(59) = " 5" Then box59.Image = b5
        If TEXTBOXARRAY(60) = " 5" Then box60.Image = b5
        If TEXTBOXARRAY(61) = " 5" Then box61.Image = b5
        If TEXTBOXARRAY(62) = " 5" Then box62.Image = b5
        If TEXTBOXARRAY(63) = " 5" Then box63.Image = b5
        If TEXTBOXARRAY(64) = " 5" Then box64.Image = b5
        If TEXTBOXARRAY(65) = " 5" Then box65.Image = b5
        If TEXTBOXARRAY(66) = " 5" Then box66.Image = b5
        If TEXTBOXARRAY(67) = " 5" Then box67.Image = b5
        If TEXTBOXARRAY(68) = " 5" Then box68.Image = b5
        If TEXTBOXARRAY(69) = " 5" Then box69.Image = b5
        If TEXTBOXARRAY(70) = " 5" Then box70.Image = b5
        If TEXTBOXARRAY(71) = " 5" Then box71.Image = b5
        If TEXTBOXARRAY(72) = " 5" Then box72.Image = b5
        If TEXTBOXARRAY(73) = " 5" Then box73.Image = b5
        If TEXTBOXARRAY(74) = " 5" Then box74.Image = b5
        If TEXTBOXARRAY(75) = " 5" Then box75.Image = b5
        If TEXTBOXARRAY(76) = " 5" Then box76.Image = b5
        If TEXTBOXARRAY(77) = " 5" Then box77.Image = b5
        If TEXTBOXARRAY(78) = " 5" Then box78.Image = b5
        If TEXTBOXARRAY(79) = " 5" Then box79.Image = b5
        If TEXTBOXARRAY(80) = " 5" Then box80.Image = b5
        ' The sender parameter is never read in this method, and e is used only to pass it on at
        ' the end. The outcome depends only on the contents of TEXTBOXARRAY and the ten picture
        ' fields b1 to b10.
        If TEXTBOXARRAY(81) = " 5" Then box81.Image = b5

        ' The same picture object, b6, is handed to every box whose slot holds " 6". No box gets a
        ' picture of its own.
        If TEXTBOXARRAY(1) = " 6" Then box1.Image = b6
        ' Trace for slot 2 holding " 6": this is the sixth test slot 2 meets and the first to
        ' match, so box2 receives b6. The four tests that follow for slot 2, for " 7", " 8", " 9"
        ' and the empty string, all fail.
        If TEXTBOXARRAY(2) = " 6" Then box2.Image = b6
        If TEXTBOXARRAY(3) = " 6" Then box3.Image = b6
        If TEXTBOXARRAY(4) = " 6" Then box4.Image = b6
        If TEXTBOXARRAY(5) = " 6" Then box5.Image = b6
        If TEXTBOXARRAY(6) = " 6" Then box6.Image = b6
        If TEXTBOXARRAY(7) = " 6" Then box7.Image = b6
        If TEXTBOXARRAY(8) = " 6" Then box8.Image = b6
        If TEXTBOXARRAY(9) = " 6" Then box9.Image = b6
        If TEXTBOXARRAY(10) = " 6" Then box10.Image = b6
        If TEXTBOXARRAY(11) = " 6" Then box11.Image = b6
        If TEXTBOXARRAY(12) = " 6" Then box12.Image = b6
        If TEXTBOXARRAY(13) = " 6" Then box13.Image = b6
        If TEXTBOXARRAY(14) = " 6" Then box14.Image = b6
        If TEXTBOXARRAY(15) = " 6" Then box15.Image = b6
        If TEXTBOXARRAY(16) = " 6" Then box16.Image = b6
        If TEXTBOXARRAY(17) = " 6" Then box17.Image = b6
        If TEXTBOXARRAY(18) = " 6" Then box18.Image = b6
        If TEXTBOXARRAY(19) = " 6" Then box19.Image = b6
        If TEXTBOXARRAY(20) = " 6" Then box20.Image = b6
        If TEXTBOXARRAY(21) = " 6" Then box21.Image = b6
        If TEXTBOXARRAY(22) = " 6" Then box22.Image = b6
        If TEXTBOXARRAY(23) = " 6" Then box23.Image = b6
        If TEXTBOXARRAY(24) = " 6" Then box24.Image = b6
        If TEXTBOXARRAY(25) = " 6" Then box25.Image = b6
        If TEXTBOXARRAY(26) = " 6" Then box26.Image = b6
        If TEXTBOXARRAY(27) = " 6" Then box27.Image = b6
        If TEXTBOXARRAY(28) = " 6" Then box28.Image = b6
        If TEXTBOXARRAY(29) = " 6" Then box29.Image = b6
        If TEXTBOXARRAY(30) = " 6" Then box30.Image = b6
        If TEXTBOXARRAY(31) = " 6" Then box31.Image = b6
        If TEXTBOXARRAY(32) = " 6" Then box32.Image = b6
        If TEXTBOXARRAY(33) = " 6" Then box33.Image = b6
        If TEXTBOXARRAY(34) = " 6" Then box34.Image = b6
        If TEXTBOXARRAY(35) = " 6" Then box35.Image = b6
        If TEXTBOXARRAY(36) = " 6" Then box36.Image = b6
        If TEXTBOXARRAY(37) = " 6" Then box37.Image = b6
        If TEXTBOXARRAY(38) = " 6" Then box38.Image = b6
        ' The picture fields are assigned as they stand. If b6 holds Nothing while slot 39 holds "
        ' 6", the test still matches and box39's Image becomes Nothing. The box then shows no
        ' image instead of keeping its old one.
        If TEXTBOXARRAY(39) = " 6" Then box39.Image = b6
        If TEXTBOXARRAY(40) = " 6" Then box40.Image = b6
        If TEXTBOXARRAY(41) = " 6" Then box41.Image = b6
        If TEXTBOXARRAY(42) = " 6" Then box42.Image = b6
        If TEXTBOXARRAY(43) = " 6" Then box43.Image = b6
        If TEXTBOXARRAY(44) = " 6" Then box44.Image = b6
        If TEXTBOXARRAY(45) = " 6" Then box45.Image = b6
        If TEXTBOXARRAY(46) = " 6" Then box46.Image = b6
        If TEXTBOXARRAY(47) = " 6" Then box47.Image = b6
        If TEXTBOXARRAY(48) = " 6" Then box48.Image = b6
        If TEXTBOXARRAY(49) = " 6" Then box49.Image = b6
        If TEXTBOXARRAY(50) = " 6" Then box50.Image = b6
        If TEXTBOXARRAY(51) = " 6" Then box51.Image = b6
        If TEXTBOXARRAY(52) = " 6" Then box52.Image = b6
        If TEXTBOXARRAY(53) = " 6" Then box53.Image = b6
        If TEXTBOXARRAY(54) = " 6" Then box54.Image = b6
        If TEXTBOXARRAY(55) = " 6" Then box55.Image = b6
        If TEXTBOXARRAY(56) = " 6" Then box56.Image = b6
        If TEXTBOXARRAY(57) = " 6" Then box57.Image = b6
        If TEXTBOXARRAY(58) = " 6" Then box58.Image = b6
        If TEXTBOXARRAY(59) = " 6" Then box59.Image = b6
        If TEXTBOXARRAY(60) = " 6" Then box60.Image = b6
        If TEXTBOXARRAY(61) = " 6" Then box61.Image = b6
        If TEXTBOXARRAY(62) = " 6" Then box62.Image = b6
        If TEXTBOXARRAY(63) = " 6" Then box63.Image = b6
        If TEXTBOXARRAY(64) = " 6" Then box64.Image = b6
        If TEXTBOXARRAY(65) = " 6" Then box65.Image = b6
        If TEXTBOXARRAY(66) = " 6" Then box66.Image = b6
        If TEXTBOXARRAY(67) = " 6" Then box67.Image = b6
        If TEXTBOXARRAY(68) = " 6" Then box68.Image = b6
        If TEXTBOXARRAY(69) = " 6" Then box69.Image = b6
        If TEXTBOXARRAY(70) = " 6" Then box70.Image = b6
        If TEXTBOXARRAY(71) = " 6" Then box71.Image = b6
        If TEXTBOXARRAY(72) = " 6" Then box72.Image = b6
        If TEXTBOXARRAY(73) = " 6" Then box73.Image = b6
        If TEXTBOXARRAY(74) = " 6" Then box74.Image = b6
        If TEXTBOXARRAY(75) = " 6" Then box75.Image = b6
        If TEXTBOXARRAY(76) = " 6" Then box76.Image = b6
        If TEXTBOXARRAY(77) = " 6" Then box77.Image = b6
        If TEXTBOXARRAY(78) = " 6" Then box78.Image = b6
        If TEXTBOXARRAY(79) = " 6" Then box79.Image = b6
        If TEXTBOXARRAY(80) = " 6" Then box80.Image = b6
        ' Six of the nine digit blocks have now run. A slot holding " 6" was compared five times
        ' without a match before its box was set in this block. It will be compared four more
        ' times afterwards, for ten comparisons in total, the same as every other slot.
        If TEXTBOXARRAY(81) = " 6" Then box81.Image = b6
        ' A slot holding two digits, a letter or a zero matches no block, so its box keeps its
        ' previous picture.
        If TEXTBOXARRAY(1) = " 7" Then box1.Image = b7
        ' Within a block the boxes are visited in increasing order, from box1 to box81. That order
        ' has no effect on the final pictures, because each line touches a different box and reads
        ' a different slot. Trace for slot 2 holding " 7": the six earlier tests fail, and this
        ' line sets box2 to b7.
        If TEXTBOXARRAY(2) = " 7" Then box2.Image = b7
        If TEXTBOXARRAY(3) = " 7" Then box3.Image = b7
        If TEXTBOXARRAY(4) = " 7" Then box4.Image = b7
        If TEXTBOXARRAY(5) = " 7" Then box5.Image = b7
        If TEXTBOXARRAY(6) = " 7" Then box6.Image = b7
        If TEXTBOXARRAY(7) = " 7" Then box7.Image = b7
        If TEXTBOXARRAY(8) = " 7" Then box8.Image = b7
        If TEXTBOXARRAY(9) = " 7" Then box9.Image = b7
        If TEXTBOXARRAY(10) = " 7" Then box10.Image = b7
        If TEXTBOXARRAY(11) = " 7" Then box11.Image = b7
        If TEXTBOXARRAY(12) = " 7" Then box12.Image = b7
        If TEXTBOXARRAY(13) = " 7" Then box13.Image = b7
        If TEXTBOXARRAY(14) = " 7" Then box14.Image = b7
        If TEXTBOXARRAY(15) = " 7" Then box15.Image = b7
        If TEXTBOXARRAY(16) = " 7" Then box16.Image = b7
        If TEXTBOXARRAY(17) = " 7" Then box17.Image = b7
        If TEXTBOXARRAY(18) = " 7" Then box18.Image = b7
        If TEXTBOXARRAY(19) = " 7" Then box19.Image = b7
        If TEXTBOXARRAY(20) = " 7" Then box20.Image = b7
        If TEXTBOXARRAY(21) = " 7" Then box21.Image = b7
        If TEXTBOXARRAY(22) = " 7" Then box22.Image = b7
        If TEXTBOXARRAY(23) = " 7" Then box23.Image = b7
        If TEXTBOXARRAY(24) = " 7" Then box24.Image = b7
        If TEXTBOXARRAY(25) = " 7" Then box25.Image = b7
        If TEXTBOXARRAY(26) = " 7" Then box26.Image = b7
        If TEXTBOXARRAY(27) = " 7" Then box27.Image = b7
        If TEXTBOXARRAY(28) = " 7" Then box28.Image = b7
        If TEXTBOXARRAY(29) = " 7" Then box29.Image = b7
        If TEXTBOXARRAY(30) = " 7" Then box30.Image = b7
        If TEXTBOXARRAY(31) = " 7" Then box31.Image = b7
        If TEXTBOXARRAY(32) = " 7" Then box32.Image = b7
        If TEXTBOXARRAY(33) = " 7" Then box33.Image = b7
        If TEXTBOXARRAY(34) = " 7" Then box34.Image = b7
        If TEXTBOXARRAY(35) = " 7" Then box35.Image = b7
        ' For slot 36 holding " 7", this line sets box36 to b7. If the text had a line break
        ' appended, for example " 7" followed by a carriage return and line feed, it would be four
        ' characters long. It would then fail here and in every other block, and box36 would be
        ' left as it was.
        If TEXTBOXARRAY(36) = " 7" Then box36.Image = b7
        If TEXTBOXARRAY(37) = " 7" Then box37.Image = b7
        If TEXTBOXARRAY(38) = " 7" Then box38.Image = b7
        If TEXTBOXARRAY(39) = " 7" Then box39.Image = b7
        If TEXTBOXARRAY(40) = " 7" Then box40.Image = b7
        If TEXTBOXARRAY(41) = " 7" Then box41.Image = b7
        If TEXTBOXARRAY(42) = " 7" Then box42.Image = b7
        If TEXTBOXARRAY(43) = " 7" Then box43.Image = b7
        If TEXTBOXARRAY(44) = " 7" Then box44.Image = b7
        If TEXTBOXARRAY(45) = " 7" Then box45.Image = b7
        If TEXTBOXARRAY(46) = " 7" Then box46.Image = b7
        If TEXTBOXARRAY(47) = " 7" Then box47.Image = b7
        If TEXTBOXARRAY(48) = " 7" Then box48.Image = b7
        If TEXTBOXARRAY(49) = " 7" Then box49.Image = b7
        If TEXTBOXARRAY(50) = " 7" Then box50.Image = b7
        If TEXTBOXARRAY(51) = " 7" Then box51.Image = b7
        If TEXTBOXARRAY(52) = " 7" Then box52.Image = b7
        If TEXTBOXARRAY(53) = " 7" Then box53.Image = b7
        If TEXTBOXARRAY(54) = " 7" Then box54.Image = b7
        If TEXTBOXARRAY(55) = " 7" Then box55.Image = b7
        ' Matching is all-or-nothing for each line. A slot either has exactly the literal's two
        ' characters and its box is assigned, or it does not and the box is untouched. No partial
        ' or nearest match picks a different picture.
        If TEXTBOXARRAY(56) = " 7" Then box56.Image = b7
        If TEXTBOXARRAY(57) = " 7" Then box57.Image = b7
        If TEXTBOXARRAY(58) = " 7" Then box58.Image = b7
        If TEXTBOXARRAY(59) = " 7" Then box59.Image = b7
        If TEXTBOXARRAY(60) = " 7" Then box60.Image = b7
        If TEXTBOXARRAY(61) = " 7" Then box61.Image = b7
        If TEXTBOXARRAY(62) = " 7" Then box62.Image = b7
        If TEXTBOXARRAY(63) = " 7" Then box63.Image = b7
        If TEXTBOXARRAY(64) = " 7" Then box64.Image = b7
        If TEXTBOXARRAY(65) = " 7" Then box65.Image = b7
        If TEXTBOXARRAY(66) = " 7" Then box66.Image = b7
        If TEXTBOXARRAY(67) = " 7" Then box67.Image = b7
        If TEXTBOXARRAY(68) = " 7" Then box68.Image = b7
        If TEXTBOXARRAY(69) = " 7" Then box69.Image = b7
        If TEXTBOXARRAY(70) = " 7" Then box70.Image = b7
        If TEXTBOXARRAY(71) = " 7" Then box71.Image = b7
        If TEXTBOXARRAY(72) = " 7" Then box72.Image = b7
        If TEXTBOXARRAY(73) = " 7" Then box73.Image = b7
        If TEXTBOXARRAY(74) = " 7" Then box74.Image = b7
        If TEXTBOXARRAY(75) = " 7" Then box75.Image = b7
        If TEXTBOXARRAY(76) = " 7" Then box76.Image = b7
        If TEXTBOXARRAY(77) = " 7" Then box77.Image = b7
        If TEXTBOXARRAY(78) = " 7" Then box78.Image = b7
        If TEXTBOXARRAY(79) = " 7" Then box79.Image = b7
        If TEXTBOXARRAY(80) = " 7" Then box80.Image = b7
        ' Only the " 8", " 9" and empty-string blocks remain, 243 comparisons in all.
        ' cmd_update_Click has still not been called at this point.
        If TEXTBOXARRAY(81) = " 7" Then box81.Image = b7

        ' Only b1 to b9 and b10 are ever assigned here, so a box's picture is always one of these
        ' ten objects or the picture it had before this call.
        If TEXTBOXARRAY(1) = " 8" Then box1.Image = b8
        ' Trace for slot 2 holding " 8": seven earlier tests fail, this one sets box2 to b8, and
        ' only the " 9" test and the empty test remain for that slot. As in every block, Visual
        ' Basic's = on strings compares the whole text. It is not a prefix or a contains test.
        If TEXTBOXARRAY(2) = " 8" Then box2.Image = b8
        If TEXTBOXARRAY(3) = " 8" Then box3.Image = b8
        If TEXTBOXARRAY(4) = " 8" Then box4.Image = b8
        If TEXTBOXARRAY(5) = " 8" Then box5.Image = b8
        If TEXTBOXARRAY(6) = " 8" Then box6.Image = b8
        If TEXTBOXARRAY(7) = " 8" Then box7.Image = b8
        If TEXTBOXARRAY(8) = " 8" Then box8.Image = b8
        If TEXTBOXARRAY(9) = " 8" Then box9.Image = b8
        If TEXTBOXARRAY(10) = " 8" Then box10.Image = b8
        If TEXTBOXARRAY(11) = " 8" Then box11.Image = b8
        If TEXTBOXARRAY(12) = " 8" Then box12.Image = b8
        If TEXTBOXARRAY(13) = " 8" Then box13.Image = b8
        If TEXTBOXARRAY(14) = " 8" Then box14.Image = b8
        If TEXTBOXARRAY(15) = " 8" Then box15.Image = b8
        If TEXTBOXARRAY(16) = " 8" Then box16.Image = b8
        If TEXTBOXARRAY(17) = " 8" Then box17.Image = b8
        If TEXTBOXARRAY(18) = " 8" Then box18.Image = b8
        If TEXTBOXARRAY(19) = " 8" Then box19.Image = b8
        If TEXTBOXARRAY(20) = " 8" Then box20.Image = b8
        If TEXTBOXARRAY(21) = " 8" Then box21.Image = b8
        If TEXTBOXARRAY(22) = " 8" Then box22.Image = b8
        If TEXTBOXARRAY(23) = " 8" Then box23.Image = b8
        If TEXTBOXARRAY(24) = " 8" Then box24.Image = b8
        If TEXTBOXARRAY(25) = " 8" Then box25.Image = b8
        If TEXTBOXARRAY(26) = " 8" Then box26.Image = b8
        If TEXTBOXARRAY(27) = " 8" Then box27.Image = b8
        If TEXTBOXARRAY(28) = " 8" Then box28.Image = b8
        If TEXTBOXARRAY(29) = " 8" Then box29.Image = b8
        If TEXTBOXARRAY(30) = " 8" Then box30.Image = b8
        If TEXTBOXARRAY(31) = " 8" Then box31.Image = b8
        If TEXTBOXARRAY(32) = " 8" Then box32.Image = b8
        If TEXTBOXARRAY(33) = " 8" Then box33.Image = b8
        If TEXTBOXARRAY(34) = " 8" Then box34.Image = b8
        If TEXTBOXARRAY(35) = " 8" Then box35.Image = b8
        If TEXTBOXARRAY(36) = " 8" Then box36.Image = b8
        If TEXTBOXARRAY(37) = " 8" Then box37.Image = b8
        If TEXTBOXARRAY(38) = " 8" Then box38.Image = b8
        If TEXTBOXARRAY(39) = " 8" Then box39.Image = b8
        If TEXTBOXARRAY(40) = " 8" Then box40.Image = b8
        If TEXTBOXARRAY(41) = " 8" Then box41.Image = b8
        ' The method makes no check across cells. If slots 41 and 42 both hold " 8", both boxes
        ' get b8, and any number of boxes can share one digit. The method draws whatever the slots
        ' contain.
        If TEXTBOXARRAY(42) = " 8" Then box42.Image = b8
        If TEXTBOXARRAY(43) = " 8" Then box43.Image = b8
        If TEXTBOXARRAY(44) = " 8" Then box44.Image = b8
        If TEXTBOXARRAY(45) = " 8" Then box45.Image = b8
        If TEXTBOXARRAY(46) = " 8" Then box46.Image = b8
        If TEXTBOXARRAY(47) = " 8" Then box47.Image = b8
        If TEXTBOXARRAY(48) = " 8" Then box48.Image = b8
        If TEXTBOXARRAY(49) = " 8" Then box49.Image = b8
        If TEXTBOXARRAY(50) = " 8" Then box50.Image = b8
        If TEXTBOXARRAY(51) = " 8" Then box51.Image = b8
        If TEXTBOXARRAY(52) = " 8" Then box52.Image = b8
        If TEXTBOXARRAY(53) = " 8" Then box53.Image = b8
        If TEXTBOXARRAY(54) = " 8" Then box54.Image = b8
        If TEXTBOXARRAY(55) = " 8" Then box55.Image = b8
        If TEXTBOXARRAY(56) = " 8" Then box56.Image = b8
        If TEXTBOXARRAY(57) = " 8" Then box57.Image = b8
        If TEXTBOXARRAY(58) = " 8" Then box58.Image = b8
        If TEXTBOXARRAY(59) = " 8" Then box59.Image = b8
        If TEXTBOXARRAY(60) = " 8" Then box60.Image = b8
        If TEXTBOXARRAY(61) = " 8" Then box61.Image = b8
        ' When the same slot is read in different blocks, each read returns the text stored there,
        ' and no trimming or case change is applied before comparing. Padding or stray characters
        ' added by whatever filled slot 62 therefore reach the comparison exactly as stored.
        If TEXTBOXARRAY(62) = " 8" Then box62.Image = b8
        If TEXTBOXARRAY(63) = " 8" Then box63.Image = b8
        If TEXTBOXARRAY(64) = " 8" Then box64.Image = b8
        If TEXTBOXARRAY(65) = " 8" Then box65.Image = b8
        If TEXTBOXARRAY(66) = " 8" Then box66.Image = b8
        If TEXTBOXARRAY(67) = " 8" Then box67.Image = b8
        If TEXTBOXARRAY(68) = " 8" Then box68.Image = b8
        If TEXTBOXARRAY(69) = " 8" Then box69.Image = b8
        If TEXTBOXARRAY(70) = " 8" Then box70.Image = b8
        If TEXTBOXARRAY(71) = " 8" Then box71.Image = b8
        If TEXTBOXARRAY(72) = " 8" Then box72.Image = b8
        If TEXTBOXARRAY(73) = " 8" Then box73.Image = b8
        If TEXTBOXARRAY(74) = " 8" Then box74.Image = b8
        If TEXTBOXARRAY(75) = " 8" Then box75.Image = b8
        If TEXTBOXARRAY(76) = " 8" Then box76.Image = b8
        If TEXTBOXARRAY(77) = " 8" Then box77.Image = b8
        If TEXTBOXARRAY(78) = " 8" Then box78.Image = b8
        If TEXTBOXARRAY(79) = " 8" Then box79.Image = b8
        If TEXTBOXARRAY(80) = " 8" Then box80.Image = b8
        ' With the " 8" block done, 648 of the 810 comparisons in a call have been made, eight
        ' digit blocks of 81 each. The remaining 162 belong to the " 9" block and the empty-string
        ' block.
        If TEXTBOXARRAY(81) = " 8" Then box81.Image = b8
        ' Every digit from 1 to 9 has its own block; no digit shares a picture with another.
        If TEXTBOXARRAY(1) = " 9" Then box1.Image = b9
        ' Trace for slot 2 holding " 9": every earlier test fails, this one sets box2 to b9, and
        ' only the empty-string test remains, which fails because " 9" has two characters. " 9" is
        ' the last digit literal tested. After this block, every slot holding one of the nine
        ' digit forms has had its box set.
        If TEXTBOXARRAY(2) = " 9" Then box2.Image = b9
        If TEXTBOXARRAY(3) = " 9" Then box3.Image = b9
        If TEXTBOXARRAY(4) = " 9" Then box4.Image = b9
        If TEXTBOXARRAY(5) = " 9" Then box5.Image = b9
        If TEXTBOXARRAY(6) = " 9" Then box6.Image = b9
        If TEXTBOXARRAY(7) = " 9" Then box7.Image = b9
        If TEXTBOXARRAY(8) = " 9" Then box8.Image = b9
        If TEXTBOXARRAY(9) = " 9" Then box9.Image = b9
        If TEXTBOXARRAY(10) = " 9" Then box10.Image = b9
        If TEXTBOXARRAY(11) = " 9" Then box11.Image = b9
        If TEXTBOXARRAY(12) = " 9" Then box12.Image = b9
        If TEXTBOXARRAY(13) = " 9" Then box13.Image = b9
        If TEXTBOXARRAY(14) = " 9" Then box14.Image = b9
        If TEXTBOXARRAY(15) = " 9" Then box15.Image = b9
        If TEXTBOXARRAY(16) = " 9" Then box16.Image = b9
        If TEXTBOXARRAY(17) = " 9" Then box17.Image = b9
        If TEXTBOXARRAY(18) = " 9" Then box18.Image = b9
        If TEXTBOXARRAY(19) = " 9" Then box19.Image = b9
        If TEXTBOXARRAY(20) = " 9" Then box20.Image = b9
        If TEXTBOXARRAY(21) = " 9" Then box21.Image = b9
        If TEXTBOXARRAY(22) = " 9" Then box22.Image = b9
        If TEXTBOXARRAY(23) = " 9" Then box23.Image = b9
        If TEXTBOXARRAY(24) = " 9" Then box24.Image = b9
        If TEXTBOXARRAY(25) = " 9" Then box25.Image = b9
        If TEXTBOXARRAY(26) = " 9" Then box26.Image = b9
        If TEXTBOXARRAY(27) = " 9" Then box27.Image = b9
        If TEXTBOXARRAY(28) = " 9" Then box28.Image = b9
        If TEXTBOXARRAY(29) = " 9" Then box29.Image = b9
        If TEXTBOXARRAY(30) = " 9" Then box30.Image = b9
        If TEXTBOXARRAY(31) = " 9" Then box31.Image = b9
        If TEXTBOXARRAY(32) = " 9" Then box32.Image = b9
        If TEXTBOXARRAY(33) = " 9" Then box33.Image = b9
        If TEXTBOXARRAY(34) = " 9" Then box34.Image = b9
        If TEXTBOXARRAY(35) = " 9" Then box35.Image = b9
        If TEXTBOXARRAY(36) = " 9" Then box36.Image = b9
        If TEXTBOXARRAY(37) = " 9" Then box37.Image = b9
        If TEXTBOXARRAY(38) = " 9" Then box38.Image = b9
        If TEXTBOXARRAY(39) = " 9" Then box39.Image = b9
        ' If slot 40 holds a digit in the exact form, its box has been decided by now in one of
        ' the nine digit blocks. If it holds "", the decision comes only in the next block. Any
        ' other text leaves box40 unchanged for the whole call.
        If TEXTBOXARRAY(40) = " 9" Then box40.Image = b9
        If TEXTBOXARRAY(41) = " 9" Then box41.Image = b9
        If TEXTBOXARRAY(42) = " 9" Then box42.Image = b9
        If TEXTBOXARRAY(43) = " 9" Then box43.Image = b9
        If TEXTBOXARRAY(44) = " 9" Then box44.Image = b9
        If TEXTBOXARRAY(45) = " 9" Then box45.Image = b9
        If TEXTBOXARRAY(46) = " 9" Then box46.Image = b9
        If TEXTBOXARRAY(47) = " 9" Then box47.Image = b9
        If TEXTBOXARRAY(48) = " 9" Then box48.Image = b9
        If TEXTBOXARRAY(49) = " 9" Then box49.Image = b9
        If TEXTBOXARRAY(50) = " 9" Then box50.Image = b9
        If TEXTBOXARRAY(51) = " 9" Then box51.Image = b9
        If TEXTBOXARRAY(52) = " 9" Then box52.Image = b9
        If TEXTBOXARRAY(53) = " 9" Then box53.Image = b9
        If TEXTBOXARRAY(54) = " 9" Then box54.Image = b9
        If TEXTBOXARRAY(55) = " 9" Then box55.Image = b9
        If TEXTBOXARRAY(56) = " 9" Then box56.Image = b9
        If TEXTBOXARRAY(57) = " 9" Then box57.Image = b9
        If TEXTBOXARRAY(58) = " 9" Then box58.Image = b9
        If TEXTBOXARRAY(59) = " 9" Then box59.Image = b9
        If TEXTBOXARRAY(60) = " 9" Then box60.Image = b9
        If TEXTBOXARRAY(61) = " 9" Then box61.Image = b9
        If TEXTBOXARRAY(62) = " 9" Then box62.Image = b9
        If TEXTBOXARRAY(63) = " 9" Then box63.Image = b9
        If TEXTBOXARRAY(64) = " 9" Then box64.Image = b9
        If TEXTBOXARRAY(65) = " 9" Then box65.Image = b9
        If TEXTBOXARRAY(66) = " 9" Then box66.Image = b9
        If TEXTBOXARRAY(67) = " 9" Then box67.Image = b9
        If TEXTBOXARRAY(68) = " 9" Then box68.Image = b9
        If TEXTBOXARRAY(69) = " 9" Then box69.Image = b9
        If TEXTBOXARRAY(70) = " 9" Then box70.Image = b9
        If TEXTBOXARRAY(71) = " 9" Then box71.Image = b9
        If TEXTBOXARRAY(72) = " 9" Then box72.Image = b9
        If TEXTBOXARRAY(73) = " 9" Then box73.Image = b9
        If TEXTBOXARRAY(74) = " 9" Then box74.Image = b9
        If TEXTBOXARRAY(75) = " 9" Then box75.Image = b9
        If TEXTBOXARRAY(76) = " 9" Then box76.Image = b9
        If TEXTBOXARRAY(77) = " 9" Then box77.Image = b9
        If TEXTBOXARRAY(78) = " 9" Then box78.Image = b9
        If TEXTBOXARRAY(79) = " 9" Then box79.Image = b9
        If TEXTBOXARRAY(80) = " 9" Then box80.Image = b9
        ' After this block ends, no box whose slot held a digit form can change again in this
        ' call, because the last block matches only zero-length text.
        If TEXTBOXARRAY(81) = " 9" Then box81.Image = b9
        ' A zero-length string marks an empty cell and shows b10. Under Visual Basic's = operator
        ' a Nothing string also equals "", so an unset slot shows b10 as well. A slot holding only
        ' spaces does not match and keeps its old picture.
        If TEXTBOXARRAY(1) = "" Then box1.Image = b10
        ' Trace for slot 2 holding "": every digit test failed because "" is shorter than any
        ' two-character literal, and this line sets box2 to b10. For a board with 30 slots filled
        ' in digit form and 51 empty strings, this block makes 51 assignments and the digit blocks
        ' make 30.
        If TEXTBOXARRAY(2) = "" Then box2.Image = b10
        If TEXTBOXARRAY(3) = "" Then box3.Image = b10
        If TEXTBOXARRAY(4) = "" Then box4.Image = b10
        If TEXTBOXARRAY(5) = "" Then box5.Image = b10
        If TEXTBOXARRAY(6) = "" Then box6.Image = b10
        If TEXTBOXARRAY(7) = "" Then box7.Image = b10
        If TEXTBOXARRAY(8) = "" Then box8.Image = b10
        If TEXTBOXARRAY(9) = "" Then box9.Image = b10
        If TEXTBOXARRAY(10) = "" Then box10.Image = b10
        If TEXTBOXARRAY(11) = "" Then box11.Image = b10
        If TEXTBOXARRAY(12) = "" Then box12.Image = b10
        If TEXTBOXARRAY(13) = "" Then box13.Image = b10
        If TEXTBOXARRAY(14) = "" Then box14.Image = b10
        If TEXTBOXARRAY(15) = "" Then box15.Image = b10
        If TEXTBOXARRAY(16) = "" Then box16.Image = b10
        If TEXTBOXARRAY(17) = "" Then box17.Image = b10
        If TEXTBOXARRAY(18) = "" Then box18.Image = b10
        If TEXTBOXARRAY(19) = "" Then box19.Image = b10
        If TEXTBOXARRAY(20) = "" Then box20.Image = b10
        If TEXTBOXARRAY(21) = "" Then box21.Image = b10
        If TEXTBOXARRAY(22) = "" Then box22.Image = b10
        If TEXTBOXARRAY(23) = "" Then box23.Image = b10
        If TEXTBOXARRAY(24) = "" Then box24.Image = b10
        If TEXTBOXARRAY(25) = "" Then box25.Image = b10
        If TEXTBOXARRAY(26) = "" Then box26.Image = b10
        If TEXTBOXARRAY(27) = "" Then box27.Image = b10
        If TEXTBOXARRAY(28) = "" Then box28.Image = b10
        If TEXTBOXARRAY(29) = "" Then box29.Image = b10
        If TEXTBOXARRAY(30) = "" Then box30.Image = b10
        If TEXTBOXARRAY(31) = "" Then box31.Image = b10
        If TEXTBOXARRAY(32) = "" Then box32.Image = b10
        If TEXTBOXARRAY(33) = "" Then box33.Image = b10
        If TEXTBOXARRAY(34) = "" Then box34.Image = b10
        If TEXTBOXARRAY(35) = "" Then box35.Image = b10
        If TEXTBOXARRAY(36) = "" Then box36.Image = b10
        If TEXTBOXARRAY(37) = "" Then box37.Image = b10
        If TEXTBOXARRAY(38) = "" Then box38.Image = b10
        If TEXTBOXARRAY(39) = "" Then box39.Image = b10
        If TEXTBOXARRAY(40) = "" Then box40.Image = b10
        ' Every box set in this block receives the one shared b10 object, just as b1 to b9 are
        ' shared in their blocks. The boxes assigned during a call therefore show at most ten
        ' distinct picture objects, however many cells are filled or empty.
        If TEXTBOXARRAY(41) = "" Then box41.Image = b10
        If TEXTBOXARRAY(42) = "" Then box42.Image = b10
        If TEXTBOXARRAY(43) = "" Then box43.Image = b10
        If TEXTBOXARRAY(44) = "" Then box44.Image = b10
        If TEXTBOXARRAY(45) = "" Then box45.Image = b10
        If TEXTBOXARRAY(46) = "" Then box46.Image = b10
        If TEXTBOXARRAY(47) = "" Then box47.Image = b10
        If TEXTBOXARRAY(48) = "" Then box48.Image = b10
        If TEXTBOXARRAY(49) = "" Then box49.Image = b10
        If TEXTBOXARRAY(50) = "" Then box50.Image = b10
        If TEXTBOXARRAY(51) = "" Then box51.Image = b10
        If TEXTBOXARRAY(52) = "" Then box52.Image = b10
        If TEXTBOXARRAY(53) = "" Then box53.Image = b10
        If TEXTBOXARRAY(54) = "" Then box54.Image = b10
        If TEXTBOXARRAY(55) = "" Then box55.Image = b10
        If TEXTBOXARRAY(56) = "" Then box56.Image = b10
        If TEXTBOXARRAY(57) = "" Then box57.Image = b10
        If TEXTBOXARRAY(58) = "" Then box58.Image = b10
        If TEXTBOXARRAY(59) = "" Then box59.Image = b10
        If TEXTBOXARRAY(60) = "" Then box60.Image = b10
        If TEXTBOXARRAY(61) = "" Then box61.Image = b10
        If TEXTBOXARRAY(62) = "" Then box62.Image = b10
        If TEXTBOXARRAY(63) = "" Then box63.Image = b10
        If TEXTBOXARRAY(64) = "" Then box64.Image = b10
        If TEXTBOXARRAY(65) = "" Then box65.Image = b10
        ' A box returns to b10 only when its slot becomes zero-length. If slot 66 is set to "" and
        ' the button is clicked again, its digit picture is replaced by b10. If the digit is
        ' removed but the leading space is left, the text is a single space, which fails every
        ' block, so the old digit picture stays.
        If TEXTBOXARRAY(66) = "" Then box66.Image = b10
        If TEXTBOXARRAY(67) = "" Then box67.Image = b10
        If TEXTBOXARRAY(68) = "" Then box68.Image = b10
        If TEXTBOXARRAY(69) = "" Then box69.Image = b10
        If TEXTBOXARRAY(70) = "" Then box70.Image = b10
        If TEXTBOXARRAY(71) = "" Then box71.Image = b10
        If TEXTBOXARRAY(72) = "" Then box72.Image = b10
        If TEXTBOXARRAY(73) = "" Then box73.Image = b10
        If TEXTBOXARRAY(74) = "" Then box74.Image = b10
        If TEXTBOXARRAY(75) = "" Then box75.Image = b10
        If TEXTBOXARRAY(76) = "" Then box76.Image = b10
        If TEXTBOXARRAY(77) = "" Then box77.Image = b10
        If TEXTBOXARRAY(78) = "" Then box78.Image = b10
        If TEXTBOXARRAY(79) = "" Then box79.Image = b10
        If TEXTBOXARRAY(80) = "" Then box80.Image = b10
        ' This is the last assignment, so the cmd_update_Click call that follows runs after every
        ' box has been decided. That call runs synchronously inside this handler, which does not
        ' return until it does. An exception raised there passes out of this method after all
        ' pictures have already been set.
        If TEXTBOXARRAY(81) = "" Then box81.Image = b10
        ' The refresh runs only after all 81 assignments, so it sees the finished board rather
        ' than a partial one. The integer 100 is passed as sender instead of a control, so the
        ' update handler gets no control reference through that argument. The original event
        ' arguments are passed through unchanged.
        cmd_update_Click(100, e)

    End Sub
End Class
