' Copies the text of seven boxes, TextBoxX5 through TextBoxX11, and of TextBoxY2 into the paired
' controls X5 through X11 and Y2, raising odd values to the next even number, but only while
' CheckBoxLoadFormation is ticked. Each handler runs on its own box's TextChanged event and
' compares the text as an exact string against a fixed list of odd numbers: 1 to 47 for the X
' boxes, and 1 to 99 for TextBoxY2. A match writes the number plus one, and any other text is
' copied unchanged. The handlers share no state beyond the checkbox, and when it is unticked the
' paired controls keep whatever they last held.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The checkbox is read at the moment of each edit, so ticking it later does not update values
    ''' already typed; only the next change to TextBoxX5 refreshes X5.
    ''' </summary>
    Private Sub TextBoxX5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX5.TextChanged
        '''Begin---<<< Random Image For Formation >>>---
        If CheckBoxLoadFormation.Checked = True Then
            ' The test is an exact string match, so "07", " 7" or "7.0" fail it and are copied as
            ' they stand, as is any odd value of 49 or above.
            If TextBoxX5.Text = "1" Or TextBoxX5.Text = "3" Or TextBoxX5.Text = "5" Or TextBoxX5.Text = "7" Or TextBoxX5.Text = "9" Or TextBoxX5.Text = "11" Or TextBoxX5.Text = "13" Or TextBoxX5.Text = "15" Or TextBoxX5.Text = "17" Or TextBoxX5.Text = "19" Or TextBoxX5.Text = "21" Or TextBoxX5.Text = "23" Or TextBoxX5.Text = "25" Or TextBoxX5.Text = "27" Or TextBoxX5.Text = "29" Or TextBoxX5.Text = "31" Or TextBoxX5.Text = "33" Or TextBoxX5.Text = "35" Or TextBoxX5.Text = "37" Or TextBoxX5.Text = "39" Or TextBoxX5.Text = "41" Or TextBoxX5.Text = "43" Or TextBoxX5.Text = "45" Or TextBoxX5.Text = "47" Then
                ' One operand is numeric, so + adds instead of joining strings: "7" becomes 8,
                ' which X5 shows as "8" and not "71".
                Me.X5.Text = TextBoxX5.Text + 1
            Else
                ' Even numbers, unlisted text and an empty box all pass through unchanged, so "8"
                ' stays "8" and "49" stays "49".
                Me.X5.Text = TextBoxX5.Text
            End If
        End If
        '''End---<<< Random Image For Formation >>>---
    End Sub

    ''' <summary>
    ''' TextChanged fires on every keystroke, so typing "12" first sees "1" and briefly writes "2"
    ''' to X6, then sees "12" and writes "12".
    ''' </summary>
    Private Sub TextBoxX6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX6.TextChanged
        '''Begin---<<< Random Image For Formation >>>---
        If CheckBoxLoadFormation.Checked = True Then
            ' The highest listed value is "47", so the largest value the rounding can produce for
            ' this box is 48.
            If TextBoxX6.Text = "1" Or TextBoxX6.Text = "3" Or TextBoxX6.Text = "5" Or TextBoxX6.Text = "7" Or TextBoxX6.Text = "9" Or TextBoxX6.Text = "11" Or TextBoxX6.Text = "13" Or TextBoxX6.Text = "15" Or TextBoxX6.Text = "17" Or TextBoxX6.Text = "19" Or TextBoxX6.Text = "21" Or TextBoxX6.Text = "23" Or TextBoxX6.Text = "25" Or TextBoxX6.Text = "27" Or TextBoxX6.Text = "29" Or TextBoxX6.Text = "31" Or TextBoxX6.Text = "33" Or TextBoxX6.Text = "35" Or TextBoxX6.Text = "37" Or TextBoxX6.Text = "39" Or TextBoxX6.Text = "41" Or TextBoxX6.Text = "43" Or TextBoxX6.Text = "45" Or TextBoxX6.Text = "47" Then
                Me.X6.Text = TextBoxX6.Text + 1
            Else
                ' Non-numeric text such as "a" is not in the list, so it reaches X6 as it stands.
                Me.X6.Text = TextBoxX6.Text
            End If
        End If
        '''End---<<< Random Image For Formation >>>---
    End Sub

    ''' <summary>
    ''' Clearing the box also raises this event, and the empty text falls to the Else branch and
    ''' blanks X7.
    ''' </summary>
    Private Sub TextBoxX7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX7.TextChanged
        '''Begin---<<< Random Image For Formation >>>---
        If CheckBoxLoadFormation.Checked = True Then
            If TextBoxX7.Text = "1" Or TextBoxX7.Text = "3" Or TextBoxX7.Text = "5" Or TextBoxX7.Text = "7" Or TextBoxX7.Text = "9" Or TextBoxX7.Text = "11" Or TextBoxX7.Text = "13" Or TextBoxX7.Text = "15" Or TextBoxX7.Text = "17" Or TextBoxX7.Text = "19" Or TextBoxX7.Text = "21" Or TextBoxX7.Text = "23" Or TextBoxX7.Text = "25" Or TextBoxX7.Text = "27" Or TextBoxX7.Text = "29" Or TextBoxX7.Text = "31" Or TextBoxX7.Text = "33" Or TextBoxX7.Text = "35" Or TextBoxX7.Text = "37" Or TextBoxX7.Text = "39" Or TextBoxX7.Text = "41" Or TextBoxX7.Text = "43" Or TextBoxX7.Text = "45" Or TextBoxX7.Text = "47" Then
                ' Worked case: "23" matches the list and X7 receives 24.
                Me.X7.Text = TextBoxX7.Text + 1
            Else
                Me.X7.Text = TextBoxX7.Text
            End If
        End If
        '''End---<<< Random Image For Formation >>>---
    End Sub

    ''' <summary>
    ''' Text set from code or pasted in raises the same event as typing, so X8 follows either way.
    ''' </summary>
    Private Sub TextBoxX8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX8.TextChanged
        '''Begin---<<< Random Image For Formation >>>---
        If CheckBoxLoadFormation.Checked = True Then
            If TextBoxX8.Text = "1" Or TextBoxX8.Text = "3" Or TextBoxX8.Text = "5" Or TextBoxX8.Text = "7" Or TextBoxX8.Text = "9" Or TextBoxX8.Text = "11" Or TextBoxX8.Text = "13" Or TextBoxX8.Text = "15" Or TextBoxX8.Text = "17" Or TextBoxX8.Text = "19" Or TextBoxX8.Text = "21" Or TextBoxX8.Text = "23" Or TextBoxX8.Text = "25" Or TextBoxX8.Text = "27" Or TextBoxX8.Text = "29" Or TextBoxX8.Text = "31" Or TextBoxX8.Text = "33" Or TextBoxX8.Text = "35" Or TextBoxX8.Text = "37" Or TextBoxX8.Text = "39" Or TextBoxX8.Text = "41" Or TextBoxX8.Text = "43" Or TextBoxX8.Text = "45" Or TextBoxX8.Text = "47" Then
                ' "45" becomes "46", and an already even "46" also ends up as "46" through the
                ' Else branch, so both give the same result.
                Me.X8.Text = TextBoxX8.Text + 1
            Else
                Me.X8.Text = TextBoxX8.Text
            End If
        End If
        '''End---<<< Random Image For Formation >>>---
    End Sub

    ''' <summary>
    ''' X9 changes only here while the checkbox is ticked; an untick leaves its last value in place.
    ''' </summary>
    Private Sub TextBoxX9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX9.TextChanged
        '''Begin---<<< Random Image For Formation >>>---
        If CheckBoxLoadFormation.Checked = True Then
            If TextBoxX9.Text = "1" Or TextBoxX9.Text = "3" Or TextBoxX9.Text = "5" Or TextBoxX9.Text = "7" Or TextBoxX9.Text = "9" Or TextBoxX9.Text = "11" Or TextBoxX9.Text = "13" Or TextBoxX9.Text = "15" Or TextBoxX9.Text = "17" Or TextBoxX9.Text = "19" Or TextBoxX9.Text = "21" Or TextBoxX9.Text = "23" Or TextBoxX9.Text = "25" Or TextBoxX9.Text = "27" Or TextBoxX9.Text = "29" Or TextBoxX9.Text = "31" Or TextBoxX9.Text = "33" Or TextBoxX9.Text = "35" Or TextBoxX9.Text = "37" Or TextBoxX9.Text = "39" Or TextBoxX9.Text = "41" Or TextBoxX9.Text = "43" Or TextBoxX9.Text = "45" Or TextBoxX9.Text = "47" Then
                ' Worked case: "1" is the lowest listed value and gives 2.
                Me.X9.Text = TextBoxX9.Text + 1
            Else
                Me.X9.Text = TextBoxX9.Text
            End If
        End If
        '''End---<<< Random Image For Formation >>>---
    End Sub

    ''' <summary>
    ''' The list and the rounding are the same for every X box, so a change to the accepted range
    ''' has to be repeated in each handler.
    ''' </summary>
    Private Sub TextBoxX10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX10.TextChanged
        '''Begin---<<< Random Image For Formation >>>---
        If CheckBoxLoadFormation.Checked = True Then
            If TextBoxX10.Text = "1" Or TextBoxX10.Text = "3" Or TextBoxX10.Text = "5" Or TextBoxX10.Text = "7" Or TextBoxX10.Text = "9" Or TextBoxX10.Text = "11" Or TextBoxX10.Text = "13" Or TextBoxX10.Text = "15" Or TextBoxX10.Text = "17" Or TextBoxX10.Text = "19" Or TextBoxX10.Text = "21" Or TextBoxX10.Text = "23" Or TextBoxX10.Text = "25" Or TextBoxX10.Text = "27" Or TextBoxX10.Text = "29" Or TextBoxX10.Text = "31" Or TextBoxX10.Text = "33" Or TextBoxX10.Text = "35" Or TextBoxX10.Text = "37" Or TextBoxX10.Text = "39" Or TextBoxX10.Text = "41" Or TextBoxX10.Text = "43" Or TextBoxX10.Text = "45" Or TextBoxX10.Text = "47" Then
                ' "31" becomes 32; "32" reaches X10 unchanged through the Else branch.
                Me.X10.Text = TextBoxX10.Text + 1
            Else
                Me.X10.Text = TextBoxX10.Text
            End If
        End If
        '''End---<<< Random Image For Formation >>>---
    End Sub

    ''' <summary>
    ''' Last of the X handlers, with the same 1 to 47 list as the others.
    ''' </summary>
    Private Sub TextBoxX11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX11.TextChanged
        '''Begin---<<< Random Image For Formation >>>---
        If CheckBoxLoadFormation.Checked = True Then
            If TextBoxX11.Text = "1" Or TextBoxX11.Text = "3" Or TextBoxX11.Text = "5" Or TextBoxX11.Text = "7" Or TextBoxX11.Text = "9" Or TextBoxX11.Text = "11" Or TextBoxX11.Text = "13" Or TextBoxX11.Text = "15" Or TextBoxX11.Text = "17" Or TextBoxX11.Text = "19" Or TextBoxX11.Text = "21" Or TextBoxX11.Text = "23" Or TextBoxX11.Text = "25" Or TextBoxX11.Text = "27" Or TextBoxX11.Text = "29" Or TextBoxX11.Text = "31" Or TextBoxX11.Text = "33" Or TextBoxX11.Text = "35" Or TextBoxX11.Text = "37" Or TextBoxX11.Text = "39" Or TextBoxX11.Text = "41" Or TextBoxX11.Text = "43" Or TextBoxX11.Text = "45" Or TextBoxX11.Text = "47" Then
                ' "47" gives 48, the largest value this branch can produce.
                Me.X11.Text = TextBoxX11.Text + 1
            Else
                ' "48" and "49" are both copied as they are, so X11 can show an odd value above
                ' 47.
                Me.X11.Text = TextBoxX11.Text
            End If
        End If
        '''End---<<< Random Image For Formation >>>---
    End Sub

    ''' <summary>
    ''' TextBoxY2 differs from the X boxes only in its longer list, which runs up to 99.
    ''' </summary>
    Private Sub TextBoxY2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxY2.TextChanged
        '''Begin---<<< Random Image For Formation >>>---
        If CheckBoxLoadFormation.Checked = True Then
            ' "99" is the last match, so "101" or "100" is copied unchanged, while "99" becomes
            ' 100.
            If TextBoxY2.Text = "1" Or TextBoxY2.Text = "3" Or TextBoxY2.Text = "5" Or TextBoxY2.Text = "7" Or TextBoxY2.Text = "9" Or TextBoxY2.Text = "11" Or TextBoxY2.Text = "13" Or TextBoxY2.Text = "15" Or TextBoxY2.Text = "17" Or TextBoxY2.Text = "19" Or TextBoxY2.Text = "21" Or TextBoxY2.Text = "23" Or TextBoxY2.Text = "25" Or TextBoxY2.Text = "27" Or TextBoxY2.Text = "29" Or TextBoxY2.Text = "31" Or TextBoxY2.Text = "33" Or TextBoxY2.Text = "35" Or TextBoxY2.Text = "37" Or TextBoxY2.Text = "39" Or TextBoxY2.Text = "41" Or TextBoxY2.Text = "43" Or TextBoxY2.Text = "45" Or TextBoxY2.Text = "47" Or TextBoxY2.Text = "49" Or TextBoxY2.Text = "51" Or TextBoxY2.Text = "53" Or TextBoxY2.Text = "55" Or TextBoxY2.Text = "57" Or TextBoxY2.Text = "59" Or TextBoxY2.Text = "61" Or TextBoxY2.Text = "63" Or TextBoxY2.Text = "65" Or TextBoxY2.Text = "67" Or TextBoxY2.Text = "69" Or TextBoxY2.Text = "71" Or TextBoxY2.Text = "73" Or TextBoxY2.Text = "75" Or TextBoxY2.Text = "77" Or TextBoxY2.Text = "79" Or TextBoxY2.Text = "81" Or TextBoxY2.Text = "83" Or TextBoxY2.Text = "85" Or TextBoxY2.Text = "87" Or TextBoxY2.Text = "89" Or TextBoxY2.Text = "91" Or TextBoxY2.Text = "93" Or TextBoxY2.Text = "95" Or TextBoxY2.Text = "97" Or TextBoxY2.Text = "99" Then
                ' Worked case: "57" becomes 58, shown in Y2 as "58".
                Me.Y2.Text = TextBoxY2.Text + 1
            Else
                ' Anything not in the list, including leading zeros such as "05", reaches Y2
                ' exactly as typed.
                Me.Y2.Text = TextBoxY2.Text
            End If
        End If
        '''End---<<< Random Image For Formation >>>---
    End Sub

End Class
