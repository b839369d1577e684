' Handles the save action for the first tactic by patching single bytes in place inside the team
' file whose path is TextBoxPfadML plus ".bak". Before writing, it clears the load-formation
' checkbox and triggers the coordinate-write button. It then stores twenty coordinate bytes, X and
' Y for positions 2 through 11, at offsets 1104 to 1123. When CheckBoxTactic1 is ticked, it also
' copies every item of one of eleven list boxes, chosen by ComboBoxTactics1, into consecutive
' bytes starting at offset 1125. Finally it resets the tactic controls and shows a confirmation
' only when direct formation editing was switched on.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each coordinate is opened, positioned, written and closed on its own. If a conversion fails
    ''' part way through, the bytes written before it are already in the file and the later ones
    ''' keep their old values.
    ''' </summary>
    Private Sub PictureBoxSaveTactic1_Click(sender As Object, e As EventArgs) Handles PictureBoxSaveTactic1.Click
        ' The checkbox stays cleared while the coordinate button's handler and the writes below
        ' run. It is set back to True after the tactic block.
        CheckBoxLoadFormation.Checked = False
        ' PerformClick raises the button's Click event synchronously, so that handler has finished
        ' before the first byte here is written.
        ButtonKoordinatenSchreiben.PerformClick()

        ' 1104 - 1123 Koordinaten Hauptteam

        Dim XT2Schreiben As System.IO.BinaryWriter
        Dim YT2Schreiben As System.IO.BinaryWriter
        Dim XT3Schreiben As System.IO.BinaryWriter
        Dim YT3Schreiben As System.IO.BinaryWriter

        ' Writers for X and Y of positions 4 through 11. Like those above, each one writes exactly
        ' one byte and is closed straight after.
        Dim XT4Schreiben1 As System.IO.BinaryWriter
        Dim YT4Schreiben2 As System.IO.BinaryWriter
        Dim XT5Schreiben As System.IO.BinaryWriter
        Dim YT5Schreiben2 As System.IO.BinaryWriter
        Dim XT6Schreiben As System.IO.BinaryWriter
        Dim YT6Schreiben2 As System.IO.BinaryWriter
        Dim XT7Schreiben As System.IO.BinaryWriter
        Dim YT7Schreiben2 As System.IO.BinaryWriter
        Dim XT8Schreiben As System.IO.BinaryWriter
        Dim YT8Schreiben2 As System.IO.BinaryWriter
        Dim XT9Schreiben As System.IO.BinaryWriter
        Dim YT9Schreiben2 As System.IO.BinaryWriter
        Dim XT10Schreiben As System.IO.BinaryWriter
        Dim YT10Schreiben2 As System.IO.BinaryWriter
        Dim XT11Schreiben As System.IO.BinaryWriter
        Dim YT11Schreiben2 As System.IO.BinaryWriter

        ' Every write below targets this backup path, not the path in the text box itself.
        ' File.Open with FileMode.Open requires the file to exist and throws FileNotFoundException
        ' otherwise. Writing at a position inside the file overwrites bytes without changing its
        ' length.
        Dim pfadteam As String = TextBoxPfadML.Text + ".bak"

        'X2
        XT2Schreiben = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        ' Coordinates alternate X then Y for each position. X of position n sits at 1104 + 2*(n -
        ' 2) and Y at the next byte, so X5 lands at 1104 + 6 = 1110 and Y5 at 1111.
        XT2Schreiben.BaseStream.Position = 1104
        ' Assigning Text to a Byte uses Visual Basic's implicit string conversion: "37" becomes
        ' 37, non-numeric text throws InvalidCastException, and numbers outside 0 to 255 throw
        ' OverflowException. Each coordinate text box must therefore hold a number in byte range.
        Dim X2puffer As Byte = X2.Text
        ' BinaryWriter.Write(Byte) emits exactly one byte, so each coordinate occupies a single
        ' offset.
        XT2Schreiben.Write(X2puffer)
        ' Closing flushes the byte and releases the file before the next writer opens the same
        ' path.
        XT2Schreiben.Close()
        'Y2
        YT2Schreiben = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        ' Y2 goes to 1105, immediately after X2, following the X-then-Y pairing.
        YT2Schreiben.BaseStream.Position = 1105
        Dim Y2puffer As Byte = Y2.Text
        YT2Schreiben.Write(Y2puffer)
        YT2Schreiben.Close()
        'X3
        XT3Schreiben = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        XT3Schreiben.BaseStream.Position = 1106
        Dim X3puffer As Byte = X3.Text
        XT3Schreiben.Write(X3puffer)
        XT3Schreiben.Close()
        'Y3
        YT3Schreiben = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        YT3Schreiben.BaseStream.Position = 1107
        Dim Y3puffer As Byte = Y3.Text
        YT3Schreiben.Write(Y3puffer)
        YT3Schreiben.Close()

        'X4
        XT4Schreiben1 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        ' Positions 4 and up repeat the same open, seek, convert, write, close pattern; only the
        ' offset and the source text box change.
        XT4Schreiben1.BaseStream.Position = 1108
        Dim X4puffer As Byte = X4.Text
        XT4Schreiben1.Write(X4puffer)
        XT4Schreiben1.Close()
        'Y4
        YT4Schreiben2 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        YT4Schreiben2.BaseStream.Position = 1109
        Dim Y4puffer As Byte = Y4.Text
        YT4Schreiben2.Write(Y4puffer)
        YT4Schreiben2.Close()
        'X5
        XT5Schreiben = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        XT5Schreiben.BaseStream.Position = 1110
        Dim X5puffer As Byte = X5.Text
        XT5Schreiben.Write(X5puffer)
        XT5Schreiben.Close()
        'Y5
        YT5Schreiben2 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        YT5Schreiben2.BaseStream.Position = 1111
        Dim Y5puffer As Byte = Y5.Text
        YT5Schreiben2.Write(Y5puffer)
        YT5Schreiben2.Close()
        'X6
        XT6Schreiben = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        XT6Schreiben.BaseStream.Position = 1112
        Dim X6puffer As Byte = X6.Text
        XT6Schreiben.Write(X6puffer)
        XT6Schreiben.Close()
        'Y6
        YT6Schreiben2 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        YT6Schreiben2.BaseStream.Position = 1113
        Dim Y6puffer As Byte = Y6.Text
        YT6Schreiben2.Write(Y6puffer)
        YT6Schreiben2.Close()
        'X7
        XT7Schreiben = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        XT7Schreiben.BaseStream.Position = 1114
        Dim X7puffer As Byte = X7.Text
        XT7Schreiben.Write(X7puffer)
        XT7Schreiben.Close()
        'Y7
        YT7Schreiben2 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        YT7Schreiben2.BaseStream.Position = 1115
        Dim Y7puffer As Byte = Y7.Text
        YT7Schreiben2.Write(Y7puffer)
        YT7Schreiben2.Close()
        'X8
        XT8Schreiben = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        XT8Schreiben.BaseStream.Position = 1116
        Dim X8puffer As Byte = X8.Text
        XT8Schreiben.Write(X8puffer)
        XT8Schreiben.Close()
        'Y8
        YT8Schreiben2 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        YT8Schreiben2.BaseStream.Position = 1117
        Dim Y8puffer As Byte = Y8.Text
        YT8Schreiben2.Write(Y8puffer)
        YT8Schreiben2.Close()
        'X9
        XT9Schreiben = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        XT9Schreiben.BaseStream.Position = 1118
        Dim X9puffer As Byte = X9.Text
        XT9Schreiben.Write(X9puffer)
        XT9Schreiben.Close()
        'Y9
        YT9Schreiben2 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        YT9Schreiben2.BaseStream.Position = 1119
        Dim Y9puffer As Byte = Y9.Text
        YT9Schreiben2.Write(Y9puffer)
        YT9Schreiben2.Close()
        'X10
        XT10Schreiben = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        XT10Schreiben.BaseStream.Position = 1120
        Dim X10puffer As Byte = X10.Text
        XT10Schreiben.Write(X10puffer)
        XT10Schreiben.Close()
        'Y10
        YT10Schreiben2 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        YT10Schreiben2.BaseStream.Position = 1121
        Dim Y10puffer As Byte = Y10.Text
        YT10Schreiben2.Write(Y10puffer)
        YT10Schreiben2.Close()
        'X11
        XT11Schreiben = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        ' X11 goes to 1104 + 2*9 = 1122, the last X in the block.
        XT11Schreiben.BaseStream.Position = 1122
        Dim X11puffer As Byte = X11.Text
        XT11Schreiben.Write(X11puffer)
        XT11Schreiben.Close()
        'Y11
        YT11Schreiben2 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
        ' Y11 at 1123 ends the twenty-byte coordinate block. Offset 1124 is not written by this
        ' handler, and the tactic list starts at 1125.
        YT11Schreiben2.BaseStream.Position = 1123
        Dim Y11puffer As Byte = Y11.Text
        YT11Schreiben2.Write(Y11puffer)
        YT11Schreiben2.Close()

        ' The tactic list is written only when CheckBoxTactic1 is ticked; otherwise only the
        ' coordinates are saved before the reset below.
        If CheckBoxTactic1.Checked = True Then
            ' SelectedIndex picks which of eleven list boxes, indices 0 through 10, supplies the
            ' bytes. The Ifs are independent, but a single index can match only one of them. Any
            ' other index, including -1 when nothing is selected, writes no tactic bytes.
            If ComboBoxTactics1.SelectedIndex = 0 Then
                Dim ListBoxsicherungSchreiben As System.IO.BinaryWriter
                ' Unlike the coordinate writes, one writer stays open across the whole list and is
                ' closed after the last item.
                ListBoxsicherungSchreiben = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
                ' Walks every item in list order. A list with no items leaves the offsets from
                ' 1125 on untouched.
                For index As Integer = 0 To ListBox442.Items.Count - 1
                    ' Selecting the item makes it the current selection, so SelectedIndex and Text
                    ' below refer to it when the list allows one selection at a time. After the
                    ' loop, the last item remains selected in the list box.
                    ListBox442.SetSelected(index, True)
                    ' The loop bounds are both SelectedIndex, so the body runs exactly once per
                    ' item.
                    For surentaktik As Integer = ListBox442.SelectedIndex To ListBox442.SelectedIndex
                        ' Item i goes to offset 1125 + i, so a list of three items fills 1125,
                        ' 1126 and 1127.
                        ListBoxsicherungSchreiben.BaseStream.Position = 1125 + surentaktik * 1
                        ' The item text must convert to a byte just like the coordinate fields. A
                        ' conversion error leaves the loop, and the remaining items are not
                        ' written.
                        Dim ListBoxTP1puffer As Byte = ListBox442.Text
                        ListBoxsicherungSchreiben.Write(ListBoxTP1puffer)
                    Next
                Next
                ' Closing flushes all buffered item bytes to the file.
                ListBoxsicherungSchreiben.Close()
            End If
            ' Index 1 repeats the same scheme with ListBox4312, writing from the same base offset
            ' 1125.
            If ComboBoxTactics1.SelectedIndex = 1 Then
                Dim ListBoxsicherungSchreiben2 As System.IO.BinaryWriter
                ListBoxsicherungSchreiben2 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
                For index6 As Integer = 0 To ListBox4312.Items.Count - 1
                    ListBox4312.SetSelected(index6, True)
                    For surentaktik2 As Integer = ListBox4312.SelectedIndex To ListBox4312.SelectedIndex
                        ListBoxsicherungSchreiben2.BaseStream.Position = 1125 + surentaktik2 * 1
                        Dim ListBoxTP2puffer As Byte = ListBox4312.Text
                        ListBoxsicherungSchreiben2.Write(ListBoxTP2puffer)
                    Next
                Next
                ListBoxsicherungSchreiben2.Close()
            End If
            ' Indices 2 through 10 follow the same pattern, each with its own list box but the
            ' same base offset. The list's length decides how many bytes after 1125 are
            ' overwritten, so a shorter list leaves any later bytes from an earlier, longer save
            ' in place.
            If ComboBoxTactics1.SelectedIndex = 2 Then
                Dim ListBoxsicherungSchreiben3 As System.IO.BinaryWriter
                ListBoxsicherungSchreiben3 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
                For index15 As Integer = 0 To ListBox4231.Items.Count - 1
                    ListBox4231.SetSelected(index15, True)
                    For surentaktik3 As Integer = ListBox4231.SelectedIndex To ListBox4231.SelectedIndex
                        ListBoxsicherungSchreiben3.BaseStream.Position = 1125 + surentaktik3 * 1
                        Dim ListBoxTP3puffer As Byte = ListBox4231.Text
                        ListBoxsicherungSchreiben3.Write(ListBoxTP3puffer)
                    Next
                Next
                ListBoxsicherungSchreiben3.Close()
            End If
            If ComboBoxTactics1.SelectedIndex = 3 Then
                Dim ListBoxsicherungSchreiben4 As System.IO.BinaryWriter
                ListBoxsicherungSchreiben4 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
                For index24 As Integer = 0 To ListBox4213.Items.Count - 1
                    ListBox4213.SetSelected(index24, True)
                    For surentaktik4 As Integer = ListBox4213.SelectedIndex To ListBox4213.SelectedIndex
                        ListBoxsicherungSchreiben4.BaseStream.Position = 1125 + surentaktik4 * 1
                        Dim ListBoxTP4puffer As Byte = ListBox4213.Text
                        ListBoxsicherungSchreiben4.Write(ListBoxTP4puffer)
                    Next
                Next
                ListBoxsicherungSchreiben4.Close()
            End If
            If ComboBoxTactics1.SelectedIndex = 4 Then
                Dim ListBoxsicherungSchreiben5 As System.IO.BinaryWriter
                ListBoxsicherungSchreiben5 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
                For index33 As Integer = 0 To ListBox4321.Items.Count - 1
                    ListBox4321.SetSelected(index33, True)
                    For surentaktik5 As Integer = ListBox4321.SelectedIndex To ListBox4321.SelectedIndex
                        ListBoxsicherungSchreiben5.BaseStream.Position = 1125 + surentaktik5 * 1
                        Dim ListBoxTP5puffer As Byte = ListBox4321.Text
                        ListBoxsicherungSchreiben5.Write(ListBoxTP5puffer)
                    Next
                Next
                ListBoxsicherungSchreiben5.Close()
            End If
            If ComboBoxTactics1.SelectedIndex = 5 Then
                Dim ListBoxsicherungSchreiben6 As System.IO.BinaryWriter
                ListBoxsicherungSchreiben6 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
                For index42 As Integer = 0 To ListBox4123.Items.Count - 1
                    ListBox4123.SetSelected(index42, True)
                    For surentaktik6 As Integer = ListBox4123.SelectedIndex To ListBox4123.SelectedIndex
                        ListBoxsicherungSchreiben6.BaseStream.Position = 1125 + surentaktik6 * 1
                        Dim ListBoxTP6puffer As Byte = ListBox4123.Text
                        ListBoxsicherungSchreiben6.Write(ListBoxTP6puffer)
                    Next
                Next
                ListBoxsicherungSchreiben6.Close()
            End If
            If ComboBoxTactics1.SelectedIndex = 6 Then
                Dim ListBoxsicherungSchreiben7 As System.IO.BinaryWriter
                ListBoxsicherungSchreiben7 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
                For index51 As Integer = 0 To ListBox433.Items.Count - 1
                    ListBox433.SetSelected(index51, True)
                    For surentaktik7 As Integer = ListBox433.SelectedIndex To ListBox433.SelectedIndex
                        ListBoxsicherungSchreiben7.BaseStream.Position = 1125 + surentaktik7 * 1
                        Dim ListBoxTP7puffer As Byte = ListBox433.Text
                        ListBoxsicherungSchreiben7.Write(ListBoxTP7puffer)
                    Next
                Next
                ListBoxsicherungSchreiben7.Close()
            End If
            If ComboBoxTactics1.SelectedIndex = 7 Then
                Dim ListBoxsicherungSchreiben8 As System.IO.BinaryWriter
                ListBoxsicherungSchreiben8 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
                For index60 As Integer = 0 To ListBox3232.Items.Count - 1
                    ListBox3232.SetSelected(index60, True)
                    For surentaktik8 As Integer = ListBox3232.SelectedIndex To ListBox3232.SelectedIndex
                        ListBoxsicherungSchreiben8.BaseStream.Position = 1125 + surentaktik8 * 1
                        Dim ListBoxTP8puffer As Byte = ListBox3232.Text
                        ListBoxsicherungSchreiben8.Write(ListBoxTP8puffer)
                    Next
                Next
                ListBoxsicherungSchreiben8.Close()
            End If
            If ComboBoxTactics1.SelectedIndex = 8 Then
                Dim ListBoxsicherungSchreiben9 As System.IO.BinaryWriter
                ListBoxsicherungSchreiben9 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
                For index69 As Integer = 0 To ListBox3142.Items.Count - 1
                    ListBox3142.SetSelected(index69, True)
                    For surentaktik9 As Integer = ListBox3142.SelectedIndex To ListBox3142.SelectedIndex
                        ListBoxsicherungSchreiben9.BaseStream.Position = 1125 + surentaktik9 * 1
                        Dim ListBoxTP9puffer As Byte = ListBox3142.Text
                        ListBoxsicherungSchreiben9.Write(ListBoxTP9puffer)
                    Next
                Next
                ListBoxsicherungSchreiben9.Close()
            End If
            If ComboBoxTactics1.SelectedIndex = 9 Then
                Dim ListBoxsicherungSchreiben10 As System.IO.BinaryWriter
                ListBoxsicherungSchreiben10 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
                For index78 As Integer = 0 To ListBox3223.Items.Count - 1
                    ListBox3223.SetSelected(index78, True)
                    For surentaktik10 As Integer = ListBox3223.SelectedIndex To ListBox3223.SelectedIndex
                        ListBoxsicherungSchreiben10.BaseStream.Position = 1125 + surentaktik10 * 1
                        Dim ListBoxTP10puffer As Byte = ListBox3223.Text
                        ListBoxsicherungSchreiben10.Write(ListBoxTP10puffer)
                    Next
                Next
                ListBoxsicherungSchreiben10.Close()
            End If
            ' Index 10, the last case handled, reads from ListBox5221.
            If ComboBoxTactics1.SelectedIndex = 10 Then
                Dim ListBoxsicherungSchreiben11 As System.IO.BinaryWriter
                ListBoxsicherungSchreiben11 = New System.IO.BinaryWriter(System.IO.File.Open(pfadteam, System.IO.FileMode.Open))
                For index87 As Integer = 0 To ListBox5221.Items.Count - 1
                    ListBox5221.SetSelected(index87, True)
                    For surentaktik11 As Integer = ListBox5221.SelectedIndex To ListBox5221.SelectedIndex
                        ListBoxsicherungSchreiben11.BaseStream.Position = 1125 + surentaktik11 * 1
                        Dim ListBoxTP11puffer As Byte = ListBox5221.Text
                        ListBoxsicherungSchreiben11.Write(ListBoxTP11puffer)
                    Next
                Next
                ListBoxsicherungSchreiben11.Close()
            End If
            ' Clearing the checkbox means the next save writes only coordinates unless it is
            ' ticked again.
            CheckBoxTactic1.Checked = False
        End If

        ' After saving, the tactic-1 selectors are disabled and the second tactic's radio button
        ' is selected.
        ComboBoxTactics1.Enabled = False
        RadioButtonEditTactics1.Enabled = False
        ' This restores the checkbox that was cleared at the start of the handler.
        CheckBoxLoadFormation.Checked = True
        RadioButtonEditTactics2.Checked = True
        ' The confirmation depends on CheckBoxDirectFormationEdit. When it is ticked, it is
        ' cleared and the message follows. When it is unticked, the handler exits here without a
        ' message, even though all the bytes were already written.
        If CheckBoxDirectFormationEdit.Checked = True Then
            CheckBoxDirectFormationEdit.Checked = False
        Else
            Exit Sub
        End If

        ' This line is reached only on the direct-edit path, and the dialog offers only an OK
        ' button.
        MessageBox.Show("Tactics 1 saved...", "Done...", MessageBoxButtons.OK)
    End Sub

End Class
