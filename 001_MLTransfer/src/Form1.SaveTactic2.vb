' Patches an existing backup file in place, one byte at a time, from values typed into the form.
' The file's path is the text in TextBoxPfadML with ".bak" appended. The Click handler first
' triggers ButtonKoordinatenSchreiben. It then writes twenty bytes at offsets 1300 to 1319, taken
' alternately from X2..X11 and Y2..Y11. Only when CheckBoxTactic2 is ticked does it also write the
' entries of the list box chosen by ComboBoxTactics2, starting at offset 1321. Finally it locks
' the tactic 2 controls, selects RadioButtonEditTactics3 and confirms only in direct-edit mode.
Imports System.IO  'Für die Datei-Ein-/Ausgabe
Imports ML_Transfer.Form1

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '***Pad Controls Part***
    Private Sub PictureBoxSaveTactic2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxSaveTactic2.Click
        ' CheckBoxLoadFormation stays unticked while ButtonKoordinatenSchreiben's handler and all
        ' the writes below run, and is ticked again near the end of this method.
        CheckBoxLoadFormation.Checked = False
        ' PerformClick raises that button's Click event synchronously, so its work is finished
        ' before the backup file is opened below; PerformClick does nothing when the button cannot
        ' be selected, for example when it is disabled.
        ButtonKoordinatenSchreiben.PerformClick()  'first saves the Saved Formation from dropdown
        '''''Save Formation
        '*** write xPos Formation for tactic 2****
        Dim Formation1 As BinaryWriter
        Dim Formation2 As BinaryWriter
        Dim Formation3 As BinaryWriter
        Dim Formation4 As BinaryWriter
        Dim Formation5 As BinaryWriter
        Dim Formation6 As BinaryWriter
        Dim Formation7 As BinaryWriter
        Dim Formation8 As BinaryWriter
        Dim Formation9 As BinaryWriter
        Dim Formation10 As BinaryWriter
        Dim Formation11 As BinaryWriter
        Dim Formation12 As BinaryWriter
        Dim Formation13 As BinaryWriter
        Dim Formation14 As BinaryWriter
        Dim Formation15 As BinaryWriter
        Dim Formation16 As BinaryWriter
        Dim Formation17 As BinaryWriter
        Dim Formation18 As BinaryWriter
        Dim Formation19 As BinaryWriter
        Dim Formation20 As BinaryWriter
        Dim PfadTemp As String
        ' The target is always the backup copy beside the chosen path, e.g. a path ending in data
        ' becomes data.bak.
        PfadTemp = TextBoxPfadML.Text & ".bak"
        ' FileMode.Open requires the .bak file to already exist, otherwise File.Open throws
        ' FileNotFoundException, and it does not truncate the file, so every byte other than the
        ' one written survives. Each of the twenty fixed writes opens its own stream, positions
        ' it, writes and closes it; closing flushes the byte before the next open.
        Formation1 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        ' Offsets follow a fixed pattern: for box pair n (n from 2 to 11) the X box lands at 1300
        ' + 2*(n-2) and the Y box one byte later, e.g. X5 goes to 1306 and Y5 to 1307.
        Formation1.BaseStream.Position = 1300
        Dim sch As Byte
        ' CByte throws InvalidCastException for text that is not a number, including an empty box,
        ' and OverflowException for values outside 0 to 255. Fractional input is rounded to the
        ' nearest even byte on a tie, e.g. "12.5" becomes 12. If a later conversion fails, bytes
        ' already written by earlier steps stay in the file.
        sch = CByte(X2.Text)
        ' BinaryWriter.Write(Byte) emits exactly one raw byte, overwriting the existing byte at
        ' the set position rather than inserting.
        Formation1.Write(sch)
        Formation1.Close()
        '*** write yPos Formation for tactic 2****
        Formation2 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation2.BaseStream.Position = 1301
        Dim sch2 As Byte
        ' Same conversion rules as above; the Y value always sits one byte after its X partner,
        ' here 1301 after 1300.
        sch2 = CByte(Y2.Text)
        Formation2.Write(sch2)
        Formation2.Close()
        '*** write xPos Formation for tactic 2****
        Formation3 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation3.BaseStream.Position = 1302
        Dim sch3 As Byte
        sch3 = CByte(X3.Text)
        Formation3.Write(sch3)
        Formation3.Close()
        '*** write yPos Formation for tactic 2****
        Formation4 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation4.BaseStream.Position = 1303
        Dim sch4 As Byte
        sch4 = CByte(Y3.Text)
        Formation4.Write(sch4)
        Formation4.Close()
        '*** write xPos Formation for tactic 2****
        Formation5 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation5.BaseStream.Position = 1304
        Dim sch5 As Byte
        sch5 = CByte(X4.Text)
        Formation5.Write(sch5)
        Formation5.Close()
        '*** write yPos Formation for tactic 2****
        Formation6 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation6.BaseStream.Position = 1305
        Dim sch6 As Byte
        sch6 = CByte(Y4.Text)
        Formation6.Write(sch6)
        Formation6.Close()
        '*** write xPos Formation for tactic 2****
        Formation7 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation7.BaseStream.Position = 1306
        Dim sch7 As Byte
        sch7 = CByte(X5.Text)
        Formation7.Write(sch7)
        Formation7.Close()
        '*** write yPos Formation for tactic 2****
        Formation8 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation8.BaseStream.Position = 1307
        Dim sch8 As Byte
        sch8 = CByte(Y5.Text)
        Formation8.Write(sch8)
        Formation8.Close()
        '*** write xPos Formation for tactic 2****
        Formation9 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation9.BaseStream.Position = 1308
        Dim sch9 As Byte
        sch9 = CByte(X6.Text)
        Formation9.Write(sch9)
        Formation9.Close()
        '*** write yPos Formation for tactic 2****
        Formation10 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation10.BaseStream.Position = 1309
        Dim sch10 As Byte
        sch10 = CByte(Y6.Text)
        Formation10.Write(sch10)
        Formation10.Close()
        '*** write xPos Formation for tactic 2****
        Formation11 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation11.BaseStream.Position = 1310
        Dim sch11 As Byte
        sch11 = CByte(X7.Text)
        Formation11.Write(sch11)
        Formation11.Close()
        '*** write yPos Formation for tactic 2****
        Formation12 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation12.BaseStream.Position = 1311
        Dim sch12 As Byte
        sch12 = CByte(Y7.Text)
        Formation12.Write(sch12)
        Formation12.Close()
        '*** write xPos Formation for tactic 2****
        Formation13 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation13.BaseStream.Position = 1312
        Dim sch13 As Byte
        sch13 = CByte(X8.Text)
        Formation13.Write(sch13)
        Formation13.Close()
        '*** write yPos Formation for tactic 2****
        Formation14 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation14.BaseStream.Position = 1313
        Dim sch14 As Byte
        sch14 = CByte(Y8.Text)
        Formation14.Write(sch14)
        Formation14.Close()
        '*** write xPos Formation for tactic 2****
        Formation15 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation15.BaseStream.Position = 1314
        Dim sch15 As Byte
        sch15 = CByte(X9.Text)
        Formation15.Write(sch15)
        Formation15.Close()
        '*** write yPos Formation for tactic 2****
        Formation16 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation16.BaseStream.Position = 1315
        Dim sch16 As Byte
        sch16 = CByte(Y9.Text)
        Formation16.Write(sch16)
        Formation16.Close()
        '*** write xPos Formation for tactic 2****
        Formation17 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation17.BaseStream.Position = 1316
        Dim sch17 As Byte
        sch17 = CByte(X10.Text)
        Formation17.Write(sch17)
        Formation17.Close()
        '*** write yPos Formation for tactic 2****
        Formation18 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation18.BaseStream.Position = 1317
        Dim sch18 As Byte
        sch18 = CByte(Y10.Text)
        Formation18.Write(sch18)
        Formation18.Close()
        '*** write xPos Formation for tactic 2****
        Formation19 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        Formation19.BaseStream.Position = 1318
        Dim sch19 As Byte
        sch19 = CByte(X11.Text)
        Formation19.Write(sch19)
        Formation19.Close()
        '*** write yPos Formation for tactic 2****
        Formation20 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
        ' Y11 fills 1319, the last of the twenty fixed bytes; nothing in this method writes offset
        ' 1320.
        Formation20.BaseStream.Position = 1319
        Dim sch20 As Byte
        sch20 = CByte(Y11.Text)
        Formation20.Write(sch20)
        Formation20.Close()
        '****Write Formations for Formation Dropdownlists****
        If CheckBoxTactic2.Checked = True Then
            ' SelectedIndex values 0 to 10 each pick one of eleven list boxes, handled by
            ' identical blocks that differ only in the box used. An index of -1 or above 10
            ' matches no block, and no list bytes are written. The index is not changed inside any
            ' block, so at most one block runs per click.
            If ComboBoxTactics2.SelectedIndex = 0 Then
                Dim Formation21 As BinaryWriter
                ' Unlike the fixed bytes above, one writer stays open for the whole list and is
                ' closed after the loop. With an empty list the loop body never runs and the file
                ' is opened and closed unchanged.
                Formation21 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
                For o = 0 To ListBox442.Items.Count - 1
                    ' In single-selection mode, selecting item o makes SelectedIndex equal o and
                    ' Text that item's text; afterwards the selection is left on the last item.
                    ListBox442.SetSelected(o, True) 'nicht löschen noch im Original drinn
                    Dim Wert21 As Integer
                    Dim Wert22 As Integer
                    ' Wert21 and Wert22 read the same index, so the inner loop runs exactly once,
                    ' with q equal to o.
                    Wert21 = ListBox442.SelectedIndex
                    Wert22 = ListBox442.SelectedIndex
                    For q = Wert21 To Wert22
                        ' Entry q goes to offset 1321 + q, e.g. the fourth entry (q = 3) lands at
                        ' 1324; a list of n entries fills 1321 through 1320 + n.
                        Formation21.BaseStream.Position = 1321 + q * 1
                        Dim sch1 As Byte
                        ' The item text must convert to a byte under the same CByte rules as the
                        ' coordinates, or the loop stops with an exception partway through.
                        sch1 = CByte(ListBox442.Text)
                        Formation21.Write(sch1)
                    Next
                Next
                ' Close disposes the writer and its FileStream, flushing the bytes written in the
                ' loop to the file.
                Formation21.Close()
            End If
            ' Each block from here on repeats the one above with a different list box and the same
            ' offsets, e.g. index 6 writes the entries of ListBox433 from 1321 onwards. Whichever
            ' list is chosen overwrites the same region.
            If ComboBoxTactics2.SelectedIndex = 1 Then
                Dim Formation21 As BinaryWriter
                Formation21 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
                For o = 0 To ListBox4312.Items.Count - 1
                    ListBox4312.SetSelected(o, True) 'nicht löschen noch im Original drinn
                    Dim Wert21 As Integer
                    Dim Wert22 As Integer
                    Wert21 = ListBox4312.SelectedIndex
                    Wert22 = ListBox4312.SelectedIndex
                    For q = Wert21 To Wert22
                        Formation21.BaseStream.Position = 1321 + q * 1
                        Dim sch1 As Byte
                        sch1 = CByte(ListBox4312.Text)
                        Formation21.Write(sch1)
                    Next
                Next
                Formation21.Close()
            End If
            If ComboBoxTactics2.SelectedIndex = 2 Then
                Dim Formation21 As BinaryWriter
                Formation21 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
                For o = 0 To ListBox4231.Items.Count - 1
                    ListBox4231.SetSelected(o, True) 'nicht löschen noch im Original drinn
                    Dim Wert21 As Integer
                    Dim Wert22 As Integer
                    Wert21 = ListBox4231.SelectedIndex
                    Wert22 = ListBox4231.SelectedIndex
                    For q = Wert21 To Wert22
                        Formation21.BaseStream.Position = 1321 + q * 1
                        Dim sch1 As Byte
                        sch1 = CByte(ListBox4231.Text)
                        Formation21.Write(sch1)
                    Next
                Next
                Formation21.Close()
            End If
            If ComboBoxTactics2.SelectedIndex = 3 Then
                Dim Formation21 As BinaryWriter
                Formation21 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
                For o = 0 To ListBox4213.Items.Count - 1
                    ListBox4213.SetSelected(o, True) 'nicht löschen noch im Original drinn
                    Dim Wert21 As Integer
                    Dim Wert22 As Integer
                    Wert21 = ListBox4213.SelectedIndex
                    Wert22 = ListBox4213.SelectedIndex
                    For q = Wert21 To Wert22
                        Formation21.BaseStream.Position = 1321 + q * 1
                        Dim sch1 As Byte
                        sch1 = CByte(ListBox4213.Text)
                        Formation21.Write(sch1)
                    Next
                Next
                Formation21.Close()
            End If
            If ComboBoxTactics2.SelectedIndex = 4 Then
                Dim Formation21 As BinaryWriter
                Formation21 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
                For o = 0 To ListBox4321.Items.Count - 1
                    ListBox4321.SetSelected(o, True) 'nicht löschen noch im Original drinn
                    Dim Wert21 As Integer
                    Dim Wert22 As Integer
                    Wert21 = ListBox4321.SelectedIndex
                    Wert22 = ListBox4321.SelectedIndex
                    For q = Wert21 To Wert22
                        Formation21.BaseStream.Position = 1321 + q * 1
                        Dim sch1 As Byte
                        sch1 = CByte(ListBox4321.Text)
                        Formation21.Write(sch1)
                    Next
                Next
                Formation21.Close()
            End If
            If ComboBoxTactics2.SelectedIndex = 5 Then
                Dim Formation21 As BinaryWriter
                Formation21 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
                For o = 0 To ListBox4123.Items.Count - 1
                    ListBox4123.SetSelected(o, True) 'nicht löschen noch im Original drinn
                    Dim Wert21 As Integer
                    Dim Wert22 As Integer
                    Wert21 = ListBox4123.SelectedIndex
                    Wert22 = ListBox4123.SelectedIndex
                    For q = Wert21 To Wert22
                        Formation21.BaseStream.Position = 1321 + q * 1
                        Dim sch1 As Byte
                        sch1 = CByte(ListBox4123.Text)
                        Formation21.Write(sch1)
                    Next
                Next
                Formation21.Close()
            End If
            If ComboBoxTactics2.SelectedIndex = 6 Then
                Dim Formation21 As BinaryWriter
                Formation21 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
                For o = 0 To ListBox433.Items.Count - 1
                    ListBox433.SetSelected(o, True) 'nicht löschen noch im Original drinn
                    Dim Wert21 As Integer
                    Dim Wert22 As Integer
                    Wert21 = ListBox433.SelectedIndex
                    Wert22 = ListBox433.SelectedIndex
                    For q = Wert21 To Wert22
                        Formation21.BaseStream.Position = 1321 + q * 1
                        Dim sch1 As Byte
                        sch1 = CByte(ListBox433.Text)
                        Formation21.Write(sch1)
                    Next
                Next
                Formation21.Close()
            End If
            If ComboBoxTactics2.SelectedIndex = 7 Then
                Dim Formation21 As BinaryWriter
                Formation21 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
                For o = 0 To ListBox3232.Items.Count - 1
                    ListBox3232.SetSelected(o, True) 'nicht löschen noch im Original drinn
                    Dim Wert21 As Integer
                    Dim Wert22 As Integer
                    Wert21 = ListBox3232.SelectedIndex
                    Wert22 = ListBox3232.SelectedIndex
                    For q = Wert21 To Wert22
                        Formation21.BaseStream.Position = 1321 + q * 1
                        Dim sch1 As Byte
                        sch1 = CByte(ListBox3232.Text)
                        Formation21.Write(sch1)
                    Next
                Next
                Formation21.Close()
            End If
            If ComboBoxTactics2.SelectedIndex = 8 Then
                Dim Formation21 As BinaryWriter
                Formation21 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
                For o = 0 To ListBox3142.Items.Count - 1
                    ListBox3142.SetSelected(o, True) 'nicht löschen noch im Original drinn
                    Dim Wert21 As Integer
                    Dim Wert22 As Integer
                    Wert21 = ListBox3142.SelectedIndex
                    Wert22 = ListBox3142.SelectedIndex
                    For q = Wert21 To Wert22
                        Formation21.BaseStream.Position = 1321 + q * 1
                        Dim sch1 As Byte
                        sch1 = CByte(ListBox3142.Text)
                        Formation21.Write(sch1)
                    Next
                Next
                Formation21.Close()
            End If
            If ComboBoxTactics2.SelectedIndex = 9 Then
                Dim Formation21 As BinaryWriter
                Formation21 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
                For o = 0 To ListBox3223.Items.Count - 1
                    ListBox3223.SetSelected(o, True) 'nicht löschen noch im Original drinn
                    Dim Wert21 As Integer
                    Dim Wert22 As Integer
                    Wert21 = ListBox3223.SelectedIndex
                    Wert22 = ListBox3223.SelectedIndex
                    For q = Wert21 To Wert22
                        Formation21.BaseStream.Position = 1321 + q * 1
                        Dim sch1 As Byte
                        sch1 = CByte(ListBox3223.Text)
                        Formation21.Write(sch1)
                    Next
                Next
                Formation21.Close()
            End If
            If ComboBoxTactics2.SelectedIndex = 10 Then
                Dim Formation21 As BinaryWriter
                Formation21 = New BinaryWriter(File.Open(PfadTemp, FileMode.Open))
                For o = 0 To ListBox5221.Items.Count - 1
                    ListBox5221.SetSelected(o, True) 'nicht löschen noch im Original drinn
                    Dim Wert21 As Integer
                    Dim Wert22 As Integer
                    Wert21 = ListBox5221.SelectedIndex
                    Wert22 = ListBox5221.SelectedIndex
                    For q = Wert21 To Wert22
                        Formation21.BaseStream.Position = 1321 + q * 1
                        Dim sch1 As Byte
                        sch1 = CByte(ListBox5221.Text)
                        Formation21.Write(sch1)
                    Next
                Next
                Formation21.Close()
            End If
            CheckBoxTactic2.Checked = False
        End If
        ' These two controls are left disabled after the save; nothing in this method enables them
        ' again.
        ComboBoxTactics2.Enabled = False
        RadioButtonEditTactics2.Enabled = False
        ' Ticking CheckBoxLoadFormation again closes the bracket opened at the start of the
        ' method, before RadioButtonEditTactics3 is selected.
        CheckBoxLoadFormation.Checked = True
        RadioButtonEditTactics3.Checked = True
        ' Confirmation depends on CheckBoxDirectFormationEdit. When it is ticked, it is cleared
        ' and the message box is shown. Otherwise the method returns silently. Either way every
        ' write above has already completed.
        If CheckBoxDirectFormationEdit.Checked = True Then
            CheckBoxDirectFormationEdit.Checked = False
        Else
            Exit Sub
        End If
        ' MessageBox.Show blocks until the user presses OK, and its return value is not used.
        MessageBox.Show("Tactics 2 saved...", "Done...", MessageBoxButtons.OK)

    End Sub

End Class
