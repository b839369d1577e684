Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies each player slot's entered X and Y into its display fields, from slot 2 to slot 11.
    ''' An odd value in the accepted range is raised by one, so the result lands on an even grid
    ''' value; for example, X "13" and Y "99" become "14" and "100". Each slot block reads and
    ''' writes only its own controls, so the blocks can run in any order.
    ''' </summary>
    Private Sub ButtonKoordinatenSchreiben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKoordinatenSchreiben.Click

        ' A checked box marks the slot as fixed. Its display fields are then left as they were,
        ' with no copy and no rounding.
        If CheckBoxP2.Checked = False Then
            ' The check is exact string equality against odd values 1 to 47, so X can be raised to
            ' 48 at most. Any text not in the list is copied unchanged, including "49", " 3",
            ' "03", "3.0" and an empty box.
            If TextBoxX2.Text = "1" Or TextBoxX2.Text = "3" Or TextBoxX2.Text = "5" Or TextBoxX2.Text = "7" Or TextBoxX2.Text = "9" Or TextBoxX2.Text = "11" Or TextBoxX2.Text = "13" Or TextBoxX2.Text = "15" Or TextBoxX2.Text = "17" Or TextBoxX2.Text = "19" Or TextBoxX2.Text = "21" Or TextBoxX2.Text = "23" Or TextBoxX2.Text = "25" Or TextBoxX2.Text = "27" Or TextBoxX2.Text = "29" Or TextBoxX2.Text = "31" Or TextBoxX2.Text = "33" Or TextBoxX2.Text = "35" Or TextBoxX2.Text = "37" Or TextBoxX2.Text = "39" Or TextBoxX2.Text = "41" Or TextBoxX2.Text = "43" Or TextBoxX2.Text = "45" Or TextBoxX2.Text = "47" Then
                ' Because one operand is a number, VB converts the text to a number before adding,
                ' so "7" becomes "8" rather than "71". This only compiles with Option Strict Off.
                ' It cannot throw here, because the list above only lets numeric strings reach
                ' this line.
                X2.Text = TextBoxX2.Text + 1
            Else
                ' Even values, values outside the list, and non-numeric text are all copied
                ' verbatim. Nothing is checked or parsed on this path, so the display field can
                ' receive any text the user typed.
                X2.Text = TextBoxX2.Text
            End If
            ' Y accepts a wider range than X: odd values 1 to 99, so Y can be raised to 100 at
            ' most. Like X, only an exact match is raised, and all other text, including empty,
            ' passes through unchanged.
            If TextBoxY2.Text = "1" Or TextBoxY2.Text = "3" Or TextBoxY2.Text = "5" Or TextBoxY2.Text = "7" Or TextBoxY2.Text = "9" Or TextBoxY2.Text = "11" Or TextBoxY2.Text = "13" Or TextBoxY2.Text = "15" Or TextBoxY2.Text = "17" Or TextBoxY2.Text = "19" Or TextBoxY2.Text = "21" Or TextBoxY2.Text = "23" Or TextBoxY2.Text = "25" Or TextBoxY2.Text = "27" Or TextBoxY2.Text = "29" Or TextBoxY2.Text = "31" Or TextBoxY2.Text = "33" Or TextBoxY2.Text = "35" Or TextBoxY2.Text = "37" Or TextBoxY2.Text = "39" Or TextBoxY2.Text = "41" Or TextBoxY2.Text = "43" Or TextBoxY2.Text = "45" Or TextBoxY2.Text = "47" Or TextBoxY2.Text = "49" Or TextBoxY2.Text = "51" Or TextBoxY2.Text = "53" Or TextBoxY2.Text = "55" Or TextBoxY2.Text = "57" Or TextBoxY2.Text = "59" Or TextBoxY2.Text = "61" Or TextBoxY2.Text = "63" Or TextBoxY2.Text = "65" Or TextBoxY2.Text = "67" Or TextBoxY2.Text = "69" Or TextBoxY2.Text = "71" Or TextBoxY2.Text = "73" Or TextBoxY2.Text = "75" Or TextBoxY2.Text = "77" Or TextBoxY2.Text = "79" Or TextBoxY2.Text = "81" Or TextBoxY2.Text = "83" Or TextBoxY2.Text = "85" Or TextBoxY2.Text = "87" Or TextBoxY2.Text = "89" Or TextBoxY2.Text = "91" Or TextBoxY2.Text = "93" Or TextBoxY2.Text = "95" Or TextBoxY2.Text = "97" Or TextBoxY2.Text = "99" Then
                ' Same numeric conversion as for X: "1" becomes "2" and "99" becomes "100".
                Y2.Text = TextBoxY2.Text + 1
            Else
                ' Within this handler, this copy is the only way Y2 can show a value above 100,
                ' for example "101", because the list stops at "99". An even value such as "100"
                ' also lands here unchanged.
                Y2.Text = TextBoxY2.Text
            End If
        End If

        ' Slot 3 follows the same X range (1 to 47) and Y range (1 to 99) as slot 2.
        If CheckBoxP3.Checked = False Then
            ' With CheckBoxP3 cleared, the X3 text is tested against the odd list up to "47", so
            ' "21" is raised and "22" goes to the copy branch. Or evaluates every comparison, not
            ' just those up to the first match, but each one is a plain string compare with no
            ' side effect.
            If TextBoxX3.Text = "1" Or TextBoxX3.Text = "3" Or TextBoxX3.Text = "5" Or TextBoxX3.Text = "7" Or TextBoxX3.Text = "9" Or TextBoxX3.Text = "11" Or TextBoxX3.Text = "13" Or TextBoxX3.Text = "15" Or TextBoxX3.Text = "17" Or TextBoxX3.Text = "19" Or TextBoxX3.Text = "21" Or TextBoxX3.Text = "23" Or TextBoxX3.Text = "25" Or TextBoxX3.Text = "27" Or TextBoxX3.Text = "29" Or TextBoxX3.Text = "31" Or TextBoxX3.Text = "33" Or TextBoxX3.Text = "35" Or TextBoxX3.Text = "37" Or TextBoxX3.Text = "39" Or TextBoxX3.Text = "41" Or TextBoxX3.Text = "43" Or TextBoxX3.Text = "45" Or TextBoxX3.Text = "47" Then
                ' "21" is read as the number 21, one is added to give 22, and assigning that
                ' number back to Text stores the string "22".
                X3.Text = TextBoxX3.Text + 1
            Else
                ' The X3 text is copied as typed. "48" stays "48", "-3" stays "-3" because
                ' negative values are not in the list, and an empty box clears X3.
                X3.Text = TextBoxX3.Text
            End If
            ' Y3 is tested against the longer odd list up to "99": "55" matches, while "56" and
            ' "57.0" do not.
            If TextBoxY3.Text = "1" Or TextBoxY3.Text = "3" Or TextBoxY3.Text = "5" Or TextBoxY3.Text = "7" Or TextBoxY3.Text = "9" Or TextBoxY3.Text = "11" Or TextBoxY3.Text = "13" Or TextBoxY3.Text = "15" Or TextBoxY3.Text = "17" Or TextBoxY3.Text = "19" Or TextBoxY3.Text = "21" Or TextBoxY3.Text = "23" Or TextBoxY3.Text = "25" Or TextBoxY3.Text = "27" Or TextBoxY3.Text = "29" Or TextBoxY3.Text = "31" Or TextBoxY3.Text = "33" Or TextBoxY3.Text = "35" Or TextBoxY3.Text = "37" Or TextBoxY3.Text = "39" Or TextBoxY3.Text = "41" Or TextBoxY3.Text = "43" Or TextBoxY3.Text = "45" Or TextBoxY3.Text = "47" Or TextBoxY3.Text = "49" Or TextBoxY3.Text = "51" Or TextBoxY3.Text = "53" Or TextBoxY3.Text = "55" Or TextBoxY3.Text = "57" Or TextBoxY3.Text = "59" Or TextBoxY3.Text = "61" Or TextBoxY3.Text = "63" Or TextBoxY3.Text = "65" Or TextBoxY3.Text = "67" Or TextBoxY3.Text = "69" Or TextBoxY3.Text = "71" Or TextBoxY3.Text = "73" Or TextBoxY3.Text = "75" Or TextBoxY3.Text = "77" Or TextBoxY3.Text = "79" Or TextBoxY3.Text = "81" Or TextBoxY3.Text = "83" Or TextBoxY3.Text = "85" Or TextBoxY3.Text = "87" Or TextBoxY3.Text = "89" Or TextBoxY3.Text = "91" Or TextBoxY3.Text = "93" Or TextBoxY3.Text = "95" Or TextBoxY3.Text = "97" Or TextBoxY3.Text = "99" Then
                ' "55" becomes "56". The largest value this line can write is "100", which comes
                ' from "99".
                Y3.Text = TextBoxY3.Text + 1
            Else
                ' Non-matching Y3 text such as "56", "abc" or an empty box is written unchanged.
                ' X3 and Y3 are decided separately, so one can be raised while the other is
                ' copied.
                Y3.Text = TextBoxY3.Text
            End If
        End If

        ' Slot 4 uses the same rules as slot 2.
        If CheckBoxP4.Checked = False Then
            ' Every entry in this list must be numeric text, because the matching branch does
            ' arithmetic on it. To let X reach 50, "49" would have to be added here and to the X
            ' list of every other slot, or the slots would round differently.
            If TextBoxX4.Text = "1" Or TextBoxX4.Text = "3" Or TextBoxX4.Text = "5" Or TextBoxX4.Text = "7" Or TextBoxX4.Text = "9" Or TextBoxX4.Text = "11" Or TextBoxX4.Text = "13" Or TextBoxX4.Text = "15" Or TextBoxX4.Text = "17" Or TextBoxX4.Text = "19" Or TextBoxX4.Text = "21" Or TextBoxX4.Text = "23" Or TextBoxX4.Text = "25" Or TextBoxX4.Text = "27" Or TextBoxX4.Text = "29" Or TextBoxX4.Text = "31" Or TextBoxX4.Text = "33" Or TextBoxX4.Text = "35" Or TextBoxX4.Text = "37" Or TextBoxX4.Text = "39" Or TextBoxX4.Text = "41" Or TextBoxX4.Text = "43" Or TextBoxX4.Text = "45" Or TextBoxX4.Text = "47" Then
                ' "1" is the smallest value that is raised, and it becomes "2", so a listed odd X
                ' never reaches X4 unchanged.
                X4.Text = TextBoxX4.Text + 1
            Else
                ' "0" also takes this path and is copied, so X4 can show "0" even though "1" would
                ' have become "2".
                X4.Text = TextBoxX4.Text
            End If
            ' As for X4, only an exact match counts, so " 9" with a leading space or "9 " with a
            ' trailing one misses and is copied, spaces included.
            If TextBoxY4.Text = "1" Or TextBoxY4.Text = "3" Or TextBoxY4.Text = "5" Or TextBoxY4.Text = "7" Or TextBoxY4.Text = "9" Or TextBoxY4.Text = "11" Or TextBoxY4.Text = "13" Or TextBoxY4.Text = "15" Or TextBoxY4.Text = "17" Or TextBoxY4.Text = "19" Or TextBoxY4.Text = "21" Or TextBoxY4.Text = "23" Or TextBoxY4.Text = "25" Or TextBoxY4.Text = "27" Or TextBoxY4.Text = "29" Or TextBoxY4.Text = "31" Or TextBoxY4.Text = "33" Or TextBoxY4.Text = "35" Or TextBoxY4.Text = "37" Or TextBoxY4.Text = "39" Or TextBoxY4.Text = "41" Or TextBoxY4.Text = "43" Or TextBoxY4.Text = "45" Or TextBoxY4.Text = "47" Or TextBoxY4.Text = "49" Or TextBoxY4.Text = "51" Or TextBoxY4.Text = "53" Or TextBoxY4.Text = "55" Or TextBoxY4.Text = "57" Or TextBoxY4.Text = "59" Or TextBoxY4.Text = "61" Or TextBoxY4.Text = "63" Or TextBoxY4.Text = "65" Or TextBoxY4.Text = "67" Or TextBoxY4.Text = "69" Or TextBoxY4.Text = "71" Or TextBoxY4.Text = "73" Or TextBoxY4.Text = "75" Or TextBoxY4.Text = "77" Or TextBoxY4.Text = "79" Or TextBoxY4.Text = "81" Or TextBoxY4.Text = "83" Or TextBoxY4.Text = "85" Or TextBoxY4.Text = "87" Or TextBoxY4.Text = "89" Or TextBoxY4.Text = "91" Or TextBoxY4.Text = "93" Or TextBoxY4.Text = "95" Or TextBoxY4.Text = "97" Or TextBoxY4.Text = "99" Then
                ' Raising can add a digit. "9" becomes "10" and "99" becomes "100", so the display
                ' field must be able to show three characters.
                Y4.Text = TextBoxY4.Text + 1
            Else
                ' An unchecked slot always overwrites Y4, so clearing TextBoxY4 and clicking also
                ' clears Y4.
                Y4.Text = TextBoxY4.Text
            End If
        End If

        ' Slot 5 uses the same rules as slot 2.
        If CheckBoxP5.Checked = False Then
            ' The handler never writes TextBoxX5, so every comparison in this list sees the same
            ' text.
            If TextBoxX5.Text = "1" Or TextBoxX5.Text = "3" Or TextBoxX5.Text = "5" Or TextBoxX5.Text = "7" Or TextBoxX5.Text = "9" Or TextBoxX5.Text = "11" Or TextBoxX5.Text = "13" Or TextBoxX5.Text = "15" Or TextBoxX5.Text = "17" Or TextBoxX5.Text = "19" Or TextBoxX5.Text = "21" Or TextBoxX5.Text = "23" Or TextBoxX5.Text = "25" Or TextBoxX5.Text = "27" Or TextBoxX5.Text = "29" Or TextBoxX5.Text = "31" Or TextBoxX5.Text = "33" Or TextBoxX5.Text = "35" Or TextBoxX5.Text = "37" Or TextBoxX5.Text = "39" Or TextBoxX5.Text = "41" Or TextBoxX5.Text = "43" Or TextBoxX5.Text = "45" Or TextBoxX5.Text = "47" Then
                ' Raising only goes upward. "35" becomes "36", not "34", so a value moves by
                ' exactly one, to the even number above it.
                X5.Text = TextBoxX5.Text + 1
            Else
                ' X5 values above the limit, such as "50" or "63", skip rounding and reach X5 as
                ' typed. The limit controls only which values get raised, not which values can be
                ' shown.
                X5.Text = TextBoxX5.Text
            End If
            ' Unlike X5, an odd Y5 value from "49" to "99" is raised, so "63" is raised here
            ' although it would be copied as an X value.
            If TextBoxY5.Text = "1" Or TextBoxY5.Text = "3" Or TextBoxY5.Text = "5" Or TextBoxY5.Text = "7" Or TextBoxY5.Text = "9" Or TextBoxY5.Text = "11" Or TextBoxY5.Text = "13" Or TextBoxY5.Text = "15" Or TextBoxY5.Text = "17" Or TextBoxY5.Text = "19" Or TextBoxY5.Text = "21" Or TextBoxY5.Text = "23" Or TextBoxY5.Text = "25" Or TextBoxY5.Text = "27" Or TextBoxY5.Text = "29" Or TextBoxY5.Text = "31" Or TextBoxY5.Text = "33" Or TextBoxY5.Text = "35" Or TextBoxY5.Text = "37" Or TextBoxY5.Text = "39" Or TextBoxY5.Text = "41" Or TextBoxY5.Text = "43" Or TextBoxY5.Text = "45" Or TextBoxY5.Text = "47" Or TextBoxY5.Text = "49" Or TextBoxY5.Text = "51" Or TextBoxY5.Text = "53" Or TextBoxY5.Text = "55" Or TextBoxY5.Text = "57" Or TextBoxY5.Text = "59" Or TextBoxY5.Text = "61" Or TextBoxY5.Text = "63" Or TextBoxY5.Text = "65" Or TextBoxY5.Text = "67" Or TextBoxY5.Text = "69" Or TextBoxY5.Text = "71" Or TextBoxY5.Text = "73" Or TextBoxY5.Text = "75" Or TextBoxY5.Text = "77" Or TextBoxY5.Text = "79" Or TextBoxY5.Text = "81" Or TextBoxY5.Text = "83" Or TextBoxY5.Text = "85" Or TextBoxY5.Text = "87" Or TextBoxY5.Text = "89" Or TextBoxY5.Text = "91" Or TextBoxY5.Text = "93" Or TextBoxY5.Text = "95" Or TextBoxY5.Text = "97" Or TextBoxY5.Text = "99" Then
                ' "63" gives 63 + 1 = 64, written as "64".
                Y5.Text = TextBoxY5.Text + 1
            Else
                ' Even, out-of-range and non-numeric Y5 text ends up here. "64" stays "64", and
                ' "1e2" is copied as text even though it reads as a number, because only an exact
                ' list match triggers conversion.
                Y5.Text = TextBoxY5.Text
            End If
        End If

        ' Slot 6 uses the same rules as slot 2.
        If CheckBoxP6.Checked = False Then
            ' When CheckBoxP6 is checked, this test is skipped and X6 keeps what it held before,
            ' even if TextBoxX6 has changed since.
            If TextBoxX6.Text = "1" Or TextBoxX6.Text = "3" Or TextBoxX6.Text = "5" Or TextBoxX6.Text = "7" Or TextBoxX6.Text = "9" Or TextBoxX6.Text = "11" Or TextBoxX6.Text = "13" Or TextBoxX6.Text = "15" Or TextBoxX6.Text = "17" Or TextBoxX6.Text = "19" Or TextBoxX6.Text = "21" Or TextBoxX6.Text = "23" Or TextBoxX6.Text = "25" Or TextBoxX6.Text = "27" Or TextBoxX6.Text = "29" Or TextBoxX6.Text = "31" Or TextBoxX6.Text = "33" Or TextBoxX6.Text = "35" Or TextBoxX6.Text = "37" Or TextBoxX6.Text = "39" Or TextBoxX6.Text = "41" Or TextBoxX6.Text = "43" Or TextBoxX6.Text = "45" Or TextBoxX6.Text = "47" Then
                ' "27" becomes 28, shown as "28". The input is a whole number, so no decimal
                ' separator comes into the conversion.
                X6.Text = TextBoxX6.Text + 1
            Else
                ' X6 receives the raw text, so "28" is shown as "28" and "x" as "x".
                X6.Text = TextBoxX6.Text
            End If
            ' "1" is in both lists, so a Y6 of "1" becomes "2", the same as an X6 of "1".
            If TextBoxY6.Text = "1" Or TextBoxY6.Text = "3" Or TextBoxY6.Text = "5" Or TextBoxY6.Text = "7" Or TextBoxY6.Text = "9" Or TextBoxY6.Text = "11" Or TextBoxY6.Text = "13" Or TextBoxY6.Text = "15" Or TextBoxY6.Text = "17" Or TextBoxY6.Text = "19" Or TextBoxY6.Text = "21" Or TextBoxY6.Text = "23" Or TextBoxY6.Text = "25" Or TextBoxY6.Text = "27" Or TextBoxY6.Text = "29" Or TextBoxY6.Text = "31" Or TextBoxY6.Text = "33" Or TextBoxY6.Text = "35" Or TextBoxY6.Text = "37" Or TextBoxY6.Text = "39" Or TextBoxY6.Text = "41" Or TextBoxY6.Text = "43" Or TextBoxY6.Text = "45" Or TextBoxY6.Text = "47" Or TextBoxY6.Text = "49" Or TextBoxY6.Text = "51" Or TextBoxY6.Text = "53" Or TextBoxY6.Text = "55" Or TextBoxY6.Text = "57" Or TextBoxY6.Text = "59" Or TextBoxY6.Text = "61" Or TextBoxY6.Text = "63" Or TextBoxY6.Text = "65" Or TextBoxY6.Text = "67" Or TextBoxY6.Text = "69" Or TextBoxY6.Text = "71" Or TextBoxY6.Text = "73" Or TextBoxY6.Text = "75" Or TextBoxY6.Text = "77" Or TextBoxY6.Text = "79" Or TextBoxY6.Text = "81" Or TextBoxY6.Text = "83" Or TextBoxY6.Text = "85" Or TextBoxY6.Text = "87" Or TextBoxY6.Text = "89" Or TextBoxY6.Text = "91" Or TextBoxY6.Text = "93" Or TextBoxY6.Text = "95" Or TextBoxY6.Text = "97" Or TextBoxY6.Text = "99" Then
                ' "77" becomes "78", which is in the even range 2 to 100 that raising can produce
                ' for Y.
                Y6.Text = TextBoxY6.Text + 1
            Else
                ' Y6 is copied unchanged; for example, "78" stays "78" and "99.5" stays "99.5".
                Y6.Text = TextBoxY6.Text
            End If
        End If

        ' Slot 7 uses the same rules as slot 2.
        If CheckBoxP7.Checked = False Then
            ' X7 follows the same X list. "47" is its largest entry, so an X of "47" becomes "48"
            ' while "49" stays "49".
            If TextBoxX7.Text = "1" Or TextBoxX7.Text = "3" Or TextBoxX7.Text = "5" Or TextBoxX7.Text = "7" Or TextBoxX7.Text = "9" Or TextBoxX7.Text = "11" Or TextBoxX7.Text = "13" Or TextBoxX7.Text = "15" Or TextBoxX7.Text = "17" Or TextBoxX7.Text = "19" Or TextBoxX7.Text = "21" Or TextBoxX7.Text = "23" Or TextBoxX7.Text = "25" Or TextBoxX7.Text = "27" Or TextBoxX7.Text = "29" Or TextBoxX7.Text = "31" Or TextBoxX7.Text = "33" Or TextBoxX7.Text = "35" Or TextBoxX7.Text = "37" Or TextBoxX7.Text = "39" Or TextBoxX7.Text = "41" Or TextBoxX7.Text = "43" Or TextBoxX7.Text = "45" Or TextBoxX7.Text = "47" Then
                ' "47" becomes "48", the highest value an X display field can get from raising.
                X7.Text = TextBoxX7.Text + 1
            Else
                ' X7 is copied without change, so "13 " with a trailing space reaches X7 with the
                ' space kept, even though "13" would have become "14".
                X7.Text = TextBoxX7.Text
            End If
            ' Y7 uses the Y list, in which "49" and "51" are also raised, unlike in the X list
            ' above.
            If TextBoxY7.Text = "1" Or TextBoxY7.Text = "3" Or TextBoxY7.Text = "5" Or TextBoxY7.Text = "7" Or TextBoxY7.Text = "9" Or TextBoxY7.Text = "11" Or TextBoxY7.Text = "13" Or TextBoxY7.Text = "15" Or TextBoxY7.Text = "17" Or TextBoxY7.Text = "19" Or TextBoxY7.Text = "21" Or TextBoxY7.Text = "23" Or TextBoxY7.Text = "25" Or TextBoxY7.Text = "27" Or TextBoxY7.Text = "29" Or TextBoxY7.Text = "31" Or TextBoxY7.Text = "33" Or TextBoxY7.Text = "35" Or TextBoxY7.Text = "37" Or TextBoxY7.Text = "39" Or TextBoxY7.Text = "41" Or TextBoxY7.Text = "43" Or TextBoxY7.Text = "45" Or TextBoxY7.Text = "47" Or TextBoxY7.Text = "49" Or TextBoxY7.Text = "51" Or TextBoxY7.Text = "53" Or TextBoxY7.Text = "55" Or TextBoxY7.Text = "57" Or TextBoxY7.Text = "59" Or TextBoxY7.Text = "61" Or TextBoxY7.Text = "63" Or TextBoxY7.Text = "65" Or TextBoxY7.Text = "67" Or TextBoxY7.Text = "69" Or TextBoxY7.Text = "71" Or TextBoxY7.Text = "73" Or TextBoxY7.Text = "75" Or TextBoxY7.Text = "77" Or TextBoxY7.Text = "79" Or TextBoxY7.Text = "81" Or TextBoxY7.Text = "83" Or TextBoxY7.Text = "85" Or TextBoxY7.Text = "87" Or TextBoxY7.Text = "89" Or TextBoxY7.Text = "91" Or TextBoxY7.Text = "93" Or TextBoxY7.Text = "95" Or TextBoxY7.Text = "97" Or TextBoxY7.Text = "99" Then
                ' "49" becomes "50" here, although the same text in TextBoxX7 would be copied as
                ' "49".
                Y7.Text = TextBoxY7.Text + 1
            Else
                ' Y7 receives its text verbatim; "50" stays "50", and a minus sign or letters pass
                ' through unchanged.
                Y7.Text = TextBoxY7.Text
            End If
        End If

        ' Slot 8 uses the same rules as slot 2.
        If CheckBoxP8.Checked = False Then
            ' The slot's checkbox is tested once, before both coordinates, so checking CheckBoxP8
            ' freezes X8 and Y8 together; one axis cannot be frozen alone.
            If TextBoxX8.Text = "1" Or TextBoxX8.Text = "3" Or TextBoxX8.Text = "5" Or TextBoxX8.Text = "7" Or TextBoxX8.Text = "9" Or TextBoxX8.Text = "11" Or TextBoxX8.Text = "13" Or TextBoxX8.Text = "15" Or TextBoxX8.Text = "17" Or TextBoxX8.Text = "19" Or TextBoxX8.Text = "21" Or TextBoxX8.Text = "23" Or TextBoxX8.Text = "25" Or TextBoxX8.Text = "27" Or TextBoxX8.Text = "29" Or TextBoxX8.Text = "31" Or TextBoxX8.Text = "33" Or TextBoxX8.Text = "35" Or TextBoxX8.Text = "37" Or TextBoxX8.Text = "39" Or TextBoxX8.Text = "41" Or TextBoxX8.Text = "43" Or TextBoxX8.Text = "45" Or TextBoxX8.Text = "47" Then
                ' "3" becomes "4". The result is a number turned back into text, so a format such
                ' as "03" could never come out of this line.
                X8.Text = TextBoxX8.Text + 1
            Else
                ' When TextBoxX8 holds "04" with a leading zero, that text is copied and X8 shows
                ' "04", not "4".
                X8.Text = TextBoxX8.Text
            End If
            ' The Y list for slot 8 matches the one for slot 2, so the same inputs are raised in
            ' both slots.
            If TextBoxY8.Text = "1" Or TextBoxY8.Text = "3" Or TextBoxY8.Text = "5" Or TextBoxY8.Text = "7" Or TextBoxY8.Text = "9" Or TextBoxY8.Text = "11" Or TextBoxY8.Text = "13" Or TextBoxY8.Text = "15" Or TextBoxY8.Text = "17" Or TextBoxY8.Text = "19" Or TextBoxY8.Text = "21" Or TextBoxY8.Text = "23" Or TextBoxY8.Text = "25" Or TextBoxY8.Text = "27" Or TextBoxY8.Text = "29" Or TextBoxY8.Text = "31" Or TextBoxY8.Text = "33" Or TextBoxY8.Text = "35" Or TextBoxY8.Text = "37" Or TextBoxY8.Text = "39" Or TextBoxY8.Text = "41" Or TextBoxY8.Text = "43" Or TextBoxY8.Text = "45" Or TextBoxY8.Text = "47" Or TextBoxY8.Text = "49" Or TextBoxY8.Text = "51" Or TextBoxY8.Text = "53" Or TextBoxY8.Text = "55" Or TextBoxY8.Text = "57" Or TextBoxY8.Text = "59" Or TextBoxY8.Text = "61" Or TextBoxY8.Text = "63" Or TextBoxY8.Text = "65" Or TextBoxY8.Text = "67" Or TextBoxY8.Text = "69" Or TextBoxY8.Text = "71" Or TextBoxY8.Text = "73" Or TextBoxY8.Text = "75" Or TextBoxY8.Text = "77" Or TextBoxY8.Text = "79" Or TextBoxY8.Text = "81" Or TextBoxY8.Text = "83" Or TextBoxY8.Text = "85" Or TextBoxY8.Text = "87" Or TextBoxY8.Text = "89" Or TextBoxY8.Text = "91" Or TextBoxY8.Text = "93" Or TextBoxY8.Text = "95" Or TextBoxY8.Text = "97" Or TextBoxY8.Text = "99" Then
                ' "85" becomes "86".
                Y8.Text = TextBoxY8.Text + 1
            Else
                ' Y8 is copied unchanged, so "86", "86.0" and "" all appear exactly as typed.
                Y8.Text = TextBoxY8.Text
            End If
        End If

        ' Slot 9 uses the same rules as slot 2.
        If CheckBoxP9.Checked = False Then
            ' With CheckBoxP9 cleared, X9 is checked here. Blocks for different slots share no
            ' variables, so this result does not depend on what slots 2 to 8 produced.
            If TextBoxX9.Text = "1" Or TextBoxX9.Text = "3" Or TextBoxX9.Text = "5" Or TextBoxX9.Text = "7" Or TextBoxX9.Text = "9" Or TextBoxX9.Text = "11" Or TextBoxX9.Text = "13" Or TextBoxX9.Text = "15" Or TextBoxX9.Text = "17" Or TextBoxX9.Text = "19" Or TextBoxX9.Text = "21" Or TextBoxX9.Text = "23" Or TextBoxX9.Text = "25" Or TextBoxX9.Text = "27" Or TextBoxX9.Text = "29" Or TextBoxX9.Text = "31" Or TextBoxX9.Text = "33" Or TextBoxX9.Text = "35" Or TextBoxX9.Text = "37" Or TextBoxX9.Text = "39" Or TextBoxX9.Text = "41" Or TextBoxX9.Text = "43" Or TextBoxX9.Text = "45" Or TextBoxX9.Text = "47" Then
                ' "9" becomes "10", which is written as two characters.
                X9.Text = TextBoxX9.Text + 1
            Else
                ' X9 is copied unchanged. Because this path does no parsing, "ten" and "10" are
                ' passed through in the same way.
                X9.Text = TextBoxX9.Text
            End If
            ' Like the other Y lists, this list holds only odd whole numbers without signs or
            ' leading zeros, so "+9" is not matched.
            If TextBoxY9.Text = "1" Or TextBoxY9.Text = "3" Or TextBoxY9.Text = "5" Or TextBoxY9.Text = "7" Or TextBoxY9.Text = "9" Or TextBoxY9.Text = "11" Or TextBoxY9.Text = "13" Or TextBoxY9.Text = "15" Or TextBoxY9.Text = "17" Or TextBoxY9.Text = "19" Or TextBoxY9.Text = "21" Or TextBoxY9.Text = "23" Or TextBoxY9.Text = "25" Or TextBoxY9.Text = "27" Or TextBoxY9.Text = "29" Or TextBoxY9.Text = "31" Or TextBoxY9.Text = "33" Or TextBoxY9.Text = "35" Or TextBoxY9.Text = "37" Or TextBoxY9.Text = "39" Or TextBoxY9.Text = "41" Or TextBoxY9.Text = "43" Or TextBoxY9.Text = "45" Or TextBoxY9.Text = "47" Or TextBoxY9.Text = "49" Or TextBoxY9.Text = "51" Or TextBoxY9.Text = "53" Or TextBoxY9.Text = "55" Or TextBoxY9.Text = "57" Or TextBoxY9.Text = "59" Or TextBoxY9.Text = "61" Or TextBoxY9.Text = "63" Or TextBoxY9.Text = "65" Or TextBoxY9.Text = "67" Or TextBoxY9.Text = "69" Or TextBoxY9.Text = "71" Or TextBoxY9.Text = "73" Or TextBoxY9.Text = "75" Or TextBoxY9.Text = "77" Or TextBoxY9.Text = "79" Or TextBoxY9.Text = "81" Or TextBoxY9.Text = "83" Or TextBoxY9.Text = "85" Or TextBoxY9.Text = "87" Or TextBoxY9.Text = "89" Or TextBoxY9.Text = "91" Or TextBoxY9.Text = "93" Or TextBoxY9.Text = "95" Or TextBoxY9.Text = "97" Or TextBoxY9.Text = "99" Then
                ' "93" becomes "94".
                Y9.Text = TextBoxY9.Text + 1
            Else
                ' Y9 is copied as typed; for example, "+9" stays "+9" because it missed the list.
                Y9.Text = TextBoxY9.Text
            End If
        End If

        ' Slot 10 uses the same rules as slot 2.
        If CheckBoxP10.Checked = False Then
            ' The same X list as in every other slot. Clicking twice gives the same X10 as
            ' clicking once, since the handler reads TextBoxX10, not X10, and X10 keeps the raised
            ' value.
            If TextBoxX10.Text = "1" Or TextBoxX10.Text = "3" Or TextBoxX10.Text = "5" Or TextBoxX10.Text = "7" Or TextBoxX10.Text = "9" Or TextBoxX10.Text = "11" Or TextBoxX10.Text = "13" Or TextBoxX10.Text = "15" Or TextBoxX10.Text = "17" Or TextBoxX10.Text = "19" Or TextBoxX10.Text = "21" Or TextBoxX10.Text = "23" Or TextBoxX10.Text = "25" Or TextBoxX10.Text = "27" Or TextBoxX10.Text = "29" Or TextBoxX10.Text = "31" Or TextBoxX10.Text = "33" Or TextBoxX10.Text = "35" Or TextBoxX10.Text = "37" Or TextBoxX10.Text = "39" Or TextBoxX10.Text = "41" Or TextBoxX10.Text = "43" Or TextBoxX10.Text = "45" Or TextBoxX10.Text = "47" Then
                ' "19" becomes "20". A second click leaves it at "20" because TextBoxX10 still
                ' holds "19".
                X10.Text = TextBoxX10.Text + 1
            Else
                ' X10 gets an exact copy, so an even "20" stays "20".
                X10.Text = TextBoxX10.Text
            End If
            ' Y10 is checked against odd values up to "99"; its X limit above plays no part here.
            If TextBoxY10.Text = "1" Or TextBoxY10.Text = "3" Or TextBoxY10.Text = "5" Or TextBoxY10.Text = "7" Or TextBoxY10.Text = "9" Or TextBoxY10.Text = "11" Or TextBoxY10.Text = "13" Or TextBoxY10.Text = "15" Or TextBoxY10.Text = "17" Or TextBoxY10.Text = "19" Or TextBoxY10.Text = "21" Or TextBoxY10.Text = "23" Or TextBoxY10.Text = "25" Or TextBoxY10.Text = "27" Or TextBoxY10.Text = "29" Or TextBoxY10.Text = "31" Or TextBoxY10.Text = "33" Or TextBoxY10.Text = "35" Or TextBoxY10.Text = "37" Or TextBoxY10.Text = "39" Or TextBoxY10.Text = "41" Or TextBoxY10.Text = "43" Or TextBoxY10.Text = "45" Or TextBoxY10.Text = "47" Or TextBoxY10.Text = "49" Or TextBoxY10.Text = "51" Or TextBoxY10.Text = "53" Or TextBoxY10.Text = "55" Or TextBoxY10.Text = "57" Or TextBoxY10.Text = "59" Or TextBoxY10.Text = "61" Or TextBoxY10.Text = "63" Or TextBoxY10.Text = "65" Or TextBoxY10.Text = "67" Or TextBoxY10.Text = "69" Or TextBoxY10.Text = "71" Or TextBoxY10.Text = "73" Or TextBoxY10.Text = "75" Or TextBoxY10.Text = "77" Or TextBoxY10.Text = "79" Or TextBoxY10.Text = "81" Or TextBoxY10.Text = "83" Or TextBoxY10.Text = "85" Or TextBoxY10.Text = "87" Or TextBoxY10.Text = "89" Or TextBoxY10.Text = "91" Or TextBoxY10.Text = "93" Or TextBoxY10.Text = "95" Or TextBoxY10.Text = "97" Or TextBoxY10.Text = "99" Then
                ' "91" becomes "92".
                Y10.Text = TextBoxY10.Text + 1
            Else
                ' Y10 is copied as typed, so "92" stays "92" and "101" stays "101".
                Y10.Text = TextBoxY10.Text
            End If
        End If

        ' Slot 11 is the last slot this handler writes. It uses the same rules as slot 2.
        If CheckBoxP11.Checked = False Then
            ' This is the last X test in the handler. After it, the only remaining step is Y11,
            ' and then the handler returns.
            If TextBoxX11.Text = "1" Or TextBoxX11.Text = "3" Or TextBoxX11.Text = "5" Or TextBoxX11.Text = "7" Or TextBoxX11.Text = "9" Or TextBoxX11.Text = "11" Or TextBoxX11.Text = "13" Or TextBoxX11.Text = "15" Or TextBoxX11.Text = "17" Or TextBoxX11.Text = "19" Or TextBoxX11.Text = "21" Or TextBoxX11.Text = "23" Or TextBoxX11.Text = "25" Or TextBoxX11.Text = "27" Or TextBoxX11.Text = "29" Or TextBoxX11.Text = "31" Or TextBoxX11.Text = "33" Or TextBoxX11.Text = "35" Or TextBoxX11.Text = "37" Or TextBoxX11.Text = "39" Or TextBoxX11.Text = "41" Or TextBoxX11.Text = "43" Or TextBoxX11.Text = "45" Or TextBoxX11.Text = "47" Then
                ' "45" becomes "46".
                X11.Text = TextBoxX11.Text + 1
            Else
                ' X11 is copied unchanged, so "46" stays "46" and an empty box clears X11.
                X11.Text = TextBoxX11.Text
            End If
            ' This is the last Y list, covering odd values 1 to 99 like the earlier Y lists.
            If TextBoxY11.Text = "1" Or TextBoxY11.Text = "3" Or TextBoxY11.Text = "5" Or TextBoxY11.Text = "7" Or TextBoxY11.Text = "9" Or TextBoxY11.Text = "11" Or TextBoxY11.Text = "13" Or TextBoxY11.Text = "15" Or TextBoxY11.Text = "17" Or TextBoxY11.Text = "19" Or TextBoxY11.Text = "21" Or TextBoxY11.Text = "23" Or TextBoxY11.Text = "25" Or TextBoxY11.Text = "27" Or TextBoxY11.Text = "29" Or TextBoxY11.Text = "31" Or TextBoxY11.Text = "33" Or TextBoxY11.Text = "35" Or TextBoxY11.Text = "37" Or TextBoxY11.Text = "39" Or TextBoxY11.Text = "41" Or TextBoxY11.Text = "43" Or TextBoxY11.Text = "45" Or TextBoxY11.Text = "47" Or TextBoxY11.Text = "49" Or TextBoxY11.Text = "51" Or TextBoxY11.Text = "53" Or TextBoxY11.Text = "55" Or TextBoxY11.Text = "57" Or TextBoxY11.Text = "59" Or TextBoxY11.Text = "61" Or TextBoxY11.Text = "63" Or TextBoxY11.Text = "65" Or TextBoxY11.Text = "67" Or TextBoxY11.Text = "69" Or TextBoxY11.Text = "71" Or TextBoxY11.Text = "73" Or TextBoxY11.Text = "75" Or TextBoxY11.Text = "77" Or TextBoxY11.Text = "79" Or TextBoxY11.Text = "81" Or TextBoxY11.Text = "83" Or TextBoxY11.Text = "85" Or TextBoxY11.Text = "87" Or TextBoxY11.Text = "89" Or TextBoxY11.Text = "91" Or TextBoxY11.Text = "93" Or TextBoxY11.Text = "95" Or TextBoxY11.Text = "97" Or TextBoxY11.Text = "99" Then
                ' "99" becomes "100", the largest result the handler writes for any slot.
                Y11.Text = TextBoxY11.Text + 1
            Else
                ' Y11 gets the raw text for every value outside the list, ending the handler's
                ' per-slot copying.
                Y11.Text = TextBoxY11.Text
            End If
        End If

    End Sub

End Class
