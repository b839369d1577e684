Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Player Editor"

    ''' <summary>
    ''' Runs on every keystroke. Typing "35" first sends "3", so the picker shows 4, and then "35",
    ''' so it shows 36. The picker always ends on the value for the final text.
    ''' </summary>
    Private Sub TextBoxY3_TextChanged(sender As Object, e As EventArgs) Handles TextBoxY3.TextChanged
        ' While the box is unchecked the picker is left as it is. This handler only runs on a text
        ' change, so checking the box later will not by itself copy text already typed.
        If CheckBoxLoadFormation.Checked = True Then
        ' The match is on the exact text, so only the fifty odd strings "1" to "99" are raised.
        ' Text like "03", " 3", "3.0" or "101" falls through to the plain copy unchanged.
        If TextBoxY3.Text = "1" Or _
            TextBoxY3.Text = "3" Or _
            TextBoxY3.Text = "5" Or _
            TextBoxY3.Text = "7" Or _
            TextBoxY3.Text = "9" Or _
            TextBoxY3.Text = "11" Or _
            TextBoxY3.Text = "13" Or _
            TextBoxY3.Text = "15" Or _
            TextBoxY3.Text = "17" Or _
            TextBoxY3.Text = "19" Or _
            TextBoxY3.Text = "21" Or _
            TextBoxY3.Text = "23" Or _
            TextBoxY3.Text = "25" Or _
            TextBoxY3.Text = "27" Or _
            TextBoxY3.Text = "29" Or _
                TextBoxY3.Text = "31" Or _
                TextBoxY3.Text = "33" Or _
                TextBoxY3.Text = "35" Or _
                TextBoxY3.Text = "37" Or _
                TextBoxY3.Text = "39" Or _
                TextBoxY3.Text = "41" Or _
                TextBoxY3.Text = "43" Or _
                TextBoxY3.Text = "45" Or _
                TextBoxY3.Text = "47" Or _
                TextBoxY3.Text = "49" Or _
                TextBoxY3.Text = "51" Or _
                TextBoxY3.Text = "53" Or _
                TextBoxY3.Text = "55" Or _
                TextBoxY3.Text = "57" Or _
                TextBoxY3.Text = "59" Or _
                TextBoxY3.Text = "61" Or _
                TextBoxY3.Text = "63" Or _
                TextBoxY3.Text = "65" Or _
                TextBoxY3.Text = "67" Or _
                TextBoxY3.Text = "69" Or _
                TextBoxY3.Text = "71" Or _
                TextBoxY3.Text = "73" Or _
                TextBoxY3.Text = "75" Or _
                TextBoxY3.Text = "77" Or _
                TextBoxY3.Text = "79" Or _
                TextBoxY3.Text = "81" Or _
                TextBoxY3.Text = "83" Or _
                TextBoxY3.Text = "85" Or _
                TextBoxY3.Text = "87" Or _
                TextBoxY3.Text = "89" Or _
                TextBoxY3.Text = "91" Or _
                TextBoxY3.Text = "93" Or _
                TextBoxY3.Text = "95" Or _
                TextBoxY3.Text = "97" Or _
                TextBoxY3.Text = "99" Then
            ' With one numeric operand, + adds instead of joining strings, so "35" becomes 35 plus
            ' 1 and the picker gets "36". The top match, "99", gives "100". This implicit
            ' String-to-Double-to-String round trip compiles only with Option Strict Off.
            Y3.Text = TextBoxY3.Text + 1
        Else
            ' Even numbers, 0, blank text, values above 99 and non-numeric text are copied as
            ' typed. Nothing is parsed on this path, so it cannot fail on bad input.
            Y3.Text = TextBoxY3.Text
        End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as TextBoxY3_TextChanged, applied to the Y4 pair. The four handlers are kept
    ''' identical, so a change to the rounding must be made in all of them.
    ''' </summary>
    Private Sub TextBoxY4_TextChanged(sender As Object, e As EventArgs) Handles TextBoxY4.TextChanged
        ' When slot 4 is chosen, RadioButtonEditTactics4 sets CheckBoxLoadFormation to True before
        ' it blanks TextBoxY4, so that blanking reaches this branch and Y4 is set to empty text
        ' too. Slots 1 to 3 do not set the check box, so if it is unchecked, blanking TextBoxY4
        ' leaves Y4 holding its old value.
        If CheckBoxLoadFormation.Checked = True Then
            ' VB's Or does not short-circuit, so all fifty comparisons run on every keystroke even
            ' when the first one matches. They are plain string tests, so none of them can throw.
            ' The list stops at "99", so this branch gives Y4 at most "100", while longer text
            ' such as "101" reaches Y4 unchanged through Else.
            If TextBoxY4.Text = "1" Or _
           TextBoxY4.Text = "3" Or _
           TextBoxY4.Text = "5" Or _
           TextBoxY4.Text = "7" Or _
           TextBoxY4.Text = "9" Or _
           TextBoxY4.Text = "11" Or _
           TextBoxY4.Text = "13" Or _
           TextBoxY4.Text = "15" Or _
           TextBoxY4.Text = "17" Or _
           TextBoxY4.Text = "19" Or _
           TextBoxY4.Text = "21" Or _
           TextBoxY4.Text = "23" Or _
           TextBoxY4.Text = "25" Or _
           TextBoxY4.Text = "27" Or _
            TextBoxY4.Text = "29" Or _
                TextBoxY4.Text = "31" Or _
                TextBoxY4.Text = "33" Or _
                TextBoxY4.Text = "35" Or _
                TextBoxY4.Text = "37" Or _
                TextBoxY4.Text = "39" Or _
                TextBoxY4.Text = "41" Or _
                TextBoxY4.Text = "43" Or _
                TextBoxY4.Text = "45" Or _
                TextBoxY4.Text = "47" Or _
                TextBoxY4.Text = "49" Or _
                TextBoxY4.Text = "51" Or _
                TextBoxY4.Text = "53" Or _
                TextBoxY4.Text = "55" Or _
                TextBoxY4.Text = "57" Or _
                TextBoxY4.Text = "59" Or _
                TextBoxY4.Text = "61" Or _
                TextBoxY4.Text = "63" Or _
                TextBoxY4.Text = "65" Or _
                TextBoxY4.Text = "67" Or _
                TextBoxY4.Text = "69" Or _
                TextBoxY4.Text = "71" Or _
                TextBoxY4.Text = "73" Or _
                TextBoxY4.Text = "75" Or _
                TextBoxY4.Text = "77" Or _
                TextBoxY4.Text = "79" Or _
                TextBoxY4.Text = "81" Or _
                TextBoxY4.Text = "83" Or _
                TextBoxY4.Text = "85" Or _
                TextBoxY4.Text = "87" Or _
                TextBoxY4.Text = "89" Or _
                TextBoxY4.Text = "91" Or _
                TextBoxY4.Text = "93" Or _
                TextBoxY4.Text = "95" Or _
                TextBoxY4.Text = "97" Or _
                TextBoxY4.Text = "99" Then
                ' Worked trace: "49" matches, is read as the Double 49, plus 1 gives 50, and
                ' assigning that to Text turns it back into "50". Unlike the Y7 to Y10 handlers
                ' there is no CStr here, so the conversion to text is implicit, with the same
                ' result for these whole numbers.
                Y4.Text = TextBoxY4.Text + 1
            Else
                ' This path also takes the empty text that the slot-switch handlers write into
                ' TextBoxY4, so Y4 is blanked with it while the check box is ticked. An even entry
                ' such as "48" lands in Y4 as "48", the same value that "47" produces through the
                ' other branch.
                Y4.Text = TextBoxY4.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as TextBoxY3_TextChanged, applied to TextBoxY5 and Y5.
    ''' </summary>
    Private Sub TextBoxY5_TextChanged(sender As Object, e As EventArgs) Handles TextBoxY5.TextChanged
        ' Y5 follows the check box as it is at each keystroke, not when the text was first typed.
        ' Text entered while it was unticked stays out of Y5 until TextBoxY5 changes again, for
        ' example when a character is deleted and retyped.
        If CheckBoxLoadFormation.Checked = True Then
            ' Values typed part way count as well. Entering "77" first sends "7", which sets Y5 to
            ' "8", then "77", which sets it to "78". Backspacing from "78" back to "7" sets Y5 to
            ' "8" again, so Y5 always matches the current text and never an earlier one.
            If TextBoxY5.Text = "1" Or _
           TextBoxY5.Text = "3" Or _
           TextBoxY5.Text = "5" Or _
           TextBoxY5.Text = "7" Or _
           TextBoxY5.Text = "9" Or _
           TextBoxY5.Text = "11" Or _
           TextBoxY5.Text = "13" Or _
           TextBoxY5.Text = "15" Or _
           TextBoxY5.Text = "17" Or _
           TextBoxY5.Text = "19" Or _
           TextBoxY5.Text = "21" Or _
           TextBoxY5.Text = "23" Or _
           TextBoxY5.Text = "25" Or _
           TextBoxY5.Text = "27" Or _
            TextBoxY5.Text = "29" Or _
                TextBoxY5.Text = "31" Or _
                TextBoxY5.Text = "33" Or _
                TextBoxY5.Text = "35" Or _
                TextBoxY5.Text = "37" Or _
                TextBoxY5.Text = "39" Or _
                TextBoxY5.Text = "41" Or _
                TextBoxY5.Text = "43" Or _
                TextBoxY5.Text = "45" Or _
                TextBoxY5.Text = "47" Or _
                TextBoxY5.Text = "49" Or _
                TextBoxY5.Text = "51" Or _
                TextBoxY5.Text = "53" Or _
                TextBoxY5.Text = "55" Or _
                TextBoxY5.Text = "57" Or _
                TextBoxY5.Text = "59" Or _
                TextBoxY5.Text = "61" Or _
                TextBoxY5.Text = "63" Or _
                TextBoxY5.Text = "65" Or _
                TextBoxY5.Text = "67" Or _
                TextBoxY5.Text = "69" Or _
                TextBoxY5.Text = "71" Or _
                TextBoxY5.Text = "73" Or _
                TextBoxY5.Text = "75" Or _
                TextBoxY5.Text = "77" Or _
                TextBoxY5.Text = "79" Or _
                TextBoxY5.Text = "81" Or _
                TextBoxY5.Text = "83" Or _
                TextBoxY5.Text = "85" Or _
                TextBoxY5.Text = "87" Or _
                TextBoxY5.Text = "89" Or _
                TextBoxY5.Text = "91" Or _
                TextBoxY5.Text = "93" Or _
                TextBoxY5.Text = "95" Or _
                TextBoxY5.Text = "97" Or _
                TextBoxY5.Text = "99" Then
                ' Odd values go up by one and even ones are copied, so a number that passes
                ' through this handler always reaches Y5 as even, unless its text misses the list.
                ' For example, "1" and "2" both yield "2", and "99" and "100" both yield "100".
                Y5.Text = TextBoxY5.Text + 1
            Else
                ' Nothing is checked on this path, so "0", "-3" or letters reach Y5 exactly as
                ' typed. Code that reads Y5 later gets no guarantee that it holds a number.
                Y5.Text = TextBoxY5.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as TextBoxY3_TextChanged, applied to TextBoxY6 and Y6.
    ''' </summary>
    Private Sub TextBoxY6_TextChanged(sender As Object, e As EventArgs) Handles TextBoxY6.TextChanged
        ' The four Y handlers in this region share one shape and do not call each other. A change
        ' to TextBoxY6 updates only Y6, and a value typed into one box never spills into another
        ' pair.
        If CheckBoxLoadFormation.Checked = True Then
            ' Leading zeros and spaces defeat the match. "09" is not in the list, so Y6 receives
            ' "09", while "9" gives "10". The way the input is written, not its numeric value,
            ' decides the branch.
            If TextBoxY6.Text = "1" Or _
           TextBoxY6.Text = "3" Or _
           TextBoxY6.Text = "5" Or _
           TextBoxY6.Text = "7" Or _
           TextBoxY6.Text = "9" Or _
           TextBoxY6.Text = "11" Or _
           TextBoxY6.Text = "13" Or _
           TextBoxY6.Text = "15" Or _
           TextBoxY6.Text = "17" Or _
           TextBoxY6.Text = "19" Or _
           TextBoxY6.Text = "21" Or _
           TextBoxY6.Text = "23" Or _
           TextBoxY6.Text = "25" Or _
           TextBoxY6.Text = "27" Or _
            TextBoxY6.Text = "29" Or _
                TextBoxY6.Text = "31" Or _
                TextBoxY6.Text = "33" Or _
                TextBoxY6.Text = "35" Or _
                TextBoxY6.Text = "37" Or _
                TextBoxY6.Text = "39" Or _
                TextBoxY6.Text = "41" Or _
                TextBoxY6.Text = "43" Or _
                TextBoxY6.Text = "45" Or _
                TextBoxY6.Text = "47" Or _
                TextBoxY6.Text = "49" Or _
                TextBoxY6.Text = "51" Or _
                TextBoxY6.Text = "53" Or _
                TextBoxY6.Text = "55" Or _
                TextBoxY6.Text = "57" Or _
                TextBoxY6.Text = "59" Or _
                TextBoxY6.Text = "61" Or _
                TextBoxY6.Text = "63" Or _
                TextBoxY6.Text = "65" Or _
                TextBoxY6.Text = "67" Or _
                TextBoxY6.Text = "69" Or _
                TextBoxY6.Text = "71" Or _
                TextBoxY6.Text = "73" Or _
                TextBoxY6.Text = "75" Or _
                TextBoxY6.Text = "77" Or _
                TextBoxY6.Text = "79" Or _
                TextBoxY6.Text = "81" Or _
                TextBoxY6.Text = "83" Or _
                TextBoxY6.Text = "85" Or _
                TextBoxY6.Text = "87" Or _
                TextBoxY6.Text = "89" Or _
                TextBoxY6.Text = "91" Or _
                TextBoxY6.Text = "93" Or _
                TextBoxY6.Text = "95" Or _
                TextBoxY6.Text = "97" Or _
                TextBoxY6.Text = "99" Then
                ' Worked trace: "63" matches, 63 plus 1 gives 64, and Y6 shows "64". Only the
                ' listed literals get here, so non-numeric text never reaches this line and the
                ' implicit conversion has no input that fails.
                Y6.Text = TextBoxY6.Text + 1
            Else
                ' Text longer than two digits, such as "123", always takes this path even when it
                ' is odd, because no literal above "99" is listed. Y6 then shows "123" unchanged.
                Y6.Text = TextBoxY6.Text
            End If
        End If
    End Sub

#End Region

End Class
