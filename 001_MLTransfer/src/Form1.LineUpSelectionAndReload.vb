' Reloads the editor's lists from the .bak copies of the main file and the ML file, and keeps a
' chosen line-up row in step across lists that share one row order. The reload handler first
' empties every list and sorts the stored slot offsets. It then reads player names, team names,
' 16-bit IDs and derived offsets at fixed positions in the main backup. Next it reads the 31
' line-up names, the team name and four tactic values from the ML backup. Last, it rebuilds the
' line-up lists with empty slots moved to the end and derives the list view rows and transfer
' offsets from them. The list view's selection handler depends on that shared order: it mirrors
' the chosen row index into ListBoxOffsetsUebertrag and ListBoxRegPOSFormation.
Imports System.IO
Imports PESLib.Player
Imports System.Math
Imports System.Linq
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves ListBoxOffsetsUebertrag and ListBoxRegPOSFormation to the index of the selected
    ''' line-up row, so the offset and position shown belong to the player in that row. For example,
    ''' selecting row 5 sets both lists to index 5. With no row selected, every check fails and
    ''' nothing changes.
    ''' </summary>
    Private Sub ListViewPlayerFormation_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListViewPlayerFormation.SelectedIndexChanged

        ' Each check runs in turn, so with several rows selected the highest selected index
        ' decides. Rows 0 to 30 are read directly, so the list view must hold at least 31 rows.
        ' lvItem_Up and lvItem_Down take a row out for a moment, and only the filled rows, which
        ' come first, have an entry in ListBoxOffsetsUebertrag.
        If ListViewPlayerFormation.Items.Count < 31 OrElse ListViewPlayerFormation.SelectedIndices.Cast(Of Integer)().Any(Function(Row) Row >= ListBoxOffsetsUebertrag.Items.Count) Then Exit Sub
        If ListViewPlayerFormation.Items(0).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 0
            ListBoxRegPOSFormation.SelectedIndex = 0

        End If

        If ListViewPlayerFormation.Items(1).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 1
            ListBoxRegPOSFormation.SelectedIndex = 1

        End If

        If ListViewPlayerFormation.Items(2).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 2
            ListBoxRegPOSFormation.SelectedIndex = 2

        End If

        If ListViewPlayerFormation.Items(3).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 3
            ListBoxRegPOSFormation.SelectedIndex = 3

        End If

        If ListViewPlayerFormation.Items(4).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 4
            ListBoxRegPOSFormation.SelectedIndex = 4

        End If

        If ListViewPlayerFormation.Items(5).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 5
            ListBoxRegPOSFormation.SelectedIndex = 5

        End If

        If ListViewPlayerFormation.Items(6).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 6
            ListBoxRegPOSFormation.SelectedIndex = 6

        End If

        If ListViewPlayerFormation.Items(7).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 7
            ListBoxRegPOSFormation.SelectedIndex = 7

        End If

        If ListViewPlayerFormation.Items(8).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 8
            ListBoxRegPOSFormation.SelectedIndex = 8

        End If

        If ListViewPlayerFormation.Items(9).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 9
            ListBoxRegPOSFormation.SelectedIndex = 9

        End If

        If ListViewPlayerFormation.Items(10).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 10
            ListBoxRegPOSFormation.SelectedIndex = 10

        End If

        If ListViewPlayerFormation.Items(11).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 11
            ListBoxRegPOSFormation.SelectedIndex = 11

        End If

        If ListViewPlayerFormation.Items(12).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 12
            ListBoxRegPOSFormation.SelectedIndex = 12

        End If

        If ListViewPlayerFormation.Items(13).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 13
            ListBoxRegPOSFormation.SelectedIndex = 13

        End If

        If ListViewPlayerFormation.Items(14).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 14
            ListBoxRegPOSFormation.SelectedIndex = 14

        End If

        If ListViewPlayerFormation.Items(15).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 15
            ListBoxRegPOSFormation.SelectedIndex = 15

        End If

        If ListViewPlayerFormation.Items(16).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 16
            ListBoxRegPOSFormation.SelectedIndex = 16

        End If

        If ListViewPlayerFormation.Items(17).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 17
            ListBoxRegPOSFormation.SelectedIndex = 17

        End If

        If ListViewPlayerFormation.Items(18).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 18
            ListBoxRegPOSFormation.SelectedIndex = 18

        End If

        If ListViewPlayerFormation.Items(19).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 19
            ListBoxRegPOSFormation.SelectedIndex = 19

        End If

        If ListViewPlayerFormation.Items(20).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 20
            ListBoxRegPOSFormation.SelectedIndex = 20

        End If

        If ListViewPlayerFormation.Items(21).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 21
            ListBoxRegPOSFormation.SelectedIndex = 21

        End If

        If ListViewPlayerFormation.Items(22).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 22
            ListBoxRegPOSFormation.SelectedIndex = 22

        End If

        If ListViewPlayerFormation.Items(23).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 23
            ListBoxRegPOSFormation.SelectedIndex = 23

        End If

        If ListViewPlayerFormation.Items(24).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 24
            ListBoxRegPOSFormation.SelectedIndex = 24

        End If

        If ListViewPlayerFormation.Items(25).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 25
            ListBoxRegPOSFormation.SelectedIndex = 25

        End If

        If ListViewPlayerFormation.Items(26).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 26
            ListBoxRegPOSFormation.SelectedIndex = 26

        End If

        If ListViewPlayerFormation.Items(27).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 27
            ListBoxRegPOSFormation.SelectedIndex = 27

        End If

        If ListViewPlayerFormation.Items(28).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 28
            ListBoxRegPOSFormation.SelectedIndex = 28

        End If

        If ListViewPlayerFormation.Items(29).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 29
            ListBoxRegPOSFormation.SelectedIndex = 29

        End If

        ' Row 30 is the last row checked, matching the 31 line-up slots the reload fills, so a
        ' selected row above 30 is never mirrored.
        If ListViewPlayerFormation.Items(30).Selected = True Then

            ListBoxOffsetsUebertrag.SelectedIndex = 30
            ListBoxRegPOSFormation.SelectedIndex = 30

        End If

    End Sub


    ''' <summary>
    ''' Acts as a button: each tick starts one reload, and the box is unticked again at once.
    ''' </summary>
    Private Sub CheckBoxReload_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxReload.CheckedChanged

        ' Unticking below raises CheckedChanged again, and this check ends that nested call, so
        ' the reload runs once per tick.
        If Not CheckBoxReload.Checked Then Exit Sub

        CheckBoxReload.Checked = False

        ' Every fill below appends with Add, so each list is emptied first; otherwise a second
        ' reload would add rows behind the old ones and shift every index the parallel lists
        ' share.
        ListBoxRegPOSFormation.Items.Clear()
        ListBoxPlayerFormation.Items.Clear()
        ListBoxPlayer.Items.Clear()
        ListBoxPlayer2.Items.Clear()
        ListBoxPlayerSuche.Items.Clear()
        ComboBoxTransferTeams1.Items.Clear()
        ComboBoxeigenesTeam.Items.Clear()
        ListBoxPlayerID.Items.Clear()
        ListBoxPlayerIDTransfer.Items.Clear()
        ListBoxOffset.Items.Clear()
        ListBoxtransferoffset.Items.Clear()
        ListBoxtransferoffset2.Items.Clear()
        ListBoxTeamID.Items.Clear()
        ListBoxMLTeam.Items.Clear()
        ListBoxMLPlayer.Items.Clear()
        ListBoxOffsetsUebertrag.Items.Clear()
        ListViewPlayerFormation.Items.Clear()
        ' The save wrote the filled slots first, in the order of the line-up, so the rows read
        ' below follow the slots in their own order again.
        Dim Slots = ListBoxOffsetTransfer.Items.Cast(Of String)().OrderBy(Function(Offset) CInt(Offset)).ToArray()
        ListBoxOffsetTransfer.Items.Clear()
        ListBoxOffsetTransfer.Items.AddRange(Slots)

        ' The name records are read from this in-memory copy, while the IDs further down are read
        ' from the same backup through a stream.
        Dim myPESFile() As Byte = File.ReadAllBytes(TextBoxPfad.Text & ".bak")
        ' Mono lays a list out again after every Items.Add, so the long fills below run between
        ' BeginUpdate and EndUpdate.
        Dim ReloadLists As Object() = {ListBoxPlayer, ListBoxPlayer2, ListBoxPlayerSuche, ComboBoxTransferTeams1, ComboBoxeigenesTeam, ListBoxPlayerID, ListBoxPlayerIDTransfer, ListBoxOffset, ListBoxtransferoffset, ListBoxtransferoffset2, ListBoxTeamID}
        For Each ReloadList In ReloadLists
            ReloadList.BeginUpdate()
        Next

        ' i rises by 2 each pass, so record i / 2 starts at 1082 + i * 114; for i = 2 that is 1310.
        ' Buffer.BlockCopy throws if the backup ends before 1082 + 18510 * 114 + 228 = 2,111,450
        ' bytes.
        For i = 0 To 18510

            ' An upper bound of 228 gives 229 zeroed bytes; BlockCopy fills the first 228, so the
            ' last byte stays zero.
            ReDim SinglePlayer(228)
            Buffer.BlockCopy(myPESFile, (1082 + (i * 114)), SinglePlayer, 0, 228)

            Dim oList As New ListOfPlayers

            Dim myPlayer As New Player(SinglePlayer)
            Dim myPlayerName As New PlayerName

            oList.name = myPlayerName.Name

            ' Empty names go to ListBoxPlayer and ListBoxPlayer2 as a placeholder, so their index
            ' follows the record number, while ListBoxPlayerSuche skips them.
            If myPlayerName.Name = "" Then
                ListBoxPlayer.Items.Add("<unnamed_")
                ListBoxPlayer2.Items.Add("<unnamed_")
            Else
                ListBoxPlayer.Items.Add(myPlayerName.Name)
                ListBoxPlayer2.Items.Add(myPlayerName.Name)
                ListBoxPlayerSuche.Items.Add(myPlayerName.Name)
            End If

            ' _ListOfPlayers is not cleared in this method, so each reload appends 9256 player
            ' entries here and 323 team entries below after whatever the list already holds.
            _ListOfPlayers.Add(oList)
            ' The only effect is the increment of i, since the result of Max is discarded. The
            ' loop therefore makes 9256 passes (i = 0, 2, ..., 18510), one name row per record.
            Max(Interlocked.Increment(i), i - 1)

        Next

        ' The same step of 2 applies here, giving 227 team records 1460 bytes apart; for i = 2 the
        ' copy starts at 4388284 + 1460 = 4389744.
        For i = 0 To 452
            ReDim Teams(730)
            Buffer.BlockCopy(myPESFile, (4388284 + (i * 730)), Teams, 0, 730)

            Dim myTeam As New Player(Teams)
            Dim myTeamName As New PlayerName

            ' Both combo boxes get the same names in the same order, so one index names the same
            ' team in either; across the five blocks the indices run 0–226, 227–241, 242, 243–278
            ' and 279–322.
            ComboBoxTransferTeams1.Items.Add(myTeamName.Name)
            ComboBoxeigenesTeam.Items.Add(myTeamName.Name)

            Dim oListT As New ListOfPlayers
            oListT.TeamsName = myTeamName.Name
            _ListOfPlayers.Add(oListT)

            Max(Interlocked.Increment(i), i - 1)

        Next

        ' Step of 2 again: 15 passes (i = 0, 2, ..., 28).
        For i = 0 To 29
            ReDim Teams(730)
            Buffer.BlockCopy(myPESFile, (4729924 + (i * 730)), Teams, 0, 730)

            Dim myTeam As New Player(Teams)
            Dim myTeamName As New PlayerName

            ComboBoxTransferTeams1.Items.Add(myTeamName.Name)
            ComboBoxeigenesTeam.Items.Add(myTeamName.Name)

            Dim oListT As New ListOfPlayers
            oListT.TeamsName = myTeamName.Name
            _ListOfPlayers.Add(oListT)

            Max(Interlocked.Increment(i), i - 1)

        Next


        ' One pass only; the increment leaves i at 1, which ends the loop as well.
        For i = 0 To 0
            ReDim Teams(730)
            Buffer.BlockCopy(myPESFile, (4763504 + (i * 730)), Teams, 0, 730)

            Dim myTeam As New Player(Teams)
            Dim myTeamName As New PlayerName

            ComboBoxTransferTeams1.Items.Add(myTeamName.Name)
            ComboBoxeigenesTeam.Items.Add(myTeamName.Name)

            Dim oListT As New ListOfPlayers
            oListT.TeamsName = myTeamName.Name
            _ListOfPlayers.Add(oListT)

            Max(Interlocked.Increment(i), i - 1)
        Next

        ' 36 passes (i = 0 to 70 in steps of 2).
        For i = 0 To 70
            ReDim Teams(730)
            Buffer.BlockCopy(myPESFile, (4775184 + (i * 730)), Teams, 0, 730)

            Dim myTeam As New Player(Teams)
            Dim myTeamName As New PlayerName

            ComboBoxTransferTeams1.Items.Add(myTeamName.Name)
            ComboBoxeigenesTeam.Items.Add(myTeamName.Name)

            Dim oListT As New ListOfPlayers
            oListT.TeamsName = myTeamName.Name
            _ListOfPlayers.Add(oListT)

            Max(Interlocked.Increment(i), i - 1)

        Next


        ' 44 passes (i = 0 to 86 in steps of 2), the last block of team names.
        For i = 0 To 86
            ReDim Teams(730)
            Buffer.BlockCopy(myPESFile, (4832124 + (i * 730)), Teams, 0, 730)

            Dim myTeam As New Player(Teams)
            Dim myTeamName As New PlayerName

            ComboBoxTransferTeams1.Items.Add(myTeamName.Name)
            ComboBoxeigenesTeam.Items.Add(myTeamName.Name)

            Dim oListT As New ListOfPlayers
            oListT.TeamsName = myTeamName.Name
            _ListOfPlayers.Add(oListT)

            Max(Interlocked.Increment(i), i - 1)

        Next



        'Read 16 Bit ID
        ' File.Open with only a mode opens the file read/write and unshared, so this reader must
        ' be closed before the backup is opened again, also when a read throws.
        Using myFileIO As New BinaryReader(File.Open(TextBoxPfad.Text & ".bak", FileMode.Open))

        ' A plain step of 1 here gives 9256 IDs, with record k's ID at 1036 + k * 228, so
        ' ListBoxPlayerID index k lines up with ListBoxPlayer index k from the name pass.
        ' BinaryReader reads them little-endian.
        For i = 0 To 9255
            myFileIO.BaseStream.Position = 1036 + (i * 228)
            ListBoxPlayerID.Items.Add(myFileIO.ReadUInt16)
        Next

        ' Each 164-byte block holds 31 slot values 4 bytes apart, and ReadUInt16 takes the first 2
        ' bytes of each step. The list index is block * 31 + slot, so block 1, slot 2 is read at
        ' 2773288 + 164 + 8 = 2773460 and lands at index 33.
        For is01 = 0 To 226
            Dim offsetINT As Integer = 2773288 + (is01 * 164)

            For is02 = 0 To 30
                myFileIO.BaseStream.Position = offsetINT + (is02 * 4)
                Dim valueINT As Integer = myFileIO.ReadUInt16
                ListBoxPlayerIDTransfer.Items.Add(valueINT)

            Next
        Next

        ' These 15 blocks follow the first 227, so their slots start at index 227 * 31 = 7037.
        For is01 = 0 To 14
            Dim offsetINT As Integer = 2810844 + (is01 * 164)

            For is02 = 0 To 30
                myFileIO.BaseStream.Position = offsetINT + (is02 * 4)
                Dim valueINT As Integer = myFileIO.ReadUInt16
                ListBoxPlayerIDTransfer.Items.Add(valueINT)

            Next
        Next

        ' This single block's slots take indices 7502 to 7532.
        For is01 = 0 To 0
            Dim offsetINT As Integer = 2813304 + (is01 * 164)

            For is02 = 0 To 30
                myFileIO.BaseStream.Position = offsetINT + (is02 * 4)
                Dim valueINT As Integer = myFileIO.ReadUInt16
                ListBoxPlayerIDTransfer.Items.Add(valueINT)

            Next
        Next

        ' 36 blocks whose slots start at index 7533.
        For is01 = 0 To 35
            Dim offsetINT As Integer = 2813960 + (is01 * 164)

            For is02 = 0 To 30
                myFileIO.BaseStream.Position = offsetINT + (is02 * 4)
                Dim valueINT As Integer = myFileIO.ReadUInt16
                ListBoxPlayerIDTransfer.Items.Add(valueINT)

            Next
        Next

        ' 131 blocks whose slots start at index 8649 and end at 12709.
        For is01 = 0 To 130
            Dim offsetINT As Integer = 2819864 + (is01 * 164)

            For is02 = 0 To 30
                myFileIO.BaseStream.Position = offsetINT + (is02 * 4)
                Dim valueINT As Integer = myFileIO.ReadUInt16
                ListBoxPlayerIDTransfer.Items.Add(valueINT)

            Next
        Next

        ' Back to the start of the file: the first byte becomes a base that is added to every
        ' player offset below.
        myFileIO.BaseStream.Position = 0

        TextBoxFormel.Text = myFileIO.ReadByte
        ' With late binding, String + Integer converts the text to Double and adds, so a first
        ' byte of 5 gives "1041".
        TextBoxNextOffset.Text = TextBoxFormel.Text + 1036

        For is01 = 0 To 9255
            ' The same numeric addition applies. With a first byte of 0 the entries are 1036,
            ' 1264, 1492 and so on, the same positions the IDs were read from; a non-zero byte
            ' shifts all 9256 entries by that amount.
            ListBoxOffset.Items.Add(TextBoxNextOffset.Text + (is01 * 228))
        Next

        For is01 = 0 To 347
            ' Both lists start from the current text of TextBoxOffset, which this method does not
            ' set: 348 entries, 164 apart. A non-numeric text makes the conversion throw.
            ListBoxtransferoffset.Items.Add(TextBoxOffset.Text + (is01 * 164))

            ListBoxtransferoffset2.Items.Add(TextBoxOffset.Text + (is01 * 164))

        Next

        For is01 = 0 To 347
            ' 348 team IDs, 2756 bytes apart.
            myFileIO.BaseStream.Position = 3010288 + (is01 * 2756)
            ListBoxTeamID.Items.Add(myFileIO.ReadUInt16)
        Next

        End Using
        For Each ReloadList In ReloadLists
            ReloadList.EndUpdate()
        Next

        RadioButtonPlayerSuche.Checked = True


        ' The ML backup holds 31 line-up records of 228 bytes, starting at 2222, with a plain step
        ' of 1 because there is no increment here. An empty name gets ".....", which the reorder
        ' below treats as an empty slot.
        Dim myMetaLspPlayerFile() As Byte = File.ReadAllBytes(TextBoxPfadML.Text & ".bak")
        For i = 0 To 30
            ReDim SinglePlayer(228)
            Buffer.BlockCopy(myMetaLspPlayerFile, (2222 + (i * 228)), SinglePlayer, 0, 228)

            Dim oListMLP As New ListOfPlayers

            Dim myPlayer As New Player(SinglePlayer)
            Dim myPlayerName As New PlayerName

            oListMLP.name = myPlayerName.Name

            If myPlayerName.Name = "" Then
                ListBoxMLPlayer.Items.Add(".....")
            Else
                ListBoxMLPlayer.Items.Add(myPlayerName.Name)
            End If

        Next

        Using myMLSFileIO As New BinaryReader(File.Open(TextBoxPfadML.Text & ".bak", FileMode.Open))
        Dim oListMLT As New ListOfPlayers

        For TeamID = 0 To 0
            Dim ReadDataINT As Integer = 808
            myMLSFileIO.BaseStream.Position = ReadDataINT
            ' ReadChars decodes 32 characters with the reader's default UTF-8 encoding, and
            ' nothing trims the result, so any padding characters stay in the team name.
            oListMLT.name = New String(myMLSFileIO.ReadChars(32))
            ListBoxMLTeam.Items.Add(oListMLT.name)
        Next

        'tactics
        For TeamID = 0 To 0
            ' The four tactic values sit 196 bytes apart (1115, 1311, 1507, 1703); ReadDataINT
            ' first holds the position, then the signed 16-bit value read there.
            Dim ReadDataINT As Integer = 1115
            myMLSFileIO.BaseStream.Position = ReadDataINT
            ReadDataINT = myMLSFileIO.ReadInt16
            TextBoxFormationTactics1.Text = ReadDataINT
        Next

        For TeamID = 0 To 0
            Dim ReadDataINT As Integer = 1311
            myMLSFileIO.BaseStream.Position = ReadDataINT
            ReadDataINT = myMLSFileIO.ReadInt16
            TextBoxFormationTactics2.Text = ReadDataINT
        Next
        For TeamID = 0 To 0
            Dim ReadDataINT As Integer = 1507
            myMLSFileIO.BaseStream.Position = ReadDataINT
            ReadDataINT = myMLSFileIO.ReadInt16
            TextBoxFormationTactics3.Text = ReadDataINT
        Next
        For TeamID = 0 To 0
            Dim ReadDataINT As Integer = 1703
            myMLSFileIO.BaseStream.Position = ReadDataINT
            ReadDataINT = myMLSFileIO.ReadInt16
            TextBoxFormationTactics4.Text = ReadDataINT
        Next

        ' ListBoxMLPlayer always holds 31 rows at this point, so index 0 exists.
        ListBoxMLPlayer.SelectedIndex = 0
        ListBoxMLTeam.SelectedIndex = 0
        End Using



        'enable items
        TabControl1.Enabled = True
        GroupBoxOptionen.Enabled = True
        ListBoxPlayer.Enabled = True
        ListBoxMLPlayer.Enabled = True 'Meta Liga Player Display
        SaveToolStripMenuItem.Enabled = True
        OpenToolStripMenuItem.Enabled = False 'stop app from being able to load more mods so new default file is always used
        GroupBoxFormationsSettings.Enabled = True
        PictureBoxSpielfeld.Enabled = True
        ButtonRemove.Enabled = True
        ButtonOverride.Enabled = True
        ButtonAddPLayer.Enabled = True
        RadioButtonnachTeams.Enabled = True
        RadioButtonPlayerSuche.Enabled = True
        RadioButtonSearchID.Enabled = True
        TextBoxSuche.Enabled = True

        'select firt itme
        ListBoxPlayer.SelectedIndex = 0

        'Reorder ListBoxMLPlayer if not in formation
        ListBoxPlayerFormation.Items.Clear()

        ' Reads each item by selecting it and taking Text, which needs the list to show one
        ' selected item at a time; the copy keeps ListBoxMLPlayer's order.
        For i = 0 To ListBoxMLPlayer.Items.Count - 1
            ListBoxMLPlayer.SetSelected(i, True)

            ListBoxPlayerFormation.Items.Add(ListBoxMLPlayer.Text)
        Next

        For i = ListBoxPlayerFormation.Items.Count - 1 To 0 Step -1
            ListBoxPlayerFormation.SetSelected(i, True)

            If ListBoxPlayerFormation.Text = "....." Then
                ' Removing and re-appending keeps the count unchanged, so the loop bound stays
                ' valid while empty slots move towards the end. Stepping backwards, no item is
                ' skipped when the next one moves up into the removed index.
                ListBoxPlayerFormation.Items.RemoveAt(ListBoxPlayerFormation.SelectedIndex)
                ListBoxPlayerFormation.Items.Add(".....")
            End If

        Next

        ListBoxMLPlayer.Items.Clear()

        ' The compacted order is copied back, so ListBoxMLPlayer and ListBoxPlayerFormation hold
        ' the same names at the same index. The next pass finds the empty slots already last and
        ' leaves the order as it is.
        For i = 0 To ListBoxPlayerFormation.Items.Count - 1
            ListBoxPlayerFormation.SetSelected(i, True)

            ListBoxMLPlayer.Items.Add(ListBoxPlayerFormation.Text)
        Next

        For i = ListBoxMLPlayer.Items.Count - 1 To 0 Step -1
            ListBoxMLPlayer.SetSelected(i, True)

            If ListBoxMLPlayer.Text = "....." Then
                ListBoxMLPlayer.Items.RemoveAt(ListBoxMLPlayer.SelectedIndex)
                ListBoxMLPlayer.Items.Add(".....")
            End If

        Next

        ListBoxMLPlayer.SelectedIndex = 0


        ListBoxRegPOSFormation.Items.Clear()
        ' ListBoxPlayer2 is moved to each line-up name, and ListBoxRegPOS.Text is read straight
        ' after, so the position stored for row k is what ListBoxRegPOS shows once that selection
        ' has changed.
        For i = 0 To ListBoxPlayerFormation.Items.Count - 1
            ListBoxPlayerFormation.SetSelected(i, True)

            ListBoxPlayer2.Text = ListBoxPlayerFormation.Text


            ' Empty slots also get a row, so ListBoxRegPOSFormation keeps exactly one row per
            ' line-up row.
            If ListBoxPlayerFormation.Text = "....." Then
                ListBoxRegPOSFormation.Items.Add(".....")
            Else
                ListBoxRegPOSFormation.Items.Add(ListBoxRegPOS.Text)

            End If

        Next

        ListBoxPlayerFormation.SelectedIndex = 0
        ListBoxRegPOSFormation.SelectedIndex = 0


        ListViewPlayerFormation.Items.Clear()
        For i = 0 To ListBoxMLPlayer.Items.Count - 1
            ListBoxMLPlayer.SetSelected(i, True)
            Dim itms As ListView.ListViewItemCollection = ListViewPlayerFormation.Items
            ' Row k of the list view takes its name from ListBoxMLPlayer and its position from
            ' ListBoxRegPOSFormation at the same index k, which the copies above keep aligned.
            ListBoxRegPOSFormation.SelectedIndex = (ListBoxMLPlayer.SelectedIndex)
            Dim lvi As ListViewItem = itms.Add(ListBoxMLPlayer.Text)
            lvi.SubItems.Add(ListBoxRegPOSFormation.Text)
        Next


        For i = 0 To ListBoxMLPlayer.Items.Count - 1
            ListBoxMLPlayer.SetSelected(i, True)

            ' Only filled rows add an entry, holding the selected text of ListBoxOffsetTransfer at
            ' that moment. Because the empty rows are last, entry k belongs to list view row k,
            ' the order the selection handler above relies on.
            If ListBoxMLPlayer.Text = "....." Then

            Else
                ListBoxOffsetsUebertrag.Items.Add(ListBoxOffsetTransfer.Text)

            End If

        Next
        ' If all 31 slots are empty this list has no items to select.
        If ListBoxOffsetsUebertrag.Items.Count > 0 Then ListBoxOffsetsUebertrag.SelectedIndex = 0


        MessageBox.Show("Formation saved...", "Done...", MessageBoxButtons.OK)

    End Sub
End Class
