' Four radio button handlers switch the tactics editor between slots 1 to 4, and all of them
' follow the same steps. Each one shows its slot's save picture box only while its button is
' checked. It enables only its own tactics combo box and disables the other three, then blanks the
' X and Y text boxes numbered 2 to 11. Finally it clicks ButtonFormationAuslesen and then
' ButtonLoadFormation, in that order. CheckedChanged is raised for the button being unchecked as
' well as the one being checked, so one switch of slot runs two of these handlers.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub RadioButtonEditTactics1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonEditTactics1.CheckedChanged

        ' Visible is tied to Checked rather than simply set to True, so this slot's save icon is
        ' hidden again when the handler runs for the button being unchecked.
        If RadioButtonEditTactics1.Checked Then
            PictureBoxSaveTactic1.Visible = True
        Else
            PictureBoxSaveTactic1.Visible = False
        End If

        ' Exactly one of the four combo boxes is left enabled. Keep this line and the next three
        ' in step with the other handlers if a slot is added.
        ComboBoxTactics1.Enabled = True
        ComboBoxTactics2.Enabled = False
        ComboBoxTactics3.Enabled = False
        ComboBoxTactics4.Enabled = False

        ' Ten X/Y pairs, numbered 2 to 11, are blanked, and the pair numbered 1 is never touched
        ' here. Blanking comes before the two clicks below, so whatever their handlers write lands
        ' in empty boxes.
        TextBoxX2.Text = ""
        TextBoxX3.Text = ""
        TextBoxX4.Text = ""
        TextBoxX5.Text = ""
        TextBoxX6.Text = ""
        TextBoxX7.Text = ""
        TextBoxX8.Text = ""
        TextBoxX9.Text = ""
        TextBoxX10.Text = ""
        TextBoxX11.Text = ""

        TextBoxY2.Text = ""
        TextBoxY3.Text = ""
        TextBoxY4.Text = ""
        TextBoxY5.Text = ""
        TextBoxY6.Text = ""
        TextBoxY7.Text = ""
        TextBoxY8.Text = ""
        TextBoxY9.Text = ""
        TextBoxY10.Text = ""
        TextBoxY11.Text = ""

        ' PerformClick runs the button's Click handlers synchronously, so
        ' ButtonFormationAuslesen's handlers have finished before ButtonLoadFormation is clicked.
        ' It does nothing if the button cannot be selected, for example while it is disabled or
        ' hidden.
        ButtonFormationAuslesen.PerformClick()

        ButtonLoadFormation.PerformClick()

    End Sub

    Private Sub RadioButtonEditTactics2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonEditTactics2.CheckedChanged

        ' Same pattern as slot 1; only the save picture box and the enabled combo box differ.
        If RadioButtonEditTactics2.Checked Then
            PictureBoxSaveTactic2.Visible = True
        Else
            PictureBoxSaveTactic2.Visible = False
        End If

        ComboBoxTactics2.Enabled = True
        ComboBoxTactics1.Enabled = False
        ComboBoxTactics3.Enabled = False
        ComboBoxTactics4.Enabled = False


        TextBoxX2.Text = ""
        TextBoxX3.Text = ""
        TextBoxX4.Text = ""
        TextBoxX5.Text = ""
        TextBoxX6.Text = ""
        TextBoxX7.Text = ""
        TextBoxX8.Text = ""
        TextBoxX9.Text = ""
        TextBoxX10.Text = ""
        TextBoxX11.Text = ""

        TextBoxY2.Text = ""
        TextBoxY3.Text = ""
        TextBoxY4.Text = ""
        TextBoxY5.Text = ""
        TextBoxY6.Text = ""
        TextBoxY7.Text = ""
        TextBoxY8.Text = ""
        TextBoxY9.Text = ""
        TextBoxY10.Text = ""
        TextBoxY11.Text = ""

        ButtonFormationAuslesen.PerformClick()

        ButtonLoadFormation.PerformClick()

    End Sub

    Private Sub RadioButtonEditTactics3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonEditTactics3.CheckedChanged

        If RadioButtonEditTactics3.Checked Then
            PictureBoxSaveTactic3.Visible = True
        Else
            PictureBoxSaveTactic3.Visible = False
        End If

        ' Slot 3 keeps its own combo box enabled, and slots 1, 2 and 4 are disabled.
        ComboBoxTactics3.Enabled = True
        ComboBoxTactics2.Enabled = False
        ComboBoxTactics1.Enabled = False
        ComboBoxTactics4.Enabled = False

        TextBoxX2.Text = ""
        TextBoxX3.Text = ""
        TextBoxX4.Text = ""
        TextBoxX5.Text = ""
        TextBoxX6.Text = ""
        TextBoxX7.Text = ""
        TextBoxX8.Text = ""
        TextBoxX9.Text = ""
        TextBoxX10.Text = ""
        TextBoxX11.Text = ""

        TextBoxY2.Text = ""
        TextBoxY3.Text = ""
        TextBoxY4.Text = ""
        TextBoxY5.Text = ""
        TextBoxY6.Text = ""
        TextBoxY7.Text = ""
        TextBoxY8.Text = ""
        TextBoxY9.Text = ""
        TextBoxY10.Text = ""
        TextBoxY11.Text = ""

        ButtonFormationAuslesen.PerformClick()

        ButtonLoadFormation.PerformClick()

    End Sub

    ''' <summary>
    ''' Only slot 4 sets CheckBoxLoadFormation, and it does so even when this button is being
    ''' unchecked. It stays True while both clicks below run, so their handlers see it checked,
    ''' and after them, so the slot switched to next is loaded the same way.
    ''' </summary>
    Private Sub RadioButtonEditTactics4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonEditTactics4.CheckedChanged

        CheckBoxLoadFormation.Checked = True

        ' CheckBoxLoadFormation was set just before this test, so it is already True whichever way
        ' this button changed.
        If RadioButtonEditTactics4.Checked Then
            PictureBoxSaveTactic4.Visible = True
        Else
            PictureBoxSaveTactic4.Visible = False
        End If

        ComboBoxTactics4.Enabled = True
        ComboBoxTactics2.Enabled = False
        ComboBoxTactics3.Enabled = False
        ComboBoxTactics1.Enabled = False

        TextBoxX2.Text = ""
        TextBoxX3.Text = ""
        TextBoxX4.Text = ""
        TextBoxX5.Text = ""
        TextBoxX6.Text = ""
        TextBoxX7.Text = ""
        TextBoxX8.Text = ""
        TextBoxX9.Text = ""
        TextBoxX10.Text = ""
        TextBoxX11.Text = ""

        TextBoxY2.Text = ""
        TextBoxY3.Text = ""
        TextBoxY4.Text = ""
        TextBoxY5.Text = ""
        TextBoxY6.Text = ""
        TextBoxY7.Text = ""
        TextBoxY8.Text = ""
        TextBoxY9.Text = ""
        TextBoxY10.Text = ""
        TextBoxY11.Text = ""

        ButtonFormationAuslesen.PerformClick()

        ' CheckBoxLoadFormation is still True after this click, because nothing in this file sets
        ' it back to False.
        ButtonLoadFormation.PerformClick()

    End Sub

End Class
