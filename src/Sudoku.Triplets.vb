Option Strict Off
Option Explicit On


Partial Friend Class Sudoku
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks every grid cell 1 to 81 whose entry box is empty and whose array5 row 30 holds exactly
    ''' 3. For each such cell it writes the values from rows 32, 33 and 34 of the same column into
    ''' the cell's label, in aqua.
    ''' </summary>
    Private Sub mnu_triplet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnu_triplet.Click

        ' Val reads the leading number of the text and returns 0 for an empty box, for text
        ' starting with a non-digit, and for "0". All of these count as an empty cell.
        If Val(TEXTBOXARRAY(1)) = 0 And Val(array5(30, 1)) = 3 Then
			' Visible is only ever set to True in this method, and no branch hides a label, so a
			' label turned on by an earlier click stays visible even if its cell no longer passes
			' the test.
			lbl_1.Visible = True
			' For numbers, Str reserves a leading space for the sign, so the three values come out
			' space-separated with no explicit separator: 2, 6 and 9 give " 2 6 9". CStr or
			' ToString would run them together as "269".
			lbl_1.Text = Str(array5(32, 1)) & Str(array5(33, 1)) & Str(array5(34, 1))
			' The three property writes in a block do not depend on each other, so their order
			' does not change the result. What matters is that all three writes and the test above
			' them use the same index.
			lbl_1.ForeColor = Color.Aqua
		End If
		' Every block below repeats the test for the next index. For example, if TEXTBOXARRAY(2)
		' is empty, array5(30, 2) is 3, and array5(32, 2) to array5(34, 2) are 1, 4 and 8, then
		' lbl_2 becomes visible with " 1 4 8" in aqua.
		If Val(TEXTBOXARRAY(2)) = 0 And Val(array5(30, 2)) = 3 Then
			' VB's And evaluates both sides, unlike AndAlso, so array5(30, 2) is read even when
			' the entry box already holds a digit. A read error in array5 therefore shows up
			' whatever the box contains.
			lbl_2.Visible = True
			lbl_2.Text = Str(array5(32, 2)) & Str(array5(33, 2)) & Str(array5(34, 2))
			lbl_2.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(3)) = 0 And Val(array5(30, 3)) = 3 Then
			' Val stops at the first character it cannot read as part of a number. So a row 30
			' value of "3", 3 or "3x" passes the test, while "30" gives 30 and "3.5" gives 3.5,
			' and both fail.
			lbl_3.Visible = True
			lbl_3.Text = Str(array5(32, 3)) & Str(array5(33, 3)) & Str(array5(34, 3))
			lbl_3.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(4)) = 0 And Val(array5(30, 4)) = 3 Then
			' Val drops blanks inside the number as well, so an entry box holding "1 2" reads as
			' 12, not 1. Any non-zero reading like that leaves lbl_4 untouched.
			lbl_4.Visible = True
			' Str puts a minus sign where it would otherwise put the leading space, so values 5,
			' -2 and 7 produce " 5-2 7". Only non-negative values keep a space between each
			' number.
			lbl_4.Text = Str(array5(32, 4)) & Str(array5(33, 4)) & Str(array5(34, 4))
			lbl_4.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(5)) = 0 And Val(array5(30, 5)) = 3 Then
			lbl_5.Visible = True
			' Str always writes a period as the decimal separator, whatever the system culture, so
			' a fractional value such as 2.5 appears as " 2.5" in the label.
			lbl_5.Text = Str(array5(32, 5)) & Str(array5(33, 5)) & Str(array5(34, 5))
			lbl_5.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(6)) = 0 And Val(array5(30, 6)) = 3 Then
			lbl_6.Visible = True
			lbl_6.Text = Str(array5(32, 6)) & Str(array5(33, 6)) & Str(array5(34, 6))
			lbl_6.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(7)) = 0 And Val(array5(30, 7)) = 3 Then
			lbl_7.Visible = True
			' Worked case for index 7: an empty box, row 30 equal to 3 and rows 32 to 34 holding
			' 3, 5 and 9 give lbl_7 the text " 3 5 9" in aqua.
			lbl_7.Text = Str(array5(32, 7)) & Str(array5(33, 7)) & Str(array5(34, 7))
			lbl_7.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(8)) = 0 And Val(array5(30, 8)) = 3 Then
			lbl_8.Visible = True
			lbl_8.Text = Str(array5(32, 8)) & Str(array5(33, 8)) & Str(array5(34, 8))
			lbl_8.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(9)) = 0 And Val(array5(30, 9)) = 3 Then
			lbl_9.Visible = True
			lbl_9.Text = Str(array5(32, 9)) & Str(array5(33, 9)) & Str(array5(34, 9))
			lbl_9.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(10)) = 0 And Val(array5(30, 10)) = 3 Then
			lbl_10.Visible = True
			' Every block pairs TEXTBOXARRAY(n), column n of array5 and the label lbl_n. When
			' editing a block, every index in it and the label name must keep the same n, or one
			' cell's values land in another cell's label.
			lbl_10.Text = Str(array5(32, 10)) & Str(array5(33, 10)) & Str(array5(34, 10))
			lbl_10.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(11)) = 0 And Val(array5(30, 11)) = 3 Then
			lbl_11.Visible = True
			lbl_11.Text = Str(array5(32, 11)) & Str(array5(33, 11)) & Str(array5(34, 11))
			lbl_11.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(12)) = 0 And Val(array5(30, 12)) = 3 Then
			lbl_12.Visible = True
			lbl_12.Text = Str(array5(32, 12)) & Str(array5(33, 12)) & Str(array5(34, 12))
			lbl_12.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(13)) = 0 And Val(array5(30, 13)) = 3 Then
			lbl_13.Visible = True
			' Apart from row 30 in the test, only rows 32, 33 and 34 of array5 are read, and
			' always in that order. So the label lists row 32's value first and row 34's last.
			lbl_13.Text = Str(array5(32, 13)) & Str(array5(33, 13)) & Str(array5(34, 13))
			lbl_13.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(14)) = 0 And Val(array5(30, 14)) = 3 Then
			lbl_14.Visible = True
			lbl_14.Text = Str(array5(32, 14)) & Str(array5(33, 14)) & Str(array5(34, 14))
			lbl_14.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(15)) = 0 And Val(array5(30, 15)) = 3 Then
			lbl_15.Visible = True
			lbl_15.Text = Str(array5(32, 15)) & Str(array5(33, 15)) & Str(array5(34, 15))
			lbl_15.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(16)) = 0 And Val(array5(30, 16)) = 3 Then
			lbl_16.Visible = True
			' A cell whose box reads non-zero, or whose row 30 value is anything other than 3, is
			' skipped entirely. Its label keeps the text, color and visibility it already had.
			lbl_16.Text = Str(array5(32, 16)) & Str(array5(33, 16)) & Str(array5(34, 16))
			lbl_16.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(17)) = 0 And Val(array5(30, 17)) = 3 Then
			lbl_17.Visible = True
			lbl_17.Text = Str(array5(32, 17)) & Str(array5(33, 17)) & Str(array5(34, 17))
			lbl_17.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(18)) = 0 And Val(array5(30, 18)) = 3 Then
			lbl_18.Visible = True
			lbl_18.Text = Str(array5(32, 18)) & Str(array5(33, 18)) & Str(array5(34, 18))
			lbl_18.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(19)) = 0 And Val(array5(30, 19)) = 3 Then
			lbl_19.Visible = True
			lbl_19.Text = Str(array5(32, 19)) & Str(array5(33, 19)) & Str(array5(34, 19))
			lbl_19.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(20)) = 0 And Val(array5(30, 20)) = 3 Then
			lbl_20.Visible = True
			' Each block reads and writes only its own index, so the 81 blocks could run in any
			' order with the same outcome. Index 20 does not depend on anything read or written
			' for indices 1 to 19.
			lbl_20.Text = Str(array5(32, 20)) & Str(array5(33, 20)) & Str(array5(34, 20))
			lbl_20.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(21)) = 0 And Val(array5(30, 21)) = 3 Then
			lbl_21.Visible = True
			lbl_21.Text = Str(array5(32, 21)) & Str(array5(33, 21)) & Str(array5(34, 21))
			lbl_21.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(22)) = 0 And Val(array5(30, 22)) = 3 Then
			lbl_22.Visible = True
			lbl_22.Text = Str(array5(32, 22)) & Str(array5(33, 22)) & Str(array5(34, 22))
			lbl_22.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(23)) = 0 And Val(array5(30, 23)) = 3 Then
			lbl_23.Visible = True
			lbl_23.Text = Str(array5(32, 23)) & Str(array5(33, 23)) & Str(array5(34, 23))
			lbl_23.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(24)) = 0 And Val(array5(30, 24)) = 3 Then
			lbl_24.Visible = True
			lbl_24.Text = Str(array5(32, 24)) & Str(array5(33, 24)) & Str(array5(34, 24))
			lbl_24.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(25)) = 0 And Val(array5(30, 25)) = 3 Then
			lbl_25.Visible = True
			' Example of a skipped cell: if TEXTBOXARRAY(25) reads as 6, the test is False
			' whatever array5(30, 25) holds, and lbl_25 is not written.
			lbl_25.Text = Str(array5(32, 25)) & Str(array5(33, 25)) & Str(array5(34, 25))
			lbl_25.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(26)) = 0 And Val(array5(30, 26)) = 3 Then
			lbl_26.Visible = True
			lbl_26.Text = Str(array5(32, 26)) & Str(array5(33, 26)) & Str(array5(34, 26))
			lbl_26.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(27)) = 0 And Val(array5(30, 27)) = 3 Then
			lbl_27.Visible = True
			lbl_27.Text = Str(array5(32, 27)) & Str(array5(33, 27)) & Str(array5(34, 27))
			lbl_27.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(28)) = 0 And Val(array5(30, 28)) = 3 Then
			lbl_28.Visible = True
			lbl_28.Text = Str(array5(32, 28)) & Str(array5(33, 28)) & Str(array5(34, 28))
			lbl_28.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(29)) = 0 And Val(array5(30, 29)) = 3 Then
			lbl_29.Visible = True
			lbl_29.Text = Str(array5(32, 29)) & Str(array5(33, 29)) & Str(array5(34, 29))
			lbl_29.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(30)) = 0 And Val(array5(30, 30)) = 3 Then
			lbl_30.Visible = True
			' The text is assigned, not appended. Clicking the menu item twice with unchanged data
			' leaves lbl_30 showing the same three values, not six.
			lbl_30.Text = Str(array5(32, 30)) & Str(array5(33, 30)) & Str(array5(34, 30))
			lbl_30.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(31)) = 0 And Val(array5(30, 31)) = 3 Then
			lbl_31.Visible = True
			lbl_31.Text = Str(array5(32, 31)) & Str(array5(33, 31)) & Str(array5(34, 31))
			lbl_31.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(32)) = 0 And Val(array5(30, 32)) = 3 Then
			lbl_32.Visible = True
			lbl_32.Text = Str(array5(32, 32)) & Str(array5(33, 32)) & Str(array5(34, 32))
			lbl_32.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(33)) = 0 And Val(array5(30, 33)) = 3 Then
			lbl_33.Visible = True
			lbl_33.Text = Str(array5(32, 33)) & Str(array5(33, 33)) & Str(array5(34, 33))
			lbl_33.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(34)) = 0 And Val(array5(30, 34)) = 3 Then
			lbl_34.Visible = True
			lbl_34.Text = Str(array5(32, 34)) & Str(array5(33, 34)) & Str(array5(34, 34))
			lbl_34.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(35)) = 0 And Val(array5(30, 35)) = 3 Then
			lbl_35.Visible = True
			' Whole numbers come out from Str with no decimal point, so single-digit values 1 to 9
			' each give a two-character piece, such as " 4", and the label holds six characters in
			' all.
			lbl_35.Text = Str(array5(32, 35)) & Str(array5(33, 35)) & Str(array5(34, 35))
			lbl_35.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(36)) = 0 And Val(array5(30, 36)) = 3 Then
			lbl_36.Visible = True
			lbl_36.Text = Str(array5(32, 36)) & Str(array5(33, 36)) & Str(array5(34, 36))
			lbl_36.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(37)) = 0 And Val(array5(30, 37)) = 3 Then
			lbl_37.Visible = True
			lbl_37.Text = Str(array5(32, 37)) & Str(array5(33, 37)) & Str(array5(34, 37))
			lbl_37.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(38)) = 0 And Val(array5(30, 38)) = 3 Then
			lbl_38.Visible = True
			lbl_38.Text = Str(array5(32, 38)) & Str(array5(33, 38)) & Str(array5(34, 38))
			lbl_38.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(39)) = 0 And Val(array5(30, 39)) = 3 Then
			lbl_39.Visible = True
			lbl_39.Text = Str(array5(32, 39)) & Str(array5(33, 39)) & Str(array5(34, 39))
			lbl_39.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(40)) = 0 And Val(array5(30, 40)) = 3 Then
			lbl_40.Visible = True
			' The comparison is on the Double that Val returns, so row 30 must read as exactly 3.
			' A value such as 2.9999 does not match.
			lbl_40.Text = Str(array5(32, 40)) & Str(array5(33, 40)) & Str(array5(34, 40))
			lbl_40.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(41)) = 0 And Val(array5(30, 41)) = 3 Then
			lbl_41.Visible = True
			lbl_41.Text = Str(array5(32, 41)) & Str(array5(33, 41)) & Str(array5(34, 41))
			lbl_41.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(42)) = 0 And Val(array5(30, 42)) = 3 Then
			lbl_42.Visible = True
			lbl_42.Text = Str(array5(32, 42)) & Str(array5(33, 42)) & Str(array5(34, 42))
			lbl_42.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(43)) = 0 And Val(array5(30, 43)) = 3 Then
			lbl_43.Visible = True
			lbl_43.Text = Str(array5(32, 43)) & Str(array5(33, 43)) & Str(array5(34, 43))
			lbl_43.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(44)) = 0 And Val(array5(30, 44)) = 3 Then
			lbl_44.Visible = True
			lbl_44.Text = Str(array5(32, 44)) & Str(array5(33, 44)) & Str(array5(34, 44))
			lbl_44.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(45)) = 0 And Val(array5(30, 45)) = 3 Then
			lbl_45.Visible = True
			' Str pads to no fixed width, so a two-digit value widens the text. For example, 12, 3
			' and 4 give " 12 3 4", and the label then holds more than six characters.
			lbl_45.Text = Str(array5(32, 45)) & Str(array5(33, 45)) & Str(array5(34, 45))
			lbl_45.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(46)) = 0 And Val(array5(30, 46)) = 3 Then
			lbl_46.Visible = True
			lbl_46.Text = Str(array5(32, 46)) & Str(array5(33, 46)) & Str(array5(34, 46))
			lbl_46.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(47)) = 0 And Val(array5(30, 47)) = 3 Then
			lbl_47.Visible = True
			lbl_47.Text = Str(array5(32, 47)) & Str(array5(33, 47)) & Str(array5(34, 47))
			lbl_47.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(48)) = 0 And Val(array5(30, 48)) = 3 Then
			lbl_48.Visible = True
			lbl_48.Text = Str(array5(32, 48)) & Str(array5(33, 48)) & Str(array5(34, 48))
			lbl_48.ForeColor = Color.Aqua
		End If

		' Val of "-0" or "0.0" also gives 0, so those entries count as an empty cell as well.
		If Val(TEXTBOXARRAY(49)) = 0 And Val(array5(30, 49)) = 3 Then
			lbl_49.Visible = True
			lbl_49.Text = Str(array5(32, 49)) & Str(array5(33, 49)) & Str(array5(34, 49))
			lbl_49.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(50)) = 0 And Val(array5(30, 50)) = 3 Then
			lbl_50.Visible = True
			lbl_50.Text = Str(array5(32, 50)) & Str(array5(33, 50)) & Str(array5(34, 50))
			lbl_50.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(51)) = 0 And Val(array5(30, 51)) = 3 Then
			lbl_51.Visible = True
			lbl_51.Text = Str(array5(32, 51)) & Str(array5(33, 51)) & Str(array5(34, 51))
			lbl_51.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(52)) = 0 And Val(array5(30, 52)) = 3 Then
			lbl_52.Visible = True
			lbl_52.Text = Str(array5(32, 52)) & Str(array5(33, 52)) & Str(array5(34, 52))
			lbl_52.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(53)) = 0 And Val(array5(30, 53)) = 3 Then
			lbl_53.Visible = True
			lbl_53.Text = Str(array5(32, 53)) & Str(array5(33, 53)) & Str(array5(34, 53))
			lbl_53.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(54)) = 0 And Val(array5(30, 54)) = 3 Then
			' Worked case for index 54 where row 30 holds 2: the test fails, so whatever rows 32
			' to 34 of column 54 hold, none of it reaches lbl_54.
			lbl_54.Visible = True
			lbl_54.Text = Str(array5(32, 54)) & Str(array5(33, 54)) & Str(array5(34, 54))
			lbl_54.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(55)) = 0 And Val(array5(30, 55)) = 3 Then
			lbl_55.Visible = True
			lbl_55.Text = Str(array5(32, 55)) & Str(array5(33, 55)) & Str(array5(34, 55))
			lbl_55.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(56)) = 0 And Val(array5(30, 56)) = 3 Then
			lbl_56.Visible = True
			lbl_56.Text = Str(array5(32, 56)) & Str(array5(33, 56)) & Str(array5(34, 56))
			lbl_56.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(57)) = 0 And Val(array5(30, 57)) = 3 Then
			lbl_57.Visible = True
			lbl_57.Text = Str(array5(32, 57)) & Str(array5(33, 57)) & Str(array5(34, 57))
			lbl_57.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(58)) = 0 And Val(array5(30, 58)) = 3 Then
			lbl_58.Visible = True
			lbl_58.Text = Str(array5(32, 58)) & Str(array5(33, 58)) & Str(array5(34, 58))
			lbl_58.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(59)) = 0 And Val(array5(30, 59)) = 3 Then
			' Color.Aqua overwrites any color the label had. A label that passes here shows aqua
			' even if it was colored differently before the click.
			lbl_59.Visible = True
			lbl_59.Text = Str(array5(32, 59)) & Str(array5(33, 59)) & Str(array5(34, 59))
			lbl_59.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(60)) = 0 And Val(array5(30, 60)) = 3 Then
			lbl_60.Visible = True
			lbl_60.Text = Str(array5(32, 60)) & Str(array5(33, 60)) & Str(array5(34, 60))
			lbl_60.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(61)) = 0 And Val(array5(30, 61)) = 3 Then
			lbl_61.Visible = True
			lbl_61.Text = Str(array5(32, 61)) & Str(array5(33, 61)) & Str(array5(34, 61))
			lbl_61.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(62)) = 0 And Val(array5(30, 62)) = 3 Then
			lbl_62.Visible = True
			lbl_62.Text = Str(array5(32, 62)) & Str(array5(33, 62)) & Str(array5(34, 62))
			lbl_62.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(63)) = 0 And Val(array5(30, 63)) = 3 Then
			lbl_63.Visible = True
			lbl_63.Text = Str(array5(32, 63)) & Str(array5(33, 63)) & Str(array5(34, 63))
			lbl_63.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(64)) = 0 And Val(array5(30, 64)) = 3 Then
			' Val turns the text "03" in row 30 into 3, so it matches the same as "3".
			lbl_64.Visible = True
			lbl_64.Text = Str(array5(32, 64)) & Str(array5(33, 64)) & Str(array5(34, 64))
			lbl_64.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(65)) = 0 And Val(array5(30, 65)) = 3 Then
			lbl_65.Visible = True
			lbl_65.Text = Str(array5(32, 65)) & Str(array5(33, 65)) & Str(array5(34, 65))
			lbl_65.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(66)) = 0 And Val(array5(30, 66)) = 3 Then
			lbl_66.Visible = True
			lbl_66.Text = Str(array5(32, 66)) & Str(array5(33, 66)) & Str(array5(34, 66))
			lbl_66.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(67)) = 0 And Val(array5(30, 67)) = 3 Then
			lbl_67.Visible = True
			lbl_67.Text = Str(array5(32, 67)) & Str(array5(33, 67)) & Str(array5(34, 67))
			lbl_67.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(68)) = 0 And Val(array5(30, 68)) = 3 Then
			lbl_68.Visible = True
			lbl_68.Text = Str(array5(32, 68)) & Str(array5(33, 68)) & Str(array5(34, 68))
			lbl_68.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(69)) = 0 And Val(array5(30, 69)) = 3 Then
			' Example for index 69: an empty box, row 30 equal to 3 and rows 32 to 34 holding 2, 4
			' and 8 show " 2 4 8". If the box held "7" instead, lbl_69 would stay unchanged.
			lbl_69.Visible = True
			lbl_69.Text = Str(array5(32, 69)) & Str(array5(33, 69)) & Str(array5(34, 69))
			lbl_69.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(70)) = 0 And Val(array5(30, 70)) = 3 Then
			lbl_70.Visible = True
			lbl_70.Text = Str(array5(32, 70)) & Str(array5(33, 70)) & Str(array5(34, 70))
			lbl_70.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(71)) = 0 And Val(array5(30, 71)) = 3 Then
			lbl_71.Visible = True
			lbl_71.Text = Str(array5(32, 71)) & Str(array5(33, 71)) & Str(array5(34, 71))
			lbl_71.ForeColor = Color.Aqua
		End If

		' If TEXTBOXARRAY(72) reads as 0 and row 30 holds 3.0 as a number, Val gives 3 and the
		' block runs. Only the value's numeric reading counts, not how it is stored.
		If Val(TEXTBOXARRAY(72)) = 0 And Val(array5(30, 72)) = 3 Then
			lbl_72.Visible = True
			lbl_72.Text = Str(array5(32, 72)) & Str(array5(33, 72)) & Str(array5(34, 72))
			lbl_72.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(73)) = 0 And Val(array5(30, 73)) = 3 Then
			lbl_73.Visible = True
			lbl_73.Text = Str(array5(32, 73)) & Str(array5(33, 73)) & Str(array5(34, 73))
			lbl_73.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(74)) = 0 And Val(array5(30, 74)) = 3 Then
			lbl_74.Visible = True
			lbl_74.Text = Str(array5(32, 74)) & Str(array5(33, 74)) & Str(array5(34, 74))
			lbl_74.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(75)) = 0 And Val(array5(30, 75)) = 3 Then
			lbl_75.Visible = True
			lbl_75.Text = Str(array5(32, 75)) & Str(array5(33, 75)) & Str(array5(34, 75))
			lbl_75.ForeColor = Color.Aqua
		End If
		' The three values are shown as stored, with no sorting and no removal of duplicates, so
		' rows 32 to 34 holding 7, 7 and 2 display " 7 7 2".
		If Val(TEXTBOXARRAY(76)) = 0 And Val(array5(30, 76)) = 3 Then
			lbl_76.Visible = True
			lbl_76.Text = Str(array5(32, 76)) & Str(array5(33, 76)) & Str(array5(34, 76))
			lbl_76.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(77)) = 0 And Val(array5(30, 77)) = 3 Then
			lbl_77.Visible = True
			lbl_77.Text = Str(array5(32, 77)) & Str(array5(33, 77)) & Str(array5(34, 77))
			lbl_77.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(78)) = 0 And Val(array5(30, 78)) = 3 Then
			lbl_78.Visible = True
			lbl_78.Text = Str(array5(32, 78)) & Str(array5(33, 78)) & Str(array5(34, 78))
			lbl_78.ForeColor = Color.Aqua
		End If
		If Val(TEXTBOXARRAY(79)) = 0 And Val(array5(30, 79)) = 3 Then
			lbl_79.Visible = True
			lbl_79.Text = Str(array5(32, 79)) & Str(array5(33, 79)) & Str(array5(34, 79))
			lbl_79.ForeColor = Color.Aqua
		End If
		' A zero in rows 32 to 34 is still written. For example, 0, 3 and 6 produce " 0 3 6",
		' since nothing here filters the three values.
		If Val(TEXTBOXARRAY(80)) = 0 And Val(array5(30, 80)) = 3 Then
			lbl_80.Visible = True
			lbl_80.Text = Str(array5(32, 80)) & Str(array5(33, 80)) & Str(array5(34, 80))
			lbl_80.ForeColor = Color.Aqua
		End If
		' Index 81 is the highest used, so TEXTBOXARRAY and the second dimension of array5 must
		' reach at least 81. Likewise, array5's first dimension must reach at least 34, or these
		' reads fail with an index error.
		If Val(TEXTBOXARRAY(81)) = 0 And Val(array5(30, 81)) = 3 Then
			' This block ends the pass over indices 1 to 81. After it, every cell that passed the
			' test shows its three values in aqua, and every other label is as it was before the
			' click.
			lbl_81.Visible = True
			' Example for the last cell: rows 32 to 34 of column 81 holding 1, 2 and 9 give lbl_81
			' the text " 1 2 9".
			lbl_81.Text = Str(array5(32, 81)) & Str(array5(33, 81)) & Str(array5(34, 81))
			lbl_81.ForeColor = Color.Aqua
		End If

	End Sub

End Class
