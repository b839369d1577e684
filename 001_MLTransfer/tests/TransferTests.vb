Public Class TransferTests
    <Fact>
    Public Sub NameSearchNarrowsTheList()
        Using form = OpenedForm(WriteFiles())
            form.TextBoxSuche.Text = "castro"
            Assert.Equal({"Bruno Castro"}, form.ListBoxPlayer.Items.Cast(Of String)())
            form.TextBoxSuche.Text = "nobody has this name"
            Assert.Empty(form.ListBoxPlayer.Items)
        End Using
    End Sub

    <Fact>
    Public Sub IdSearchSelectsThatPlayer()
        Using form = OpenedForm(WriteFiles())
            form.RadioButtonnachTeams.Checked = True
            form.RadioButtonSearchID.Checked = True
            Assert.True(form.TextBoxSuche.Enabled And form.ListBoxPlayer.Visible)
            form.TextBoxSuche.Text = "3"
            Assert.Equal({"Carl Dahl"}, form.ListBoxPlayer.Items.Cast(Of String)())
            Assert.Equal(CStr(EditSlot(3)), form.ListBoxOffset.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PickingAPlayerSelectsHisOwnRecordPastAnUnnamedOneAndToTheLast()
        Using form = OpenedForm(WriteFiles())
            For Each record In {101, 9255}
                form.ListBoxPlayer.SelectedIndex = record
                Assert.Equal("Player " & record, form.ListBoxPlayer2.Text)
                Assert.Equal(CStr(EditSlot(record)), form.ListBoxOffset.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TeamModeAddsTheRosterPlayerClickedAfterANameSearch()
        Dim paths = WriteFiles()
        Dim edit = Decrypted(paths(0))
        Using form = OpenedForm(paths)
            form.TextBoxSuche.Text = "castro"
            form.RadioButtonnachTeams.Checked = True
            Assert.True(form.ListBoxteamTransfer1.Visible And form.ComboBoxTransferTeams1.Enabled)
            form.ComboBoxTransferTeams1.SelectedIndex = 1
            form.ComboBoxTransferTeams1.SelectedIndex = 0
            Assert.Equal(EditPlayers.Skip(1), form.ListBoxteamTransfer1.Items.Cast(Of String)())
            form.ListBoxteamTransfer1.SelectedIndex = 1
            form.ButtonAddPLayer.PerformClick()
            Assert.Equal(Slot(edit, EditSlot(3)), Slot(File.ReadAllBytes(paths(1) & ".bak"), TeamSlot(2)))
            form.RadioButtonPlayerSuche.Checked = True
            Assert.True(form.ListBoxPlayer.Visible And form.TextBoxSuche.Enabled And Not form.ListBoxteamTransfer1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub RemoveWritesTheEmptySlot()
        Dim paths = WriteFiles()
        Using form = OpenedForm(paths)
            form.ListBoxMLPlayer.SelectedIndex = 1
            form.ButtonRemove.PerformClick()
            Assert.Equal(New Byte(227) {}, Slot(File.ReadAllBytes(paths(1) & ".bak"), TeamSlot(1)))
            Assert.DoesNotContain("Lars Moe", form.ListBoxMLPlayer.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub OverrideAndAddWriteTheChosenPlayersAndSaveKeepsThem()
        Dim paths = WriteFiles()
        Dim edit = Decrypted(paths(0))
        Using form = OpenedForm(paths)
            form.ListBoxPlayer.SelectedIndex = 2
            form.ListBoxMLPlayer.SelectedIndex = 0
            form.ButtonOverride.PerformClick()
            form.ListBoxPlayer.SelectedIndex = 3
            form.ButtonAddPLayer.PerformClick()
            Assert.Equal({"Bruno Castro", "Lars Moe", "Carl Dahl", "Max Nord"}, form.ListBoxMLPlayer.Items.Cast(Of String)().Take(4))
            Using New DialogAnswers()
                form.SaveToolStripMenuItem.PerformClick()
            End Using
        End Using
        Dim team = Decrypted(paths(1))
        Assert.Equal(Slot(edit, EditSlot(2)), Slot(team, TeamSlot(0)))
        Assert.Equal(Slot(edit, EditSlot(3)), Slot(team, TeamSlot(2)))
    End Sub

    <Fact>
    Public Sub ReadmeShowsItsText()
        Using form = ShownForm(), answers As New DialogAnswers()
            form.ReadmeToolStripMenuItem.PerformClick()
            Assert.Contains("Add Player", answers.Messages.Single())
        End Using
    End Sub
End Class
