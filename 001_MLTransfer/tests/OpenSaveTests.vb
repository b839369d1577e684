Public Class OpenSaveTests
    <Fact>
    Public Sub OpenListsTheEditFileAndTheTeam()
        Dim paths = WriteFiles()
        Dim watch = Stopwatch.StartNew()
        Using form = OpenedForm(paths)
            Assert.True(watch.Elapsed.TotalSeconds < 30, "Open took " & watch.Elapsed.ToString())
            Assert.Equal({"Player 0"}.Concat(EditPlayers).Append("Player 5"), form.ListBoxPlayer.Items.Cast(Of String)().Take(6))
            Assert.Equal(9256, form.ListBoxPlayer.Items.Count)
            Assert.Equal("Player 9255", form.ListBoxPlayer2.Items(9255))
            Assert.Equal({0, 1, 2, 3, 4, 5}, form.ListBoxPlayerID.Items.Cast(Of Object)().Take(6).Select(Function(i) CInt(i)))
            Assert.Equal({"AUSTRIA", "BELGIUM", ""}, form.ComboBoxTransferTeams1.Items.Cast(Of String)().Take(3).ToArray())
            Assert.Equal(1036 + 228, CInt(form.ListBoxOffset.Items(1)))
            Assert.True(File.Exists(paths(0) & ".bak"))

            Assert.Equal(31, form.ListBoxMLPlayer.Items.Count)
            Assert.Equal({"Karl Lang", "Lars Moe", ".....", "Max Nord", "Nils Ost", "....."}, form.ListBoxMLPlayer.Items.Cast(Of String)().Take(6).ToArray())
            Assert.Equal("MY CLUB", form.ListBoxMLTeam.Items(0).ToString().TrimEnd(ChrW(0)))
            Assert.Equal(CStr(Tactic1Y(5) + 256 * Tactic1X(6)), form.TextBoxFormationTactics1.Text)
            Assert.Equal({"0", "1", "2", "3", "4", "5", "6"}, {form.TextBoxShortFK, form.TextBoxLongFK, form.TextBoxFK2, form.TextBoxCornerL, form.TextBoxCornerR, form.TextBoxPenaltie, form.TextBoxCaptain}.Select(Function(t) t.Text).ToArray())
            Assert.True(form.SaveToolStripMenuItem.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub CancelledOpensLeaveOpenEnabledAndTheNextOpenListsEachEntryOnce()
        Dim paths = WriteFiles()
        Using form = ShownForm()
            For Each answers In {New String() {}, New String() {paths(0)}, paths}
                Assert.True(form.Visible And form.OpenToolStripMenuItem.Enabled And Not form.SaveToolStripMenuItem.Enabled)
                Using New DialogAnswers(answers)
                    form.OpenToolStripMenuItem.PerformClick()
                End Using
            Next
            Assert.Equal({9256, 9256, 332, 31}, {form.ListBoxPlayer.Items.Count, form.ListBoxPlayer2.Items.Count, form.ComboBoxTransferTeams1.Items.Count, form.ListBoxMLPlayer.Items.Count})
        End Using
    End Sub

    <Fact>
    Public Sub SaveEncryptsTheTeamBackupAndDeletesTheBackups()
        Dim paths = WriteFiles()
        Using form = OpenedForm(paths)
            Dim bak = File.ReadAllBytes(paths(1) & ".bak")
            bak(808) = AscW("N")
            File.WriteAllBytes(paths(1) & ".bak", bak)
            Using answers As New DialogAnswers()
                form.SaveToolStripMenuItem.PerformClick()
                Assert.Equal({"Transfers saved..."}, answers.Messages)
            End Using
            Assert.Equal(bak, Decrypted(paths(1)))
            Assert.False(File.Exists(paths(0) & ".bak"))
            Assert.False(File.Exists(paths(1) & ".bak"))
        End Using
    End Sub
End Class
