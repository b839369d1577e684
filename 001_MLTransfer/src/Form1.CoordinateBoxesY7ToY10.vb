' Keeps four Y-coordinate outputs, Y7 through Y10, in step with their matching input boxes while
' the load-formation check box is ticked. Each handler runs on every text change of its box and
' writes a value to its paired control. An odd whole number from 1 to 99 is raised to the next
' even number, and any other text is passed through unchanged. The four handlers share only the
' check box state and hold no data of their own, so they can fire in any order.
Imports System.IO.Path
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fires on each keystroke or code assignment to TextBoxY7, so partial entries are written to
    ''' Y7 too: typing "15" first sets Y7 to "2" when "1" is entered, then to "16".
    ''' </summary>
    Private Sub TextBoxY7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxY7.TextChanged
        ' While the box is unticked nothing is written, so Y7 keeps whatever value it last
        ' received until TextBoxY7 changes again with the box ticked.
        If CheckBoxLoadFormation.Checked Then
            ' The match is exact string equality, so only the plain spellings "1" to "99" count as
            ' odd. Entries such as "07", " 7", "101" or "7.0" fall to the Else branch and are
            ' copied as typed.
            If TextBoxY7.Text = "1" Or TextBoxY7.Text = "3" Or TextBoxY7.Text = "5" Or TextBoxY7.Text = "7" Or TextBoxY7.Text = "9" Or TextBoxY7.Text = "11" _
                Or TextBoxY7.Text = "13" Or TextBoxY7.Text = "15" Or TextBoxY7.Text = "17" Or TextBoxY7.Text = "19" Or TextBoxY7.Text = "21" Or TextBoxY7.Text = "23" _
                Or TextBoxY7.Text = "25" Or TextBoxY7.Text = "27" Or TextBoxY7.Text = "29" Or TextBoxY7.Text = "31" Or TextBoxY7.Text = "33" Or TextBoxY7.Text = "35" _
                Or TextBoxY7.Text = "37" Or TextBoxY7.Text = "39" Or TextBoxY7.Text = "41" Or TextBoxY7.Text = "43" Or TextBoxY7.Text = "45" Or TextBoxY7.Text = "47" _
                Or TextBoxY7.Text = "49" Or TextBoxY7.Text = "51" Or TextBoxY7.Text = "53" Or TextBoxY7.Text = "55" Or TextBoxY7.Text = "57" Or TextBoxY7.Text = "59" _
                Or TextBoxY7.Text = "61" Or TextBoxY7.Text = "63" Or TextBoxY7.Text = "65" Or TextBoxY7.Text = "67" Or TextBoxY7.Text = "69" Or TextBoxY7.Text = "71" _
                Or TextBoxY7.Text = "73" Or TextBoxY7.Text = "75" Or TextBoxY7.Text = "77" Or TextBoxY7.Text = "79" Or TextBoxY7.Text = "81" Or TextBoxY7.Text = "83" _
                Or TextBoxY7.Text = "85" Or TextBoxY7.Text = "87" Or TextBoxY7.Text = "89" Or TextBoxY7.Text = "91" Or TextBoxY7.Text = "93" Or TextBoxY7.Text = "95" _
                Or TextBoxY7.Text = "97" Or TextBoxY7.Text = "99" Then
                ' The text is always one of the listed numeric strings here, and VB converts it to
                ' a number before adding, so "7" + 1 gives 8 and CStr turns it back into "8".
                Y7.Text = CStr(TextBoxY7.Text + 1)
            Else
                ' Even numbers, empty text and anything non-numeric reach here, so an empty box
                ' clears Y7 and letters are copied as they are.
                Y7.Text = TextBoxY7.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the Y7 handler, applied to TextBoxY8 and Y8; a change here touches no other
    ''' coordinate.
    ''' </summary>
    Private Sub TextBoxY8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxY8.TextChanged
        If CheckBoxLoadFormation.Checked Then
            If TextBoxY8.Text = "1" Or TextBoxY8.Text = "3" Or TextBoxY8.Text = "5" Or TextBoxY8.Text = "7" Or TextBoxY8.Text = "9" Or TextBoxY8.Text = "11" _
                Or TextBoxY8.Text = "13" Or TextBoxY8.Text = "15" Or TextBoxY8.Text = "17" Or TextBoxY8.Text = "19" Or TextBoxY8.Text = "21" Or TextBoxY8.Text = "23" _
                Or TextBoxY8.Text = "25" Or TextBoxY8.Text = "27" Or TextBoxY8.Text = "29" Or TextBoxY8.Text = "31" Or TextBoxY8.Text = "33" Or TextBoxY8.Text = "35" _
                Or TextBoxY8.Text = "37" Or TextBoxY8.Text = "39" Or TextBoxY8.Text = "41" Or TextBoxY8.Text = "43" Or TextBoxY8.Text = "45" Or TextBoxY8.Text = "47" _
                Or TextBoxY8.Text = "49" Or TextBoxY8.Text = "51" Or TextBoxY8.Text = "53" Or TextBoxY8.Text = "55" Or TextBoxY8.Text = "57" Or TextBoxY8.Text = "59" _
                Or TextBoxY8.Text = "61" Or TextBoxY8.Text = "63" Or TextBoxY8.Text = "65" Or TextBoxY8.Text = "67" Or TextBoxY8.Text = "69" Or TextBoxY8.Text = "71" _
                Or TextBoxY8.Text = "73" Or TextBoxY8.Text = "75" Or TextBoxY8.Text = "77" Or TextBoxY8.Text = "79" Or TextBoxY8.Text = "81" Or TextBoxY8.Text = "83" _
                Or TextBoxY8.Text = "85" Or TextBoxY8.Text = "87" Or TextBoxY8.Text = "89" Or TextBoxY8.Text = "91" Or TextBoxY8.Text = "93" Or TextBoxY8.Text = "95" _
                Or TextBoxY8.Text = "97" Or TextBoxY8.Text = "99" Then
                ' "99" is the largest value rounded and gives "100"; "100" itself is not in the
                ' list and is copied unchanged.
                Y8.Text = CStr(TextBoxY8.Text + 1)
            Else
                Y8.Text = TextBoxY8.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors TextBoxY9 into Y9 with the same odd-to-even rounding, again only while
    ''' CheckBoxLoadFormation is ticked.
    ''' </summary>
    Private Sub TextBoxY9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxY9.TextChanged
        If CheckBoxLoadFormation.Checked Then
            If TextBoxY9.Text = "1" Or TextBoxY9.Text = "3" Or TextBoxY9.Text = "5" Or TextBoxY9.Text = "7" Or TextBoxY9.Text = "9" Or TextBoxY9.Text = "11" _
                Or TextBoxY9.Text = "13" Or TextBoxY9.Text = "15" Or TextBoxY9.Text = "17" Or TextBoxY9.Text = "19" Or TextBoxY9.Text = "21" Or TextBoxY9.Text = "23" _
                Or TextBoxY9.Text = "25" Or TextBoxY9.Text = "27" Or TextBoxY9.Text = "29" Or TextBoxY9.Text = "31" Or TextBoxY9.Text = "33" Or TextBoxY9.Text = "35" _
                Or TextBoxY9.Text = "37" Or TextBoxY9.Text = "39" Or TextBoxY9.Text = "41" Or TextBoxY9.Text = "43" Or TextBoxY9.Text = "45" Or TextBoxY9.Text = "47" _
                Or TextBoxY9.Text = "49" Or TextBoxY9.Text = "51" Or TextBoxY9.Text = "53" Or TextBoxY9.Text = "55" Or TextBoxY9.Text = "57" Or TextBoxY9.Text = "59" _
                Or TextBoxY9.Text = "61" Or TextBoxY9.Text = "63" Or TextBoxY9.Text = "65" Or TextBoxY9.Text = "67" Or TextBoxY9.Text = "69" Or TextBoxY9.Text = "71" _
                Or TextBoxY9.Text = "73" Or TextBoxY9.Text = "75" Or TextBoxY9.Text = "77" Or TextBoxY9.Text = "79" Or TextBoxY9.Text = "81" Or TextBoxY9.Text = "83" _
                Or TextBoxY9.Text = "85" Or TextBoxY9.Text = "87" Or TextBoxY9.Text = "89" Or TextBoxY9.Text = "91" Or TextBoxY9.Text = "93" Or TextBoxY9.Text = "95" _
                Or TextBoxY9.Text = "97" Or TextBoxY9.Text = "99" Then
                ' For example "49" becomes "50" while "50" stays "50", so both entries land on the
                ' same Y9 value.
                Y9.Text = CStr(TextBoxY9.Text + 1)
            Else
                Y9.Text = TextBoxY9.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Last of the four: TextBoxY10 drives Y10 under the same rule.
    ''' </summary>
    Private Sub TextBoxY10_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxY10.TextChanged
        If CheckBoxLoadFormation.Checked Then
            If TextBoxY10.Text = "1" Or TextBoxY10.Text = "3" Or TextBoxY10.Text = "5" Or TextBoxY10.Text = "7" Or TextBoxY10.Text = "9" Or TextBoxY10.Text = "11" _
                Or TextBoxY10.Text = "13" Or TextBoxY10.Text = "15" Or TextBoxY10.Text = "17" Or TextBoxY10.Text = "19" Or TextBoxY10.Text = "21" Or TextBoxY10.Text = "23" _
                Or TextBoxY10.Text = "25" Or TextBoxY10.Text = "27" Or TextBoxY10.Text = "29" Or TextBoxY10.Text = "31" Or TextBoxY10.Text = "33" Or TextBoxY10.Text = "35" _
                Or TextBoxY10.Text = "37" Or TextBoxY10.Text = "39" Or TextBoxY10.Text = "41" Or TextBoxY10.Text = "43" Or TextBoxY10.Text = "45" Or TextBoxY10.Text = "47" _
                Or TextBoxY10.Text = "49" Or TextBoxY10.Text = "51" Or TextBoxY10.Text = "53" Or TextBoxY10.Text = "55" Or TextBoxY10.Text = "57" Or TextBoxY10.Text = "59" _
                Or TextBoxY10.Text = "61" Or TextBoxY10.Text = "63" Or TextBoxY10.Text = "65" Or TextBoxY10.Text = "67" Or TextBoxY10.Text = "69" Or TextBoxY10.Text = "71" _
                Or TextBoxY10.Text = "73" Or TextBoxY10.Text = "75" Or TextBoxY10.Text = "77" Or TextBoxY10.Text = "79" Or TextBoxY10.Text = "81" Or TextBoxY10.Text = "83" _
                Or TextBoxY10.Text = "85" Or TextBoxY10.Text = "87" Or TextBoxY10.Text = "89" Or TextBoxY10.Text = "91" Or TextBoxY10.Text = "93" Or TextBoxY10.Text = "95" _
                Or TextBoxY10.Text = "97" Or TextBoxY10.Text = "99" Then
                ' "3" gives "4"; every result of this branch is an even number from 2 to 100.
                Y10.Text = CStr(TextBoxY10.Text + 1)
            Else
                ' Text outside the odd list, such as "12" or "abc", reaches Y10 exactly as typed.
                Y10.Text = TextBoxY10.Text
            End If
        End If
    End Sub

End Class
