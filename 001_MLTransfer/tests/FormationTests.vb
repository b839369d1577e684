Imports System.Drawing

Public Class FormationTests
    Private Shared Function Rows(form As ML_Transfer.Form1) As String()
        Return form.ListViewPlayerFormation.Items.Cast(Of ListViewItem)().Select(Function(r) r.Text).ToArray()
    End Function

    Private Shared Sub SaveLineUp(form As ML_Transfer.Form1)
        Using answers As New DialogAnswers()
            form.ButtonSaveFormation.PerformClick()
            Assert.Equal({"Formation saved..."}, answers.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub EnteringTheTabTwiceChangesNeitherTheLineUpNorTheSave()
        Dim paths = WriteFiles()
        Dim team = Decrypted(paths(1))
        Using form = OpenedForm(paths)
            ClickTab(form)
            Dim first = Rows(form)
            ClickTab(form)
            Assert.Equal(first, Rows(form))
            Assert.Equal({"Karl Lang", "Lars Moe", "Max Nord", "Nils Ost", "....."}, first.Take(5))
            Assert.Equal(4, form.ListBoxOffsetsUebertrag.Items.Count)
            Assert.Equal(31, form.ComboBoxCaptain.Items.Count)
            SaveLineUp(form)
        End Using
        Dim saved = File.ReadAllBytes(paths(1) & ".bak")
        For Each pair In {Tuple.Create(0, 0), Tuple.Create(1, 1), Tuple.Create(2, 3), Tuple.Create(3, 4)}
            Assert.Equal(Slot(team, TeamSlot(pair.Item2)), Slot(saved, TeamSlot(pair.Item1)))
        Next
        Assert.Equal(New Byte(227) {}, Slot(saved, TeamSlot(4)))
    End Sub

    <Fact>
    Public Sub SelectingAnEmptyRowDoesNotThrow()
        Using form = OpenedForm(WriteFiles())
            ClickTab(form)
            form.ListViewPlayerFormation.Items(30).Selected = True
            form.ListViewPlayerFormation.Items(30).Selected = False
            form.ListViewPlayerFormation.Items(2).Selected = True
            Assert.Equal(2, form.ListBoxOffsetsUebertrag.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub MovingARowChangesTheSavedOrder()
        Dim paths = WriteFiles()
        Dim team = Decrypted(paths(1))
        Using form = OpenedForm(paths)
            ClickTab(form)
            form.ListViewPlayerFormation.Items(1).Selected = True
            form.ButtonHoch.PerformClick()
            Assert.Equal({"Lars Moe", "Karl Lang"}, Rows(form).Take(2))
            SaveLineUp(form)
        End Using
        Dim saved = File.ReadAllBytes(paths(1) & ".bak")
        Assert.Equal(Slot(team, TeamSlot(1)), Slot(saved, TeamSlot(0)))
        Assert.Equal(Slot(team, TeamSlot(0)), Slot(saved, TeamSlot(1)))
    End Sub

    <Fact>
    Public Sub AfterTheTabTransfersActOnThePlayerShown()
        Dim paths = WriteFiles()
        Dim edit = Decrypted(paths(0))
        Using form = OpenedForm(paths)
            ClickTab(form)
            ClickTab(form, 0)
            form.ListBoxPlayer.SelectedIndex = 2
            form.ListBoxMLPlayer.SelectedIndex = form.ListBoxMLPlayer.Items.IndexOf("Max Nord")
            form.ButtonOverride.PerformClick()
            Assert.Equal(Slot(edit, EditSlot(2)), Slot(File.ReadAllBytes(paths(1) & ".bak"), TeamSlot(3)))
        End Using
    End Sub

    <Fact>
    Public Sub SwitchingFromTactic4To1ShowsTactic1()
        Using form = OpenedForm(WriteFiles())
            ClickTab(form)
            form.RadioButtonEditTactics4.Checked = True
            Assert.Equal(CStr((Tactic1X(0) + 4) / 2), form.X2.Text)
            form.RadioButtonEditTactics1.Checked = True
            Assert.Equal({CStr(Tactic1X(0) / 2), CStr(Tactic1Y(0) / 2)}, {form.X2.Text, form.Y2.Text})
            Assert.Equal(New Point(12 * Tactic1X(0) / 2 - 18, 4 * Tactic1Y(0) / 2 - 22), form.Player2.Location)
        End Using
    End Sub

    <Fact>
    Public Sub AMarkerDraggedAndSavedStoresItsNewCoordinates()
        Dim paths = WriteFiles()
        Using form = OpenedForm(paths)
            ClickTab(form)
            form.CheckBoxDirectFormationEdit.Checked = True
            Assert.True(form.Panel9.Enabled)
            Dim start = form.PP2.Location
            Raise(form.Player2, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 4, 4, 0))
            Raise(form.Player2, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 4 + 24, 4 + 8, 0))
            Dim moved = form.PP2.Location
            Assert.Equal(New Point(start.X + 24, start.Y + 8), moved)
            Using New DialogAnswers()
                Raise(form.PictureBoxSaveTactic1, "OnClick", EventArgs.Empty)
            End Using
            Assert.False(form.Panel9.Enabled)
            Dim saved = File.ReadAllBytes(paths(1) & ".bak")
            Assert.Equal({CByte(2 * (Math.Ceiling(moved.X / 12) + 1)), CByte(2 * (Math.Ceiling(moved.Y / 4) + 5))}, saved.Skip(1104).Take(2))
            Assert.Equal(Tactic1X(1), saved(1106))
        End Using
    End Sub

    <Fact>
    Public Sub AChosenShapeIsShownAndSaved()
        Dim paths = WriteFiles()
        Using form = OpenedForm(paths)
            ClickTab(form)
            ' Tactic 4 keeps a shape of its own, which the pick for tactic 1 does not load.
            form.ComboBoxTactics4.SelectedIndex = 10
            ' Under Mono the pick arrives while the drop-down window holds the keyboard focus.
            form.ActiveControl = form.ComboBoxTactics1
            Using DropDown As New Form()
                DropDown.Show()
                DropDown.Focus()
                Assert.False(form.ComboBoxTactics1.Focused)
                form.ComboBoxTactics1.SelectedIndex = 6
            End Using
            Assert.True(form.CheckBoxTactic1.Checked)
            Assert.Equal({"12", "64"}, {form.TextBoxX2.Text, form.TextBoxY2.Text})
            Assert.Equal(New Point(12 * 6 - 18, 4 * 32 - 22), form.Player2.Location)
            Raise(form.PictureBoxSaveTactic1, "OnClick", EventArgs.Empty)
            Dim saved = File.ReadAllBytes(paths(1) & ".bak")
            Assert.Equal(New Byte() {12, 64, 12, 46}, saved.Skip(1104).Take(4))
            Assert.Equal(New Byte() {7, 1, 9, 8, 21, 19, 17, 30, 29, 38}, saved.Skip(1125).Take(10))
        End Using
    End Sub

    <Fact>
    Public Sub ATeamWithoutPlayersShowsAndSavesItsLineUp()
        Dim paths = WriteFiles()
        Using form = OpenedForm(paths)
            For Each name In {"Karl Lang", "Lars Moe", "Max Nord", "Nils Ost"}
                form.ListBoxMLPlayer.SelectedIndex = form.ListBoxMLPlayer.Items.IndexOf(name)
                form.ButtonRemove.PerformClick()
            Next
            ClickTab(form)
            Assert.Empty(form.ListBoxOffsetsUebertrag.Items)
            SaveLineUp(form)
        End Using
        Dim saved = File.ReadAllBytes(paths(1) & ".bak")
        Assert.Equal(New Byte(227) {}, Slot(saved, TeamSlot(0)))
        Assert.Equal(6, saved(1098))
    End Sub

    <Fact>
    Public Sub SaveLineUpCompactsSavesTheSetPiecesAndReloads()
        Dim paths = WriteFiles()
        Dim edit = Decrypted(paths(0))
        Using form = OpenedForm(paths)
            form.ListBoxMLPlayer.SelectedIndex = 1
            form.ButtonRemove.PerformClick()
            ClickTab(form)
            form.ComboBoxCaptain.SelectedIndex = 2
            SaveLineUp(form)
            Assert.Equal({"Karl Lang", "Max Nord", "Nils Ost", "....."}, form.ListBoxMLPlayer.Items.Cast(Of String)().Take(4))
            Assert.Equal(31, form.ListBoxMLPlayer.Items.Count)
            ' After the reload Add fills the first empty row, the slot after Nils Ost.
            ClickTab(form, 0)
            form.ListBoxPlayer.SelectedIndex = 2
            form.ButtonAddPLayer.PerformClick()
        End Using
        Dim saved = File.ReadAllBytes(paths(1) & ".bak")
        Assert.Equal(2, saved(1098))
        Assert.Equal("Max Nord", System.Text.Encoding.UTF8.GetString(saved, TeamSlot(1) + 50, 8))
        Assert.Equal(Slot(edit, EditSlot(2)), Slot(saved, TeamSlot(3)))
    End Sub
End Class
