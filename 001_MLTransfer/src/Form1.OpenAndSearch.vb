' Loads an EDIT.bin save and a TM_DATA team file into the form's lists and text boxes, then keeps
' those lists in step while the user browses and searches players. Each file's bytes pass through
' _decrypt and are written to a .bak beside the file, and every later read uses that copy,
' including the rebuild in RadioButtonPlayerSuche_CheckedChanged. Many lists are parallel:
' ListBoxPlayer2, ListBoxPlayerID, ListBoxRegPOS and ListBoxOffset each get 9256 entries in record
' order. Selection handlers copy one list's SelectedIndex to another, or select by name through
' the Text property. The three radio buttons switch ListBoxPlayer between the full record list, a
' name filter driven by TextBoxSuche, and a team roster shown in ListBoxteamTransfer1.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs two file dialogs in turn. EDIT.bin fills the player, team and ID lists, and the TM_DATA
    ''' file fills the ML player, team and tactics fields. The editing controls are enabled, and
    ''' Open disabled, only when both dialogs are confirmed. Cancelling either one leaves the sub
    ''' early and keeps whatever was filled so far.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim BinaryOpener As New OpenFileDialog()
        BinaryOpener.Filter = "EDIT.bin|EDIT.bin"
        BinaryOpener.FileName = "EDIT.bin"
        BinaryOpener.Title = "Datei Öffnen"
        If (BinaryOpener.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Dim EditFile As Byte()
            Dim filename As String = BinaryOpener.FileName

            Dim a As Integer
            Dim p As Integer
            ' RegPOS.txt is read from a data folder under the executable's startup path; if it is
            ' missing, the StreamReader below throws.
            Dim searchpos = Application.StartupPath + "\data\RegPOS.txt"
            ' Mono lays a list out again after every Items.Add, so the long fills below run between
            ' BeginUpdate and EndUpdate. They start empty, as an Open after a cancelled team dialog
            ' finds them filled.
            Dim OpenLists As Object() = {ListBoxRegPOS, ListBoxPlayer, ListBoxPlayer2, ListBoxPlayerSuche, ComboBoxTransferTeams1, ComboBoxeigenesTeam, ListBox1, ListBoxPlayerID, ListBoxPlayerIDTransfer, ListBoxOffset, ListBoxtransferoffset, ListBoxtransferoffset2, ListBoxTeamID}
            ' OpenList is typed Object, so BeginUpdate, Items and EndUpdate are bound late at run
            ' time, and every entry of OpenLists must be a control that has those members.
            For Each OpenList In OpenLists
                OpenList.BeginUpdate()
                OpenList.Items.Clear()
            Next
            Dim RegPOSPlayer As String
            Dim PlayerName1 As String
            Dim PlayerName2 As String
            Dim PlayerName3 As String
            TextBoxPfad.Text = filename
            p = 0
            For i = 1 To 9256
                Dim sr As New StreamReader(searchpos)
                RegPOSPlayer = ListBoxPlayerFormation.Text
                PlayerName3 = ListBoxPlayerFormation.Text
                PlayerName1 = ""
                PlayerName2 = ""
                p = p + 1
                For a = 1 To p
                    RegPOSPlayer = sr.ReadLine()
                Next a
                ' Digits collect in PlayerName1 and other characters in PlayerName3, and any
                ' non-digit sets PlayerName2 to the text after the first colon: "12:Name" gives
                ' "Name". A line without a colon gives the whole line, because IndexOf returns -1
                ' and adding 1 makes 0. An all-digit or missing line still adds an empty entry.
                For a = 1 To Len(RegPOSPlayer)
                    If IsNumeric(Mid(RegPOSPlayer, a, 1)) = True Then
                        PlayerName1 = PlayerName1 & Mid(RegPOSPlayer, a, 1)
                    Else
                        PlayerName2 = RegPOSPlayer.Substring(RegPOSPlayer.IndexOf(":") + 1)
                        PlayerName3 = PlayerName3 & Mid(RegPOSPlayer, a, 1)
                    End If
                Next a
                sr.Close()
                ListBoxRegPOS.Items.Add(PlayerName2)
            Next i

            'EDIT.bin verschlüsseln/entschlüsseln
            EditFile = File.ReadAllBytes(BinaryOpener.FileName)
            ' Whatever EditFile holds after _decrypt is what goes into the .bak, and all reads
            ' below take their bytes from that copy, never from EDIT.bin itself.
            _decrypt(EditFile, EditFile.Length)

            'EDIT.bin.bak´s erzeugen
            File.WriteAllBytes(TextBoxPfad.Text & ".bak", EditFile)

            'EDIT.bin.bak´s einlesen
            Dim BakFile As Byte()
            BakFile = File.ReadAllBytes(TextBoxPfad.Text & ".bak")


            '***Playerinfos***
            Dim i1 As Integer
            ' Interlocked.Increment adds 1 to i1 inside the body and Next adds another, so this
            ' loop runs 9256 times with i1 = 0, 2, ..., 18510; the Math.Max result is discarded.
            For i1 = 0 To 18510
                'Spieler
                SinglePlayer = New Byte(228) {}
                ' i1 rises by 2 each pass, so the 228-byte records are read from offset 1082 in
                ' 228-byte steps: i1 = 2 starts at 1082 + 228 = 1310.
                Buffer.BlockCopy(BakFile, (1082 + i1 * 114), SinglePlayer, 0, 228)
                'Spielerinfos auslesen
                Dim ListPlayer As New ListOfPlayers
                ' The name comes only from PlayerName.Name, which is read from a PlayerName
                ' created with no arguments after the Player is built from the copied bytes.
                Dim p2 As New PESLib.Player.Player(SinglePlayer)
                Dim PlayerName As New PESLib.Player.PlayerName()

                ListPlayer.name = PlayerName.Name
                'Spielerliste im Spielerfeld
                If PlayerName.Name = "" Then
                    ' The placeholder keeps ListBoxPlayer and ListBoxPlayer2 indexes equal to record
                    ' indexes. ListBoxPlayerSuche skips unnamed records.
                    ListBoxPlayer.Items.Add("<unnamed_")
                    ListBoxPlayer2.Items.Add("<unnamed_")
                Else
                    ListBoxPlayer.Items.Add(PlayerName.Name)
                    ListBoxPlayer2.Items.Add(PlayerName.Name)    'Spielerliste im Spieler2 Feld
                    ' ListBoxPlayerSuche is the source that TextBoxSuche_TextChanged filters, so
                    ' search results never contain placeholder lines.
                    ListBoxPlayerSuche.Items.Add(PlayerName.Name)    'Spielerliste Spielersuchfeldliste
                End If
                ' Each player record adds one ListOfPlayers with only its name set, and the team
                ' loops below append their entries after these.
                _ListOfPlayers.Add(ListPlayer)
                System.Math.Max(Threading.Interlocked.Increment(i1), i1 - 1)
            Next i1

            '***Teams***
            For i2 = 0 To 174
                'Spieler
                Teams = New Byte(730) {}
                ' The same step-2 increment drives i2, so this loop takes i2 = 0, 2, ..., 174.
                ' That gives 88 blocks of 730 bytes, 1460 bytes apart: i2 = 2 starts at 2738264.
                ' The five team loops run 88, 132, 4, 2 and 106 times, 332 in all.
                Buffer.BlockCopy(BakFile, (2736804 + (i2 * 730)), Teams, 0, 730)
                'Spielerinfos auslesen
                Dim TeamPlayer As New PESLib.Player.Player(Teams)
                Dim PlayerName As New PESLib.Player.PlayerName()
                ' Each team name goes into three lists in the same order, so one index names the
                ' same team in ComboBoxTransferTeams1, ComboBoxeigenesTeam and ListBox1.
                ComboBoxTransferTeams1.Items.Add(PlayerName.Name)
                ComboBoxeigenesTeam.Items.Add(PlayerName.Name)
                ListBox1.Items.Add(PlayerName.Name)
                Dim ListPlayer As New ListOfPlayers
                ListPlayer.TeamsName = PlayerName.Name
                _ListOfPlayers.Add(ListPlayer)
                System.Math.Max(Threading.Interlocked.Increment(i2), i2 - 1)
            Next i2
            '***RefTeams***
            For i2 = 0 To 262
                'Spieler
                Teams = New Byte(730) {}
                Buffer.BlockCopy(BakFile, (2869736 + (i2 * 730)), Teams, 0, 730)
                'Spielerinfos auslesen
                Dim TeamPlayer As New PESLib.Player.Player(Teams)
                Dim PlayerName As New PESLib.Player.PlayerName()
                ComboBoxTransferTeams1.Items.Add(PlayerName.Name)
                ComboBoxeigenesTeam.Items.Add(PlayerName.Name)
                ListBox1.Items.Add(PlayerName.Name)
                Dim ListPlayer As New ListOfPlayers
                ListPlayer.TeamsName = PlayerName.Name
                _ListOfPlayers.Add(ListPlayer)
                System.Math.Max(Threading.Interlocked.Increment(i2), i2 - 1)
            Next i2
            '***NatTeams***
            For i2 = 0 To 6
                'Spieler
                Teams = New Byte(730) {}
                ' i2 takes 0, 2, 4 and 6, so this loop reads four blocks, at 3069684, 3071144,
                ' 3072604 and 3074064.
                Buffer.BlockCopy(BakFile, (3069684 + (i2 * 730)), Teams, 0, 730)
                'Spielerinfos auslesen
                Dim TeamPlayer As New PESLib.Player.Player(Teams)
                Dim PlayerName As New PESLib.Player.PlayerName()
                ComboBoxTransferTeams1.Items.Add(PlayerName.Name)
                ComboBoxeigenesTeam.Items.Add(PlayerName.Name)
                ListBox1.Items.Add(PlayerName.Name)
                Dim ListPlayer As New ListOfPlayers
                ListPlayer.TeamsName = PlayerName.Name
                _ListOfPlayers.Add(ListPlayer)
                System.Math.Max(Threading.Interlocked.Increment(i2), i2 - 1)
            Next i2
            '***EditTeams***
            For i2 = 0 To 2
                'Spieler
                Teams = New Byte(730) {}
                Buffer.BlockCopy(BakFile, (3076984 + (i2 * 730)), Teams, 0, 730)
                'Spielerinfos auslesen
                Dim TeamPlayer As New PESLib.Player.Player(Teams)
                Dim PlayerName As New PESLib.Player.PlayerName()
                ComboBoxTransferTeams1.Items.Add(PlayerName.Name)
                ComboBoxeigenesTeam.Items.Add(PlayerName.Name)
                ListBox1.Items.Add(PlayerName.Name)
                Dim ListPlayer As New ListOfPlayers
                ListPlayer.TeamsName = PlayerName.Name
                _ListOfPlayers.Add(ListPlayer)
                System.Math.Max(Threading.Interlocked.Increment(i2), i2 - 1)
            Next i2
            '***NumTeams***
            For i2 = 0 To 210
                'Spieler
                Teams = New Byte(730) {}
                ' 106 passes; the last, i2 = 210, reads from 3082372 + 105 * 1460 = 3235672.
                Buffer.BlockCopy(BakFile, (3082372 + (i2 * 730)), Teams, 0, 730)
                'Spielerinfos auslesen
                Dim TeamPlayer As New PESLib.Player.Player(Teams)
                Dim PlayerName As New PESLib.Player.PlayerName()
                ComboBoxTransferTeams1.Items.Add(PlayerName.Name)
                ComboBoxeigenesTeam.Items.Add(PlayerName.Name)
                ListBox1.Items.Add(PlayerName.Name)
                Dim ListPlayer As New ListOfPlayers
                ListPlayer.TeamsName = PlayerName.Name
                _ListOfPlayers.Add(ListPlayer)
                System.Math.Max(Threading.Interlocked.Increment(i2), i2 - 1)
            Next i2

            '***PlayerID´s einlesen***
            Using OriSpie As New BinaryReader(File.Open(TextBoxPfad.Text & ".bak", FileMode.Open))
            Dim i6 As Integer
            For i6 = 0 To 9255
                ' Each record's 16-bit ID is read at 1036 + i6 * 228, 46 bytes before the block
                ' the name loop copies for the same index, so ListBoxPlayerID lines up with
                ' ListBoxPlayer2 and ListBoxRegPOS.
                OriSpie.BaseStream.Position = 1036 + i6 * 228
                ListBoxPlayerID.Items.Add(OriSpie.ReadUInt16())
            Next
            '***PlayerIDTransfer***
            'Teams
            Dim i8 As Integer
            Dim PLAYpo As Integer
            ' Each team's group is 164 bytes, and a UInt16 is read every 4 bytes, 31 times: team 0
            ' reads 3685968, 3685972, ..., 3686088. ListBoxPlayerIDTransfer ends with 10292
            ' entries, so group k occupies indexes k * 31 to k * 31 + 30.
            For i7 = 0 To 87
                PLAYpo = 3685968 + (i7 * 164)
                For i8 = 0 To 30
                    OriSpie.BaseStream.Position = PLAYpo + (i8 * 4)
                    Dim PlayerIDTransfer As Integer
                    PlayerIDTransfer = OriSpie.ReadUInt16()
                    ListBoxPlayerIDTransfer.Items.Add(PlayerIDTransfer)
                Next i8
            Next i7
            Dim i9 As Integer
            Dim PLAYpo1 As Integer
            For i10 = 0 To 131
                PLAYpo1 = 3700892 + (i10 * 164)
                For i9 = 0 To 30
                    OriSpie.BaseStream.Position = PLAYpo1 + (i9 * 4)
                    Dim PlayerIDTransfer As Integer
                    PlayerIDTransfer = OriSpie.ReadUInt16()
                    ListBoxPlayerIDTransfer.Items.Add(PlayerIDTransfer)
                Next i9
            Next i10
            'RefTeams
            Dim i11 As Integer
            Dim PLAYpo2 As Integer
            For i12 = 0 To 3
                PLAYpo2 = 3723360 + (i12 * 164)
                For i11 = 0 To 30
                    OriSpie.BaseStream.Position = PLAYpo2 + (i11 * 4)
                    Dim PlayerIDTransfer As Integer
                    PlayerIDTransfer = OriSpie.ReadUInt16()
                    ListBoxPlayerIDTransfer.Items.Add(PlayerIDTransfer)
                Next i11
            Next i12
            'NatTeams
            Dim i13 As Integer
            Dim PLAYpo3 As Integer
            For i14 = 0 To 1
                PLAYpo3 = 3724180 + (i14 * 164)
                For i13 = 0 To 30
                    OriSpie.BaseStream.Position = PLAYpo3 + (i13 * 4)
                    Dim PlayerIDTransfer As Integer
                    PlayerIDTransfer = OriSpie.ReadUInt16()
                    ListBoxPlayerIDTransfer.Items.Add(PlayerIDTransfer)
                Next i13
            Next i14
            'EditTeams
            Dim i15 As Integer
            Dim PLAYpo4 As Integer
            For i16 = 0 To 104
                PLAYpo4 = 3724508 + (i16 * 164)
                For i15 = 0 To 30
                    OriSpie.BaseStream.Position = PLAYpo4 + (i15 * 4)
                    Dim PlayerIDTransfer As Integer
                    PlayerIDTransfer = OriSpie.ReadUInt16()
                    ListBoxPlayerIDTransfer.Items.Add(PlayerIDTransfer)
                Next i15
            Next i16
            'NumTeams 
            Dim i17 As Integer
            Dim PLAYpo5 As Integer
            For i18 = 0 To 0
                ' The ID groups run 88, 132, 4, 2, 105 and then this single one. In order, that
                ' matches the 88, 132, 4, 2 and 106 team names, so group k and team name k share
                ' an index.
                PLAYpo5 = 3700072 + (i18 * 164)
                For i17 = 0 To 30
                    OriSpie.BaseStream.Position = PLAYpo5 + (i17 * 4)
                    Dim PlayerIDTransfer As Integer
                    PlayerIDTransfer = OriSpie.ReadUInt16()
                    ListBoxPlayerIDTransfer.Items.Add(PlayerIDTransfer)
                Next i17
            Next i18

            'Berechnung PlayerIDOffset
            OriSpie.BaseStream.Position = 0
            ' The first .bak byte lands in TextBoxFormel as text. With late binding, + between
            ' that text and a number converts the text and adds numerically, so a first byte of 4
            ' gives TextBoxNextOffset 1040.
            TextBoxFormel.Text = OriSpie.ReadByte()
            TextBoxNextOffset.Text = TextBoxFormel.Text + 1036
            Dim p4 As Integer
            For p4 = 0 To 9255
                ' ListBoxOffset gets 9256 offsets 228 apart, parallel to ListBoxPlayerID; when the
                ' first byte is 0 they equal the ID positions read above (1036, 1264, ...).
                ListBoxOffset.Items.Add(TextBoxNextOffset.Text + (p4 * 228))
            Next


            '******************************************************************
            '***PlayerID´s Transferfeld einlesen + Players wechselfeld einlesen
            Dim x1 As Integer
            For x1 = 0 To 347
                ' Both transfer offset lists get the same 348 values, TextBoxOffset's number plus
                ' x1 * 164. If TextBoxOffset's text does not convert to a number, the addition
                ' throws.
                ListBoxtransferoffset.Items.Add(TextBoxOffset.Text + (x1 * 164))
                ListBoxtransferoffset2.Items.Add(TextBoxOffset.Text + (x1 * 164))
            Next
            'Formation und Taktik Readers
            '***TeamsTransfer***
            Dim q As Integer
            Dim TEAMSpo As Integer
            For q = 0 To 87
                ' A 16-bit team ID is read at the start of each 2756-byte block, in the same 88,
                ' 132, 4, 2, 105 and 1 grouping, so ListBoxTeamID ends with 332 entries in team
                ' order.
                TEAMSpo = 3916368 + (q * 2756)
                OriSpie.BaseStream.Position = TEAMSpo
                Dim TeamIDs As Integer
                TeamIDs = OriSpie.ReadUInt16()
                ListBoxTeamID.Items.Add(TeamIDs)
            Next
            '***RefTeamsTransfer***
            Dim TEAMSpo2 As Integer
            For i19 = 0 To 131
                TEAMSpo2 = 4167164 + (i19 * 2756)
                OriSpie.BaseStream.Position = TEAMSpo2
                Dim TeamIDs As Integer
                TeamIDs = OriSpie.ReadUInt16()
                ListBoxTeamID.Items.Add(TeamIDs)
            Next i19
            '***NatTeamsTransfer***
            Dim TEAMSpo3 As Integer
            For i21 = 0 To 3
                TEAMSpo3 = 4533712 + (i21 * 2756)
                OriSpie.BaseStream.Position = TEAMSpo3
                Dim TeamIDs As Integer
                TeamIDs = OriSpie.ReadUInt16()
                ListBoxTeamID.Items.Add(TeamIDs)
            Next i21
            '***EditTeamsTransfer***
            Dim TEAMSpo4 As Integer
            For i24 = 0 To 1
                TEAMSpo4 = 4544736 + (i24 * 2756)
                OriSpie.BaseStream.Position = TEAMSpo4
                Dim TeamIDs As Integer
                TeamIDs = OriSpie.ReadUInt16()
                ListBoxTeamID.Items.Add(TeamIDs)
            Next i24
            '***NumTeamTransfer***
            Dim AnzTeams As Integer
            Dim AlleTeams As Integer
            Dim teamNo As Integer
            Dim pos As Integer
            For teamNo = 0 To 104
                pos = 4550248 + (teamNo * 2756)
                OriSpie.BaseStream.Position = pos
                AlleTeams = OriSpie.ReadUInt16
                ListBoxTeamID.Items.Add(AlleTeams)
            Next teamNo
            Dim teamNo1 As Integer
            Dim pos1 As Integer
            For teamNo1 = 0 To 0
                pos1 = 4814824 + (teamNo1 * 2756)
                OriSpie.BaseStream.Position = pos1
                AnzTeams = OriSpie.ReadUInt16
                ListBoxTeamID.Items.Add(AnzTeams)
            Next

            '******************************************************************

            End Using
            For Each OpenList In OpenLists
                ' Ends the update begun for each list in OpenLists, so each redraws once with its
                ' full contents.
                OpenList.EndUpdate()
            Next
            ' This must stay after OriSpie is closed. The CheckedChanged handler reads the .bak with
            ' File.ReadAllBytes, and that fails while OriSpie holds it unshared. The handler only
            ' fires if the value actually changes.
            RadioButtonPlayerSuche.Checked = True

        Else
            Exit Sub
        End If

        ' Setting a ComboBox's Text to a string equal to one of its items selects that item. When
        ' a loaded team has this name, ComboBoxTransferTeams1_SelectedIndexChanged runs here with
        ' the lists just filled.
        ComboBoxTransferTeams1.Text = "AUSTRIA"
        ComboBoxeigenesTeam.Enabled = False

        ' This second dialog is reached only when the EDIT.bin dialog was confirmed.
        Dim EDITML_OPEN As New OpenFileDialog()
        Dim TeamPlayerARR As Byte()
        ' Only files named TM_DATA01.bin to TM_DATA10.bin are offered.
        EDITML_OPEN.Filter = "bin File|TM_DATA01.bin; TM_DATA02.bin; TM_DATA03.bin; TM_DATA04.bin; TM_DATA05.bin; TM_DATA06.bin; TM_DATA07.bin; TM_DATA08.bin; TM_DATA09.bin; TM_DATA10.bin"
        EDITML_OPEN.FileName = "TM_DATA.bin"
        EDITML_OPEN.Title = "open Team Data File"
        If (EDITML_OPEN.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Dim MLFilename As String = EDITML_OPEN.FileName
            TextBoxPfadML.Text = MLFilename

            'TM_DATA01 verschlüsseln/entschlüsseln
            TeamPlayerARR = File.ReadAllBytes(EDITML_OPEN.FileName)
            ' As with EDIT.bin, the bytes left after _decrypt go to a .bak, and all reads below
            ' use that copy.
            _decrypt(TeamPlayerARR, TeamPlayerARR.Length)

            File.WriteAllBytes(TextBoxPfadML.Text & ".bak", TeamPlayerARR)

            'TM_DATA01.bak einlesen
            Dim MLBak As Byte()
            MLBak = File.ReadAllBytes(TextBoxPfadML.Text & ".bak")

            '***Playerinfos***
            Dim j As Integer
            For j = 0 To 30
                SinglePlayer = New Byte(228) {}
                ' Reads 31 player records of 228 bytes from 2222; j steps by 1 here, so j = 1
                ' starts at 2450.
                Buffer.BlockCopy(MLBak, (2222 + j * 228), SinglePlayer, 0, 228)

                Dim mlListplayer As New ListOfPlayers
                Dim Mlp1 As New PESLib.Player.Player(SinglePlayer)
                Dim MLName As New PESLib.Player.PlayerName()
                mlListplayer.name = MLName.Name
                'Spielerliste im Spielerfeld
                If MLName.Name = "" Then
                    ' Unnamed slots show "....." instead of being skipped, so each of the 31 slots
                    ' adds exactly one line.
                    ListBoxMLPlayer.Items.Add(".....")
                Else
                    ListBoxMLPlayer.Items.Add(MLName.Name)

                End If
            Next j

            Using MLREader As New BinaryReader(File.Open(TextBoxPfadML.Text & ".bak", FileMode.Open))
            Dim ListTEAM As New ListOfPlayers
            Dim e0 As Integer
            For e0 = 0 To 0
                Dim TeamsOffset As Integer
                TeamsOffset = 808
                MLREader.BaseStream.Position = TeamsOffset
                ' ReadChars(32) decodes 32 characters with the reader's default UTF-8 encoding, so
                ' non-ASCII text can consume more than 32 bytes, and any zero characters read stay
                ' in the name.
                ListTEAM.name = New String(MLREader.ReadChars(32))
                ListBoxMLTeam.Items.Add(ListTEAM.name)
            Next

            'Formation und Taktik Readers

            'Formation
            Dim t As Integer
            For t = 0 To 0
                Dim TeamFormation As Integer
                ' The formation and three tactics values are signed 16-bit reads at 1115, 1311,
                ' 1507 and 1703, 196 bytes apart; each For ... To 0 loop runs exactly once.
                TeamFormation = 1115
                MLREader.BaseStream.Position = TeamFormation
                TeamFormation = MLREader.ReadInt16
                TextBoxFormationTactics1.Text = TeamFormation
            Next

            'Taktik
            Dim e1 As Integer
            For e1 = 0 To 0
                Dim TeamFormation As Integer
                TeamFormation = 1311
                MLREader.BaseStream.Position = TeamFormation
                TeamFormation = MLREader.ReadInt16
                TextBoxFormationTactics2.Text = TeamFormation
            Next

            Dim e2 As Integer
            For e2 = 0 To 0
                Dim TeamFormation As Integer
                TeamFormation = 1507
                MLREader.BaseStream.Position = TeamFormation
                TeamFormation = MLREader.ReadInt16
                TextBoxFormationTactics3.Text = TeamFormation
            Next

            Dim e3 As Integer
            For e3 = 0 To 0
                Dim TeamFormation As Integer
                TeamFormation = 1703
                MLREader.BaseStream.Position = TeamFormation
                TeamFormation = MLREader.ReadInt16
                TextBoxFormationTactics4.Text = TeamFormation
            Next


            Dim SFK As Integer
            Dim FKLong As Integer
            Dim PKTeam As Integer
            Dim CoLTeam As Integer
            Dim CoRTeam As Integer
            Dim PEGTeam As Integer
            Dim Captain As Integer
            ' Seven single bytes at consecutive positions 1092 to 1098 fill the short free kick,
            ' long free kick, TextBoxFK2, left corner, right corner, penalty and captain boxes,
            ' each as a number from 0 to 255.
            SFK = 1092
            MLREader.BaseStream.Position = SFK
            SFK = MLREader.ReadByte
            TextBoxShortFK.Text = SFK
            FKLong = 1093
            MLREader.BaseStream.Position = FKLong
            FKLong = MLREader.ReadByte
            TextBoxLongFK.Text = FKLong
            PEGTeam = 1094
            MLREader.BaseStream.Position = PEGTeam
            PEGTeam = MLREader.ReadByte
            TextBoxFK2.Text = PEGTeam
            CoLTeam = 1095
            MLREader.BaseStream.Position = CoLTeam
            CoLTeam = MLREader.ReadByte
            TextBoxCornerL.Text = CoLTeam
            CoRTeam = 1096
            MLREader.BaseStream.Position = CoRTeam
            CoRTeam = MLREader.ReadByte
            TextBoxCornerR.Text = CoRTeam
            PKTeam = 1097
            MLREader.BaseStream.Position = PKTeam
            PKTeam = MLREader.ReadByte
            TextBoxPenaltie.Text = PKTeam
            Captain = 1098
            MLREader.BaseStream.Position = Captain
            Captain = MLREader.ReadByte
            TextBoxCaptain.Text = Captain

            ' Both selections succeed because the loops above always add 31 player lines and one
            ' team line.
            ListBoxMLPlayer.SelectedIndex = 0
            ListBoxMLTeam.SelectedIndex = 0

            ' Closing releases the unshared handle on the .bak so later ReadAllBytes calls can
            ' open it, also when a read above throws.
            End Using

        Else
            Exit Sub
        End If

        ' Reached only after both files load; because Open is disabled here, a completed load
        ' cannot be repeated from this menu item.
        TabControl1.Enabled = True
        GroupBoxOptionen.Enabled = True
        ListBoxPlayer.Enabled = True
        ListBoxMLPlayer.Enabled = True
        SaveToolStripMenuItem.Enabled = True
        OpenToolStripMenuItem.Enabled = False
        GroupBoxFormationsSettings.Enabled = True
        PictureBoxSpielfeld.Enabled = True
        ButtonRemove.Enabled = True
        ButtonOverride.Enabled = True
        ButtonAddPLayer.Enabled = True
        RadioButtonnachTeams.Enabled = True
        RadioButtonPlayerSuche.Enabled = True
        RadioButtonSearchID.Enabled = True
        TextBoxSuche.Enabled = True
        ' Selecting the first player can run ListBoxPlayer_SelectedIndexChanged, which aligns
        ' ListBoxPlayerID and, through ListBoxPlayer2, ListBoxRegPOS with that entry.
        ListBoxPlayer.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' In team and search modes, copies the index to ListBoxPlayerID, then selects the same name in
    ''' ListBoxPlayer2 by text. A ListBox Text set picks the first item matching case-insensitively,
    ''' so equal names resolve to the first. When that changes ListBoxPlayer2's index, its handler
    ''' sets ListBoxPlayerID again, so the name match decides the final ID.
    ''' </summary>
    Private Sub ListBoxPlayer_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBoxPlayer.SelectedIndexChanged
        If RadioButtonnachTeams.Checked = True Then
            ListBoxPlayerID.SelectedIndex = ListBoxPlayer.SelectedIndex
            ListBoxPlayer2.Text = ListBoxPlayer.Text
        End If
        If RadioButtonPlayerSuche.Checked = True Then
            ListBoxPlayerID.SelectedIndex = ListBoxPlayer.SelectedIndex
            ListBoxPlayer2.Text = ListBoxPlayer.Text
        End If
        If RadioButtonSearchID.Checked = True Then
            ListBoxPlayer2.Text = ListBoxPlayer.Text
        End If
    End Sub

    ''' <summary>
    ''' Selects the chosen roster name in ListBoxPlayer and ListBoxPlayer2 through their Text
    ''' properties, which can run their own selection handlers in turn.
    ''' </summary>
    Private Sub ListBoxteamTransfer1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBoxteamTransfer1.SelectedIndexChanged
        ListBoxPlayer.Text = ListBoxteamTransfer1.Text
        ListBoxPlayer2.Text = ListBoxteamTransfer1.Text
    End Sub

    ''' <summary>
    ''' Rebuilds ListBoxPlayer on every change. In search mode it keeps each ListBoxPlayerSuche name
    ''' containing the typed text, ignoring case: "mül" keeps a name containing "Mül". An empty box
    ''' keeps every name, because InStr then returns 1. In other modes the list is cleared and stays
    ''' empty.
    ''' </summary>
    Private Sub TextBoxSuche_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxSuche.TextChanged
        Dim eingabe As String
        ListBoxPlayer.BeginUpdate()
        ListBoxPlayer.Items.Clear()
        Dim anzahl As Integer = ListBoxPlayerSuche.Items.Count - 1
        Dim Spielername_Team As String
        If RadioButtonPlayerSuche.Checked = True Then
            Dim z As Integer
            For z = 0 To anzahl
                Spielername_Team = ListBoxPlayerSuche.Items(z)
                If InStr(Spielername_Team.ToLower, TextBoxSuche.Text.ToLower) <> 0 Then
                    ListBoxPlayer.Items.Add(Spielername_Team)
                End If
            Next
        ElseIf RadioButtonPlayerSuche.Checked = True Then
            Dim z As Integer
            For z = 0 To anzahl
                Dim b As Integer
                Spielername_Team = ListBoxPlayerSuche.Items(z)
                For b = 0 To Spielername_Team.Length - 1
                    If Spielername_Team.Substring(b, 1) <> " " Then
                        eingabe &= Spielername_Team.Substring(b, 1)
                    Else
                        If InStr(eingabe, TextBoxSuche.Text) <> 0 Then

                            ListBoxPlayer.Items.Add(ListBoxPlayerSuche.Items(z))

                        End If
                        Exit For
                    End If
                Next
                eingabe = Nothing
            Next

        End If
        Spielername_Team = Nothing
        ListBoxPlayer.EndUpdate()

        ' In ID mode the typed text selects the first ListBoxPlayerID entry whose text equals it;
        ' typing 1234 selects an ID shown as 1234, and no match leaves the selection as it was.
        If RadioButtonSearchID.Checked = True Then
            ListBoxPlayerID.Text = TextBoxSuche.Text
        End If


    End Sub


    ''' <summary>
    ''' Runs on both check and uncheck, so each Enabled and Visible value follows the Checked state.
    ''' </summary>
    Private Sub RadioButtonnachTeams_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonnachTeams.CheckedChanged
        ComboBoxTransferTeams1.Enabled = RadioButtonnachTeams.Checked
        ListBoxteamTransfer1.Enabled = RadioButtonnachTeams.Checked
        ListBoxteamTransfer1.Visible = RadioButtonnachTeams.Checked
        ' Team mode shows the roster list in place of ListBoxPlayer; the search box is disabled
        ' because the roster comes from the combo box. Leaving team mode shows them again.
        ListBoxPlayer.Visible = Not RadioButtonnachTeams.Checked
        TextBoxSuche.Enabled = Not RadioButtonnachTeams.Checked
    End Sub

    ''' <summary>
    ''' Acts only when this button becomes checked. It rebuilds ListBoxPlayer from the .bak with one
    ''' line per record, placeholders included, so indexes match ListBoxPlayerID again after a
    ''' filter or team view. Resetting TextBoxSuche can first run TextBoxSuche_TextChanged, and the
    ''' Clear below discards that partial list.
    ''' </summary>
    Private Sub RadioButtonPlayerSuche_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonPlayerSuche.CheckedChanged
        If Not RadioButtonPlayerSuche.Checked Then Exit Sub
        ListBoxteamTransfer1.Visible = False
        ListBoxPlayer.Visible = True
        ListBoxPlayer.Enabled = True
        TextBoxSuche.Enabled = True
        ComboBoxTransferTeams1.Enabled = False
        TextBoxSuche.Text = ""
        ListBoxPlayer.BeginUpdate()
        ListBoxPlayer.Items.Clear()
        Dim playerNo As Integer = 0

        Dim BakFile As Byte()
        BakFile = File.ReadAllBytes(TextBoxPfad.Text & ".bak")
        ' Unlike the Open loop, playerNo steps by 1, so the offsets go 1082, 1310, ... directly.
        For playerNo = 0 To 9255
            'Spieler
            SinglePlayer = New Byte(228) {}
            ' The last pass, playerNo = 9255, copies from 1082 + 2110140 = 2111222, so the .bak must
            ' be at least 2111450 bytes long, or BlockCopy throws.
            Buffer.BlockCopy(BakFile, (1082 + playerNo * 228), SinglePlayer, 0, 228)
            'Spielerinfos auslesen
            Dim ListPlayer As New ListOfPlayers
            Dim p2 As New PESLib.Player.Player(SinglePlayer)
            Dim PlayerName As New PESLib.Player.PlayerName()

            ListPlayer.name = PlayerName.Name
            'Spielerliste im Spielerfeld
            If PlayerName.Name = "" Then
                ListBoxPlayer.Items.Add("<unnamed_")
            Else
                ListBoxPlayer.Items.Add(PlayerName.Name)
            End If
        Next
        ListBoxPlayer.EndUpdate()
    End Sub

    Private Sub ComboBoxTransferTeams1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxTransferTeams1.SelectedIndexChanged
        ' ListBoxAnzahlTeams1 and ListBoxtransferoffset2 take the chosen team's index; an index
        ' past the end of either list throws here.
        ListBoxAnzahlTeams1.SelectedIndex = ComboBoxTransferTeams1.SelectedIndex
        ListBoxtransferoffset2.SelectedIndex = ComboBoxTransferTeams1.SelectedIndex
        If ComboBoxTransferTeams1.SelectedIndex = ListBoxAnzahlTeams1.SelectedIndex Then
            ListBoxteamTransfer1.Items.Clear()
            ListBoxPlayerschreiben2.Items.Clear()
            ' ListBoxSteps1's text is converted to an integer that picks the first
            ' ListBoxPlayerIDTransfer slot walked below.
            ListBoxPlayerIDTransfer.SelectedIndex = ListBoxSteps1.Text
        End If
        Dim x As Integer
        ' Walks ListBoxPlayerIDTransfer from the current selection up to the number in
        ' ListBoxAnzahlPlayer1, inclusive, selecting each slot. Slots whose ID text is 0 are
        ' skipped. Other slots add ListBoxPlayer2's current text to the roster and the ID to
        ' ListBoxPlayerschreiben2, so both lists grow together.
        For x = ListBoxPlayerIDTransfer.SelectedIndex To ListBoxAnzahlPlayer1.Text
            ListBoxPlayerIDTransfer.SetSelected(x, True)
            If ListBoxPlayerIDTransfer.Text = "0" Then
            Else
                ListBoxteamTransfer1.Items.Add(ListBoxPlayer2.Text)
                ListBoxPlayerschreiben2.Items.Add(ListBoxPlayerIDTransfer.Text)
            End If
        Next
        ' Removing index 0 drops the first roster line, leaving ListBoxteamTransfer1 one line
        ' shorter than ListBoxPlayerschreiben2. If no non-zero ID was found, setting SelectedIndex
        ' to 0 on the empty list throws.
        ListBoxteamTransfer1.SelectedIndex = 0
        ListBoxteamTransfer1.Items.RemoveAt(ListBoxteamTransfer1.SelectedIndex)
    End Sub

    ''' <summary>
    ''' ListBoxPlayer2 holds one line per record, so its index serves directly for ListBoxPlayerID
    ''' and ListBoxRegPOS. In ID mode ListBoxPlayer is cleared and shows only the selected name.
    ''' </summary>
    Private Sub ListBoxPlayer2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBoxPlayer2.SelectedIndexChanged
        ListBoxPlayerID.SelectedIndex = ListBoxPlayer2.SelectedIndex
        ListBoxRegPOS.SelectedIndex = ListBoxPlayer2.SelectedIndex
        If RadioButtonSearchID.Checked = True Then
            ListBoxPlayer.Items.Clear()
            ListBoxPlayer.Items.Add(ListBoxPlayer2.Text)
            ListBoxPlayerID.SelectedIndex = ListBoxPlayer2.SelectedIndex
            ListBoxRegPOS.SelectedIndex = ListBoxPlayer2.SelectedIndex
        End If
    End Sub

End Class
