Imports System.IO
Imports System.Math
Imports System.Object

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub ListBoxTeamID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxTeamID.SelectedIndexChanged

        textBoxTeamID.Text = ListBoxTeamID.Text
    End Sub

    Private Sub ListBoxTeamIndex_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxTeamIndex.SelectedIndexChanged
        TextBoxTeamIndex.Text = ListBoxTeamIndex.SelectedIndex

    End Sub

    Private Sub ListBoxPlayerIDTransfer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxPlayerIDTransfer.SelectedIndexChanged
        ListBoxPlayerID.Text = ListBoxPlayerIDTransfer.Text
    End Sub

    Private Sub ListBoxPlayerID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxPlayerID.SelectedIndexChanged
        ListBoxPlayer2.SelectedIndex = ListBoxPlayerID.SelectedIndex
        ListBoxOffset.SelectedIndex = ListBoxPlayerID.SelectedIndex
    End Sub

    Private Sub ListBoxAnzahlTeams_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxAnzahlTeams.SelectedIndexChanged
        ListBoxSteps.SelectedIndex = ComboBoxTeams.SelectedIndex
        ListBoxAnzahlPlayer.SelectedIndex = ComboBoxTeams.SelectedIndex
    End Sub

    Private Sub ListBoxAnzahlTeams1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxAnzahlTeams1.SelectedIndexChanged
        ListBoxSteps1.SelectedIndex = ComboBoxTransferTeams1.SelectedIndex
        ListBoxAnzahlPlayer1.SelectedIndex = ComboBoxTransferTeams1.SelectedIndex
    End Sub



    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxMLTeam.SelectedIndexChanged
        ComboBoxeigenesTeam.Text = ListBoxMLTeam.Text
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Dim BakWriter As New BinaryWriter(File.Open(TextBoxPfadML.Text & ".bak", FileMode.Open))
        BakWriter.Close()

        Dim TeamBytes As Byte() = File.ReadAllBytes(TextBoxPfadML.Text & ".bak")
        _encrypt(TeamBytes, TeamBytes.Length)
        File.WriteAllBytes(TextBoxPfadML.Text, TeamBytes)
        My.Computer.FileSystem.DeleteFile(TextBoxPfadML.Text & ".bak")
        My.Computer.FileSystem.DeleteFile(TextBoxPfad.Text & ".bak")

        'Tactics deleten

        Dim TacticExists As Boolean
        TacticExists = My.Computer.FileSystem.FileExists(Application.StartupPath & "\data\tactic1.txt")
        If TacticExists = True Then

            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\data\tactic1.txt")

        End If

        TacticExists = My.Computer.FileSystem.FileExists(Application.StartupPath & "\data\tactic2.txt")
        If TacticExists = True Then

            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\data\tactic2.txt")

        End If

        TacticExists = My.Computer.FileSystem.FileExists(Application.StartupPath & "\data\tactic3.txt")
        If TacticExists = True Then

            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\data\tactic3.txt")

        End If

        TacticExists = My.Computer.FileSystem.FileExists(Application.StartupPath & "\data\tactic4.txt")
        If TacticExists = True Then

            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\data\tactic4.txt")

        End If


        MessageBox.Show("Transfers saved...", "Done...", MessageBoxButtons.OK)

    End Sub

    Private Sub ListBoxMLPlayer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxMLPlayer.SelectedIndexChanged
        ListBoxOffsetTransfer.SelectedIndex = ListBoxMLPlayer.SelectedIndex

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBoxSuche.BackColor = Color.Yellow
        GroupBoxOptionen.Enabled = False
        ComboBoxTransferTeams1.Enabled = False
        ListBoxPlayer.Enabled = False
        ListBoxMLPlayer.Enabled = False
        SaveToolStripMenuItem.Enabled = False
        ButtonRemove.Enabled = False
        ButtonOverride.Enabled = False
        ButtonAddPLayer.Enabled = False

        RadioButtonnachTeams.Enabled = False
        RadioButtonPlayerSuche.Enabled = False
        RadioButtonSearchID.Enabled = False

        TextBoxSuche.Enabled = False
        GroupBoxFormationsSettings.Enabled = False
        TabControl1.Enabled = False
        Player1.ImageLocation = Application.StartupPath & "\data\pic\point.png"
        Player2.ImageLocation = Application.StartupPath & "\data\pic\point.png"
        Player3.ImageLocation = Application.StartupPath & "\data\pic\point.png"
        Player4.ImageLocation = Application.StartupPath & "\data\pic\point.png"
        Player5.ImageLocation = Application.StartupPath & "\data\pic\point.png"
        Player6.ImageLocation = Application.StartupPath & "\data\pic\point.png"
        Player7.ImageLocation = Application.StartupPath & "\data\pic\point.png"
        Player8.ImageLocation = Application.StartupPath & "\data\pic\point.png"
        Player9.ImageLocation = Application.StartupPath & "\data\pic\point.png"
        Player10.ImageLocation = Application.StartupPath & "\data\pic\point.png"
        Player11.ImageLocation = Application.StartupPath & "\data\pic\point.png"
    End Sub

    Public Sub TabControl1_click(sender As Object, e As EventArgs) Handles TabControl1.Click
        Dim i As Integer

        ListBoxOffsetsUebertrag.Items.Clear()
        For i = 0 To ListBoxMLPlayer.Items.Count - 1
            ListBoxMLPlayer.SetSelected(i, True)
            If ListBoxMLPlayer.Text <> "....." Then
                ListBoxOffsetsUebertrag.Items.Add(ListBoxOffsetTransfer.Text)
            End If
        Next

        ' A team whose slots are all empty has no offsets to select.
        If ListBoxOffsetsUebertrag.Items.Count > 0 Then ListBoxOffsetsUebertrag.SelectedIndex = 0

        ListBoxPlayerFormation.Items.Clear()
        Dim v As Integer


        For v = 0 To ListBoxMLPlayer.Items.Count - 1
            ListBoxMLPlayer.SetSelected(v, True)
            ListBoxPlayerFormation.Items.Add(ListBoxMLPlayer.Text)
        Next


        Dim x As Integer

        For x = ListBoxPlayerFormation.Items.Count - 1 To 0 Step -1
            ListBoxPlayerFormation.SetSelected(x, True)
            If ListBoxPlayerFormation.Text = "....." Then
                ListBoxPlayerFormation.Items.RemoveAt(ListBoxPlayerFormation.SelectedIndex)
                ListBoxPlayerFormation.Items.Add(".....")
            End If
        Next

        ListBoxMLPlayer.Items.Clear()
        Dim t22 As Integer

        For t22 = 0 To ListBoxPlayerFormation.Items.Count - 1
            ListBoxPlayerFormation.SetSelected(t22, True)
            ListBoxMLPlayer.Items.Add(ListBoxPlayerFormation.Text)
        Next

        Dim z As Integer

        For z = ListBoxMLPlayer.Items.Count - 1 To 0 Step -1
            ListBoxMLPlayer.SetSelected(z, True)
            If ListBoxMLPlayer.Text = "....." Then
                ListBoxMLPlayer.Items.RemoveAt(ListBoxMLPlayer.SelectedIndex)
                ListBoxMLPlayer.Items.Add(".....")
            End If
        Next

        ' ListBoxOffsetTransfer follows the new order of ListBoxMLPlayer: the filled slots first, in
        ' the order of ListBoxOffsetsUebertrag, then the empty ones.
        For Each Offset In ListBoxOffsetsUebertrag.Items
            ListBoxOffsetTransfer.Items.Remove(Offset)
            ListBoxOffsetTransfer.Items.Insert(ListBoxOffsetsUebertrag.Items.IndexOf(Offset), Offset)
        Next

        ListBoxMLPlayer.SelectedIndex = 0


        ListBoxRegPOSFormation.Items.Clear()
        Dim z1 As Integer

        For z1 = 0 To ListBoxPlayerFormation.Items.Count - 1
            ListBoxPlayerFormation.SetSelected(z1, True)
            ListBoxPlayer2.Text = ListBoxPlayerFormation.Text
            If ListBoxPlayerFormation.Text = "....." Then
                ListBoxRegPOSFormation.Items.Add(".....")
            Else
                ListBoxRegPOSFormation.Items.Add(ListBoxRegPOS.Text)

            End If
        Next

        ListBoxPlayerFormation.SelectedIndex = 0
        ListBoxRegPOSFormation.SelectedIndex = 0

        ListViewPlayerFormation.Items.Clear()
        For Each SetPiece In {ComboBoxShortFK, ComboBoxLongFK, ComboBoxFK2, ComboBoxCornerL, ComboBoxCornerR, ComboBoxPenaltie, ComboBoxCaptain}
            SetPiece.Items.Clear()
        Next
        Dim a As Integer

        For a = 0 To ListBoxMLPlayer.Items.Count - 1

            ListBoxMLPlayer.SetSelected(a, True)

            With ListViewPlayerFormation.Items
                ListBoxRegPOSFormation.SelectedIndex = ListBoxMLPlayer.SelectedIndex
                Dim listItem As ListViewItem = .Add(ListBoxMLPlayer.Text)
                listItem.SubItems.Add(ListBoxRegPOSFormation.Text)
                ComboBoxShortFK.Items.Add(ListBoxMLPlayer.Text)
                ComboBoxLongFK.Items.Add(ListBoxMLPlayer.Text)
                ComboBoxFK2.Items.Add(ListBoxMLPlayer.Text)
                ComboBoxCornerL.Items.Add(ListBoxMLPlayer.Text)
                ComboBoxCornerR.Items.Add(ListBoxMLPlayer.Text)
                ComboBoxPenaltie.Items.Add(ListBoxMLPlayer.Text)
                ComboBoxCaptain.Items.Add(ListBoxMLPlayer.Text)
            End With

        Next

        Dim selectedRowIndex As Integer = -1
        If ListViewPlayerFormation.SelectedIndices.Count > 0 Then
            selectedRowIndex = ListViewPlayerFormation.SelectedIndices(0)
        End If

        ComboBoxTactics1.Text = "4 - 4 - 2"
        ComboBoxTactics2.Text = "4 - 4 - 2"
        ComboBoxTactics3.Text = "4 - 4 - 2"
        ComboBoxTactics4.Text = "4 - 4 - 2"

        If TextBoxShortFK.Text = "0" Then
            ComboBoxShortFK.SelectedIndex = 0
        End If

        If TextBoxShortFK.Text = "1" Then
            ComboBoxShortFK.SelectedIndex = 1
        End If

        If TextBoxShortFK.Text = "2" Then
            ComboBoxShortFK.SelectedIndex = 2
        End If

        If TextBoxShortFK.Text = "3" Then
            ComboBoxShortFK.SelectedIndex = 3
        End If

        If TextBoxShortFK.Text = "4" Then
            ComboBoxShortFK.SelectedIndex = 4
        End If

        If TextBoxShortFK.Text = "5" Then
            ComboBoxShortFK.SelectedIndex = 5
        End If

        If TextBoxShortFK.Text = "6" Then
            ComboBoxShortFK.SelectedIndex = 6
        End If

        If TextBoxShortFK.Text = "7" Then
            ComboBoxShortFK.SelectedIndex = 7
        End If

        If TextBoxShortFK.Text = "8" Then
            ComboBoxShortFK.SelectedIndex = 8
        End If

        If TextBoxShortFK.Text = "9" Then
            ComboBoxShortFK.SelectedIndex = 9
        End If

        If TextBoxShortFK.Text = "10" Then
            ComboBoxShortFK.SelectedIndex = 10
        End If

        If TextBoxShortFK.Text = "11" Then
            ComboBoxShortFK.SelectedIndex = 11
        End If

        If TextBoxLongFK.Text = "0" Then
            ComboBoxLongFK.SelectedIndex = 0
        End If

        If TextBoxLongFK.Text = "1" Then
            ComboBoxLongFK.SelectedIndex = 1
        End If

        If TextBoxLongFK.Text = "2" Then
            ComboBoxLongFK.SelectedIndex = 2
        End If

        If TextBoxLongFK.Text = "3" Then
            ComboBoxLongFK.SelectedIndex = 3
        End If

        If TextBoxLongFK.Text = "4" Then
            ComboBoxLongFK.SelectedIndex = 4
        End If

        If TextBoxLongFK.Text = "5" Then
            ComboBoxLongFK.SelectedIndex = 5
        End If

        If TextBoxLongFK.Text = "6" Then
            ComboBoxLongFK.SelectedIndex = 6
        End If

        If TextBoxLongFK.Text = "7" Then
            ComboBoxLongFK.SelectedIndex = 7
        End If

        If TextBoxLongFK.Text = "8" Then
            ComboBoxLongFK.SelectedIndex = 8
        End If

        If TextBoxLongFK.Text = "9" Then
            ComboBoxLongFK.SelectedIndex = 9
        End If

        If TextBoxLongFK.Text = "10" Then
            ComboBoxLongFK.SelectedIndex = 10
        End If

        If TextBoxLongFK.Text = "11" Then
            ComboBoxLongFK.SelectedIndex = 11
        End If

        If TextBoxFK2.Text = "0" Then
            ComboBoxFK2.SelectedIndex = 0
        End If

        If TextBoxFK2.Text = "1" Then
            ComboBoxFK2.SelectedIndex = 1
        End If

        If TextBoxFK2.Text = "2" Then
            ComboBoxFK2.SelectedIndex = 2
        End If

        If TextBoxFK2.Text = "3" Then
            ComboBoxFK2.SelectedIndex = 3
        End If

        If TextBoxFK2.Text = "4" Then
            ComboBoxFK2.SelectedIndex = 4
        End If

        If TextBoxFK2.Text = "5" Then
            ComboBoxFK2.SelectedIndex = 5
        End If

        If TextBoxFK2.Text = "6" Then
            ComboBoxFK2.SelectedIndex = 6
        End If

        If TextBoxFK2.Text = "7" Then
            ComboBoxFK2.SelectedIndex = 7
        End If

        If TextBoxFK2.Text = "8" Then
            ComboBoxFK2.SelectedIndex = 8
        End If

        If TextBoxFK2.Text = "9" Then
            ComboBoxFK2.SelectedIndex = 9
        End If

        If TextBoxFK2.Text = "10" Then
            ComboBoxFK2.SelectedIndex = 10
        End If

        If TextBoxFK2.Text = "11" Then
            ComboBoxFK2.SelectedIndex = 11
        End If

        If TextBoxCornerL.Text = "0" Then
            ComboBoxCornerL.SelectedIndex = 0
        End If

        If TextBoxCornerL.Text = "1" Then
            ComboBoxCornerL.SelectedIndex = 1
        End If

        If TextBoxCornerL.Text = "2" Then
            ComboBoxCornerL.SelectedIndex = 2
        End If

        If TextBoxCornerL.Text = "3" Then
            ComboBoxCornerL.SelectedIndex = 3
        End If

        If TextBoxCornerL.Text = "4" Then
            ComboBoxCornerL.SelectedIndex = 4
        End If

        If TextBoxCornerL.Text = "5" Then
            ComboBoxCornerL.SelectedIndex = 5
        End If

        If TextBoxCornerL.Text = "6" Then
            ComboBoxCornerL.SelectedIndex = 6
        End If

        If TextBoxCornerL.Text = "7" Then
            ComboBoxCornerL.SelectedIndex = 7
        End If

        If TextBoxCornerL.Text = "8" Then
            ComboBoxCornerL.SelectedIndex = 8
        End If

        If TextBoxCornerL.Text = "9" Then
            ComboBoxCornerL.SelectedIndex = 9
        End If

        If TextBoxCornerL.Text = "10" Then
            ComboBoxCornerL.SelectedIndex = 10
        End If

        If TextBoxCornerL.Text = "11" Then
            ComboBoxCornerL.SelectedIndex = 11
        End If

        If TextBoxCornerR.Text = "0" Then
            ComboBoxCornerR.SelectedIndex = 0
        End If

        If TextBoxCornerR.Text = "1" Then
            ComboBoxCornerR.SelectedIndex = 1
        End If

        If TextBoxCornerR.Text = "2" Then
            ComboBoxCornerR.SelectedIndex = 2
        End If

        If TextBoxCornerR.Text = "3" Then
            ComboBoxCornerR.SelectedIndex = 3
        End If

        If TextBoxCornerR.Text = "4" Then
            ComboBoxCornerR.SelectedIndex = 4
        End If

        If TextBoxCornerR.Text = "5" Then
            ComboBoxCornerR.SelectedIndex = 5
        End If

        If TextBoxCornerR.Text = "6" Then
            ComboBoxCornerR.SelectedIndex = 6
        End If

        If TextBoxCornerR.Text = "7" Then
            ComboBoxCornerR.SelectedIndex = 7
        End If

        If TextBoxCornerR.Text = "8" Then
            ComboBoxCornerR.SelectedIndex = 8
        End If

        If TextBoxCornerR.Text = "9" Then
            ComboBoxCornerR.SelectedIndex = 9
        End If

        If TextBoxCornerR.Text = "10" Then
            ComboBoxCornerR.SelectedIndex = 10
        End If

        If TextBoxCornerR.Text = "11" Then
            ComboBoxCornerR.SelectedIndex = 11
        End If

        If TextBoxPenaltie.Text = "0" Then
            ComboBoxPenaltie.SelectedIndex = 0
        End If

        If TextBoxPenaltie.Text = "1" Then
            ComboBoxPenaltie.SelectedIndex = 1
        End If

        If TextBoxPenaltie.Text = "2" Then
            ComboBoxPenaltie.SelectedIndex = 2
        End If

        If TextBoxPenaltie.Text = "3" Then
            ComboBoxPenaltie.SelectedIndex = 3
        End If

        If TextBoxPenaltie.Text = "4" Then
            ComboBoxPenaltie.SelectedIndex = 4
        End If

        If TextBoxPenaltie.Text = "5" Then
            ComboBoxPenaltie.SelectedIndex = 5
        End If

        If TextBoxPenaltie.Text = "6" Then
            ComboBoxPenaltie.SelectedIndex = 6
        End If

        If TextBoxPenaltie.Text = "7" Then
            ComboBoxPenaltie.SelectedIndex = 7
        End If

        If TextBoxPenaltie.Text = "8" Then
            ComboBoxPenaltie.SelectedIndex = 8
        End If

        If TextBoxPenaltie.Text = "9" Then
            ComboBoxPenaltie.SelectedIndex = 9
        End If

        If TextBoxPenaltie.Text = "10" Then
            ComboBoxPenaltie.SelectedIndex = 10
        End If

        If TextBoxPenaltie.Text = "11" Then
            ComboBoxPenaltie.SelectedIndex = 11
        End If

        If TextBoxCaptain.Text = "0" Then
            ComboBoxCaptain.SelectedIndex = 0
        End If

        If TextBoxCaptain.Text = "1" Then
            ComboBoxCaptain.SelectedIndex = 1
        End If

        If TextBoxCaptain.Text = "2" Then
            ComboBoxCaptain.SelectedIndex = 2
        End If

        If TextBoxCaptain.Text = "3" Then
            ComboBoxCaptain.SelectedIndex = 3
        End If

        If TextBoxCaptain.Text = "4" Then
            ComboBoxCaptain.SelectedIndex = 4
        End If

        If TextBoxCaptain.Text = "5" Then
            ComboBoxCaptain.SelectedIndex = 5
        End If

        If TextBoxCaptain.Text = "6" Then
            ComboBoxCaptain.SelectedIndex = 6
        End If

        If TextBoxCaptain.Text = "7" Then
            ComboBoxCaptain.SelectedIndex = 7
        End If

        If TextBoxCaptain.Text = "8" Then
            ComboBoxCaptain.SelectedIndex = 8
        End If

        If TextBoxCaptain.Text = "9" Then
            ComboBoxCaptain.SelectedIndex = 9
        End If

        If TextBoxCaptain.Text = "10" Then
            ComboBoxCaptain.SelectedIndex = 10
        End If

        If TextBoxCaptain.Text = "11" Then
            ComboBoxCaptain.SelectedIndex = 11
        End If

        If ListBoxOffsetsUebertrag.Items.Count > 0 Then ListBoxOffsetsUebertrag.SelectedIndex = 0

        RadioButtonEditTactics1.Checked = True
        CheckBoxTactic1.Checked = False

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.transfertool.example")
    End Sub


    Private Sub ButtonRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRemove.Click
        kompletniOF1 = File.ReadAllBytes(Application.StartupPath & "\data\dummy.bin")
        ' Binary File Schreiber wird definiert

        Dim bw13 As New BinaryWriter(File.Open(TextBoxPfadML.Text & ".bak", FileMode.Open))

        bw13.BaseStream.Position = (ListBoxOffsetTransfer.Text)
        bw13.Write(kompletniOF1)

        bw13.Close()

        Dim index As Integer
        Dim ich As Integer

        index = ListBoxMLPlayer.SelectedIndex

        ich = index

        ' The slot stays in the team as an empty one, so the list keeps one entry per slot.
        ListBoxMLPlayer.Items(ich) = "....."

        ListBoxMLPlayer.SelectedIndex = 0
    End Sub

    Private Sub ButtonOverride_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOverride.Click
        ' Der links gewählte Spieler ersetzt den rechts gewählten Spieler
        PlayerOverrideDummy = File.ReadAllBytes(TextBoxPfad.Text & ".bak")
        PlayerOverride = New Byte(227) {}
        Buffer.BlockCopy(PlayerOverrideDummy, ListBoxOffset.Text, PlayerOverride, 0, 228)

        Dim bw14 As New BinaryWriter(File.Open(TextBoxPfadML.Text & ".bak", FileMode.Open))
        bw14.BaseStream.Position = (ListBoxOffsetTransfer.Text)
        bw14.Write(PlayerOverride)
        bw14.Close()

        Dim index As Integer = ListBoxMLPlayer.SelectedIndex
        ListBoxMLPlayer.Items(index) = ListBoxPlayer2.Text
        ListBoxMLPlayer.SelectedIndex = index
    End Sub

    Private Sub ButtonAddPLayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddPLayer.Click
        ' Der links gewählte Spieler kommt in den ersten freien Platz
        Dim index As Integer = ListBoxMLPlayer.Items.IndexOf(".....")
        If index < 0 Then Exit Sub
        ListBoxMLPlayer.SelectedIndex = index
        ButtonOverride_Click(sender, e)
    End Sub

    Private Sub ReadmeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadmeToolStripMenuItem.Click
        MessageBox.Show(File.ReadAllText(Application.StartupPath & "\data\readme.txt"), "Readme", MessageBoxButtons.OK)
    End Sub

End Class
