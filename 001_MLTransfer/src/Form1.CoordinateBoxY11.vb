' Mirrors the TextBoxY11 entry into Y11 while load formation is checked, raising odd whole numbers
' from 1 to 99 to the next even number.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub TextBoxY11_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxY11.TextChanged

        ' When the checkbox is cleared, nothing is written, so Y11 keeps whatever it last held.
        If CheckBoxLoadFormation.Checked Then

            ' The match is on exact strings only, so "07", " 7" or "101" fall through to the plain
            ' copy below.
            If TextBoxY11.Text = "1" Or TextBoxY11.Text = "3" Or TextBoxY11.Text = "5" Or TextBoxY11.Text = "7" Or TextBoxY11.Text = "9" Or TextBoxY11.Text = "11" Or TextBoxY11.Text = "13" Or TextBoxY11.Text = "15" Or TextBoxY11.Text = "17" Or TextBoxY11.Text = "19" Or TextBoxY11.Text = "21" Or TextBoxY11.Text = "23" Or TextBoxY11.Text = "25" Or TextBoxY11.Text = "27" Or TextBoxY11.Text = "29" Or TextBoxY11.Text = "31" Or TextBoxY11.Text = "33" Or TextBoxY11.Text = "35" Or TextBoxY11.Text = "37" Or TextBoxY11.Text = "39" Or TextBoxY11.Text = "41" Or TextBoxY11.Text = "43" Or TextBoxY11.Text = "45" Or TextBoxY11.Text = "47" Or TextBoxY11.Text = "49" Or TextBoxY11.Text = "51" Or TextBoxY11.Text = "53" Or TextBoxY11.Text = "55" Or TextBoxY11.Text = "57" Or TextBoxY11.Text = "59" Or TextBoxY11.Text = "61" Or TextBoxY11.Text = "63" Or TextBoxY11.Text = "65" Or TextBoxY11.Text = "67" Or TextBoxY11.Text = "69" Or TextBoxY11.Text = "71" Or TextBoxY11.Text = "73" Or TextBoxY11.Text = "75" Or TextBoxY11.Text = "77" Or TextBoxY11.Text = "79" Or TextBoxY11.Text = "81" Or TextBoxY11.Text = "83" Or TextBoxY11.Text = "85" Or TextBoxY11.Text = "87" Or TextBoxY11.Text = "89" Or TextBoxY11.Text = "91" Or TextBoxY11.Text = "93" Or TextBoxY11.Text = "95" Or TextBoxY11.Text = "97" Or TextBoxY11.Text = "99" Then
                ' For example, "7" becomes 7.0 through CDbl, adding 1 gives 8, and Y11 then shows
                ' "8".
                Y11.Text = CDbl(TextBoxY11.Text) + 1
            Else
                ' Even numbers, empty text and non-numeric text are copied unchanged.
                Y11.Text = TextBoxY11.Text
            End If
        End If

    End Sub

#Region " Windows Form Designer generated code "



#End Region

End Class
