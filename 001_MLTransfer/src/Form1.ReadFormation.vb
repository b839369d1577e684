' Reads one ten-player formation from a backup copy of the file whose path is in TextBoxPfadML,
' shows its coordinates in twenty text boxes and writes halved values to a text file. The Click
' handler picks one of four fixed byte regions according to the checked tactics radio button. Each
' region holds ten interleaved X/Y byte pairs for players 2 to 11. A branch opens the .bak file,
' seeks to and reads each byte, closes the reader, then writes twenty lines to data\tacticN.txt
' under the application's startup folder. The four branches are separate If blocks, not ElseIf, so
' every checked button's branch runs in order.
Imports System.IO
Imports System.Drawing.Bitmap
Imports System.Drawing.Image
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The four branches differ only in their base offset and output file name. The regions start
    ''' &amp;H450, &amp;H514, &amp;H5D8 and &amp;H69C, each &amp;HC4 (196) bytes after the previous
    ''' one. Within a region, player n's X byte is at base + 2*(n-2) and its Y byte is one byte
    ''' later.
    ''' </summary>
    Private Sub ButtonFormationAuslesen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFormationAuslesen.Click
        ' Tactic 1 uses the 20 bytes from &H450 to &H463.
        If RadioButtonEditTactics1.Checked Then           'Taktik 1
            ' The path is the text box contents with ".bak" appended, so "C:\games\ml.dat" opens
            ' "C:\games\ml.dat.bak". FileMode.Open throws FileNotFoundException when that file
            ' does not exist, and this overload opens it read/write with no sharing.
            Dim JerseyFileReader As New BinaryReader(File.Open(TextBoxPfadML.Text & ".bak", FileMode.Open))
            'X-Wert holen
            JerseyFileReader.BaseStream.Position = &H450
            ' ReadByte returns 0 to 255, and assigning it to Text stores the decimal string, so a
            ' byte &H5A shows as "90". ReadByte throws EndOfStreamException if the file ends
            ' before the offset.
            TextBoxX2.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H452
            ' Position is set before every read because X and Y bytes alternate. Without the seek,
            ' the read after &H450 would return player 2's Y byte at &H451 instead of player 3's X
            ' byte at &H452.
            TextBoxX3.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H454
            TextBoxX4.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H456
            TextBoxX5.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H458
            TextBoxX6.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H45A
            TextBoxX7.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H45C
            TextBoxX8.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H45E
            TextBoxX9.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H460
            TextBoxX10.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H462
            ' Player 11's X is at &H450 + 2*9 = &H462, the last even offset of this region.
            TextBoxX11.Text = JerseyFileReader.ReadByte()

            'Y-Wert holen
            JerseyFileReader.BaseStream.Position = &H451
            ' Y bytes sit at the odd offsets, one past the matching X. After the X pass the stream
            ' is at &H463, so it has to seek back to &H451.
            TextBoxY2.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H453
            TextBoxY3.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H455
            TextBoxY4.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H457
            TextBoxY5.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H459
            TextBoxY6.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H45B
            TextBoxY7.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H45D
            TextBoxY8.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H45F
            TextBoxY9.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H461
            TextBoxY10.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H463
            ' Player 11's Y at &H463 is the last byte of the tactic 1 region.
            TextBoxY11.Text = JerseyFileReader.ReadByte()

            ' The reader is released here, before the text file is written, so the .bak file is
            ' held open only for the twenty reads.
            JerseyFileReader.Close()

            'Taktik Info schreiben
            Using myWriter1 As New StreamWriter(Application.StartupPath & "\data\tactic1.txt")
            ' The StreamWriter created from a path replaces any existing tactic1.txt, and the data
            ' folder must already exist or the constructor throws DirectoryNotFoundException. CDbl
            ' followed by / 2 gives a Double, so "90" is written as 45 and "45" as 22.5. The &
            ' operator formats it with the current culture, so the decimal separator can be a
            ' comma.
            myWriter1.WriteLine("X-Rotation Player2: " & CDbl(X2.Text) / 2)
            ' CDbl throws InvalidCastException if the text is empty or not numeric. In that case
            ' the lines written so far are still flushed when the Using block ends.
            myWriter1.WriteLine("Y-Rotation Player2: " & CDbl(Y2.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player3: " & CDbl(X3.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player3: " & CDbl(Y3.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player4: " & CDbl(X4.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player4: " & CDbl(Y4.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player5: " & CDbl(X5.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player5: " & CDbl(Y5.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player6: " & CDbl(X6.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player6: " & CDbl(Y6.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player7: " & CDbl(X7.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player7: " & CDbl(Y7.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player8: " & CDbl(X8.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player8: " & CDbl(Y8.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player9: " & CDbl(X9.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player9: " & CDbl(Y9.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player10: " & CDbl(X10.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player10: " & CDbl(Y10.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player11: " & CDbl(X11.Text) / 2)
            ' Twenty lines are written, an X line then a Y line for each of players 2 to 11, in
            ' player order.
            myWriter1.WriteLine("Y-Rotation Player11: " & CDbl(Y11.Text) / 2)

            ' End Using closes and flushes the writer, also when a conversion above throws.
            End Using
        End If

        ' Tactic 2 uses &H514 to &H527, the tactic 1 layout shifted by &HC4.
        If RadioButtonEditTactics2.Checked Then           'Taktik 2
            ' A new reader is opened for this branch, because the tactic 1 branch closed its own
            ' reader.
            Dim JerseyFileReader As New BinaryReader(File.Open(TextBoxPfadML.Text & ".bak", FileMode.Open))

            'X-Wert holen
            JerseyFileReader.BaseStream.Position = &H514
            ' Player 2's X is at &H514 and player 11's at &H514 + 18 = &H526.
            TextBoxX2.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H516
            TextBoxX3.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H518
            TextBoxX4.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H51A
            TextBoxX5.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H51C
            TextBoxX6.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H51E
            TextBoxX7.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H520
            TextBoxX8.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H522
            TextBoxX9.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H524
            TextBoxX10.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H526
            ' Offsets step by 2 so that only the even, X bytes are read here.
            TextBoxX11.Text = JerseyFileReader.ReadByte()

            'Y-Wert holen
            JerseyFileReader.BaseStream.Position = &H515
            ' Y bytes start at &H515 and end with player 11 at &H527.
            TextBoxY2.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H517
            TextBoxY3.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H519
            TextBoxY4.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H51B
            TextBoxY5.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H51D
            TextBoxY6.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H51F
            TextBoxY7.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H521
            TextBoxY8.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H523
            TextBoxY9.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H525
            TextBoxY10.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H527
            ' After this read the stream has consumed the whole 20-byte tactic 2 region.
            TextBoxY11.Text = JerseyFileReader.ReadByte()

            ' The reader is closed before the writer opens tactic2.txt.
            JerseyFileReader.Close()

            'Taktik Info schreiben
            Using myWriter1 As New StreamWriter(Application.StartupPath & "\data\tactic2.txt")
            ' Same format as tactic1.txt, written to tactic2.txt, and an existing copy is
            ' overwritten.
            myWriter1.WriteLine("X-Rotation Player2: " & CDbl(X2.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player2: " & CDbl(Y2.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player3: " & CDbl(X3.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player3: " & CDbl(Y3.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player4: " & CDbl(X4.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player4: " & CDbl(Y4.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player5: " & CDbl(X5.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player5: " & CDbl(Y5.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player6: " & CDbl(X6.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player6: " & CDbl(Y6.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player7: " & CDbl(X7.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player7: " & CDbl(Y7.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player8: " & CDbl(X8.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player8: " & CDbl(Y8.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player9: " & CDbl(X9.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player9: " & CDbl(Y9.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player10: " & CDbl(X10.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player10: " & CDbl(Y10.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player11: " & CDbl(X11.Text) / 2)
            ' The last line written is player 11's halved Y value.
            myWriter1.WriteLine("Y-Rotation Player11: " & CDbl(Y11.Text) / 2)

            End Using
        End If

        ' Tactic 3 uses &H5D8 to &H5EB, since &H514 + &HC4 = &H5D8.
        If RadioButtonEditTactics3.Checked Then           'Taktik 3
            ' Like the other branches, this throws before any text box changes if the .bak file is
            ' missing.
            Dim JerseyFileReader As New BinaryReader(File.Open(TextBoxPfadML.Text & ".bak", FileMode.Open))

            'X-Wert holen
            JerseyFileReader.BaseStream.Position = &H5D8
            ' Player 2's X is at &H5D8 and player 11's at &H5EA.
            TextBoxX2.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5DA
            TextBoxX3.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5DC
            TextBoxX4.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5DE
            TextBoxX5.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5E0
            TextBoxX6.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5E2
            TextBoxX7.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5E4
            TextBoxX8.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5E6
            TextBoxX9.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5E8
            TextBoxX10.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5EA
            ' Each X read overwrites the box filled by any earlier branch that ran in the same
            ' click.
            TextBoxX11.Text = JerseyFileReader.ReadByte()

            'Y-Wert holen
            JerseyFileReader.BaseStream.Position = &H5D9
            ' Y bytes run from &H5D9 for player 2 to &H5EB for player 11.
            TextBoxY2.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5DB
            TextBoxY3.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5DD
            TextBoxY4.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5DF
            TextBoxY5.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5E1
            TextBoxY6.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5E3
            TextBoxY7.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5E5
            TextBoxY8.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5E7
            TextBoxY9.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5E9
            TextBoxY10.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H5EB
            TextBoxY11.Text = JerseyFileReader.ReadByte()

            ' The reader is closed here, once all twenty tactic 3 bytes have been read.
            JerseyFileReader.Close()

            'Taktik Info schreiben
            Using myWriter1 As New StreamWriter(Application.StartupPath & "\data\tactic3.txt")
            ' This output goes to tactic3.txt, and each value is halved, for example 120 becomes
            ' 60.
            myWriter1.WriteLine("X-Rotation Player2: " & CDbl(X2.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player2: " & CDbl(Y2.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player3: " & CDbl(X3.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player3: " & CDbl(Y3.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player4: " & CDbl(X4.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player4: " & CDbl(Y4.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player5: " & CDbl(X5.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player5: " & CDbl(Y5.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player6: " & CDbl(X6.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player6: " & CDbl(Y6.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player7: " & CDbl(X7.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player7: " & CDbl(Y7.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player8: " & CDbl(X8.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player8: " & CDbl(Y8.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player9: " & CDbl(X9.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player9: " & CDbl(Y9.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player10: " & CDbl(X10.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player10: " & CDbl(Y10.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player11: " & CDbl(X11.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player11: " & CDbl(Y11.Text) / 2)

            End Using
        End If

        ' Tactic 4 uses &H69C to &H6AF, since &H5D8 + &HC4 = &H69C.
        If RadioButtonEditTactics4.Checked Then           'Taktik 4
            ' The file must be at least &H6B0 bytes long for every read in this branch to succeed.
            Dim JerseyFileReader As New BinaryReader(File.Open(TextBoxPfadML.Text & ".bak", FileMode.Open))

            'X-Wert holen
            JerseyFileReader.BaseStream.Position = &H69C
            ' Player 2's X is at &H69C and player 11's at &H69C + 18 = &H6AE.
            TextBoxX2.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H69E
            TextBoxX3.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H6A0
            TextBoxX4.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H6A2
            TextBoxX5.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H6A4
            TextBoxX6.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H6A6
            TextBoxX7.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H6A8
            TextBoxX8.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H6AA
            TextBoxX9.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H6AC
            TextBoxX10.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H6AE
            ' After this read the stream sits at &H6AF, and the Y pass seeks back to &H69D.
            TextBoxX11.Text = JerseyFileReader.ReadByte()

            'Y-Wert holen
            JerseyFileReader.BaseStream.Position = &H69D
            ' Y bytes run from &H69D for player 2 to &H6AF for player 11.
            TextBoxY2.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H69F
            TextBoxY3.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H6A1
            TextBoxY4.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H6A3
            TextBoxY5.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H6A5
            TextBoxY6.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H6A7
            TextBoxY7.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H6A9
            TextBoxY8.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H6AB
            TextBoxY9.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H6AD
            TextBoxY10.Text = JerseyFileReader.ReadByte()
            JerseyFileReader.BaseStream.Position = &H6AF
            ' This is the highest offset read anywhere in the handler.
            TextBoxY11.Text = JerseyFileReader.ReadByte()

            ' The reader is closed before tactic4.txt is written, as in the other branches.
            JerseyFileReader.Close()

            'Taktik Info schreiben
            Using myWriter1 As New StreamWriter(Application.StartupPath & "\data\tactic4.txt")
            ' An odd byte value gives a .5 result, so 91 is written as 45.5 in the current
            ' culture's format.
            myWriter1.WriteLine("X-Rotation Player2: " & CDbl(X2.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player2: " & CDbl(Y2.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player3: " & CDbl(X3.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player3: " & CDbl(Y3.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player4: " & CDbl(X4.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player4: " & CDbl(Y4.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player5: " & CDbl(X5.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player5: " & CDbl(Y5.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player6: " & CDbl(X6.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player6: " & CDbl(Y6.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player7: " & CDbl(X7.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player7: " & CDbl(Y7.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player8: " & CDbl(X8.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player8: " & CDbl(Y8.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player9: " & CDbl(X9.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player9: " & CDbl(Y9.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player10: " & CDbl(X10.Text) / 2)
            myWriter1.WriteLine("Y-Rotation Player10: " & CDbl(Y10.Text) / 2)
            myWriter1.WriteLine("X-Rotation Player11: " & CDbl(X11.Text) / 2)
            ' When this branch finishes, the handler returns. The text boxes keep the values of
            ' the last branch that ran.
            myWriter1.WriteLine("Y-Rotation Player11: " & CDbl(Y11.Text) / 2)

            End Using
        End If

    End Sub


End Class
