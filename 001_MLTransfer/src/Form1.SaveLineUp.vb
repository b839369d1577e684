Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a transfer image from the backup save, stores seven single-byte settings in the
    ''' backup, then writes the image back into the backup at 2176. Every read and write here uses
    ''' TextBoxPfadML.Text + ".bak". The file named by the text box itself is never opened.
    ''' </summary>
    Private Sub ButtonSaveFormation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveFormation.Click
        ' Overwrite resets transfer.bin to the dummy1.bin template on every click. Regions no slot
        ' writes therefore keep template bytes, not leftovers from an earlier click. The
        ' FileMode.Open calls below do not create the file, so it must exist first.
        My.Computer.FileSystem.CopyFile(Application.StartupPath & "\data\dummy1.bin", Application.StartupPath & "\data\transfer.bin", True)
        ' Starting value for the loop counter. At 0 every item is visited from the first one on. A
        ' larger start would skip the leading items, and their slots in transfer.bin would keep
        ' the template bytes copied just above.
        Dim z As Integer = 0

        ' Runs once per list item. With an empty list the body never runs and dummy_sorted.bin is
        ' never created.
        For i As Integer = z To Me.ListBoxOffsetsUebertrag.Items.Count - 1

            ' The blocks below key on SelectedIndex and read Text, so they rely on this call
            ' making item i the selected item. Item i's text gives the source offset, and i itself
            ' picks the destination.
            Me.ListBoxOffsetsUebertrag.SetSelected(i, True)
            ' Read again for each item. The backup is written only after the loop, so every block
            ' comes from the backup as it stood before this click. This holds even when a source
            ' offset falls inside the range rewritten from 2176 onward.
            DummyML = System.IO.File.ReadAllBytes(Me.TextBoxPfadML.Text + ".bak")

            ' The slot blocks for indexes 0 to 30 differ only in destination, which is always
            ' SelectedIndex × 228. Slots therefore lie back to back in transfer.bin. An item at
            ' index 31 or above matches no block and is skipped without notice.
            If ListBoxOffsetsUebertrag.SelectedIndex = 0 Then
                ' Implicit String-to-Integer conversion, so the item text must be a decimal byte
                ' offset. Non-numeric text throws InvalidCastException.
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                ' Slot size in bytes. The same 228 is the stride behind the fixed Position values
                ' of all 31 blocks. Changing it here without recomputing every position would make
                ' slots overlap or leave gaps. With 228, slot 1 ends at 455 and slot 2 starts at
                ' 456.
                Dim length As Integer = 228
                ' A VB array bound is the upper index, not the element count, so length - 1 gives
                ' exactly 228 elements, the same count BlockCopy copies.
                Dim buffer(length - 1) As Byte

                ' Needs a non-negative offset with offset + 228 inside the backup's length;
                ' otherwise BlockCopy throws. The throw ends the save before any byte of the
                ' backup is changed, though transfer.bin may already hold earlier slots.
                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                ' After this round trip through dummy_sorted.bin, dummy holds the same 228 bytes
                ' as buffer. Every slot overwrites this file, and it is deleted after the loop.
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                ' dummy is not declared in this method, so it still holds the bytes of the last
                ' slot written after the click ends. ReadAllBytes sizes the array from the file,
                ' which here is always 228 bytes.
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                ' FileMode.Open neither truncates nor appends. Only the 228 bytes at the set
                ' position change, and the rest of transfer.bin is kept.
                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 0 destination: 0 × 228 = 0.
                kw.BaseStream.Position = 0
                ' Write with a Byte array writes the raw bytes with no length prefix. The slot
                ' therefore takes exactly dummy's 228 bytes, and the stream position moves on to
                ' 228.
                kw.Write(dummy)
                ' Close also closes the FileStream and releases the file. File.Open with only a
                ' mode opens read/write with no sharing, so a writer left open would make the next
                ' slot's File.Open on transfer.bin fail.
                kw.Close()
            End If

            ' These are separate If blocks, not ElseIf, so all 31 tests run on every pass. Only
            ' the test equal to the current SelectedIndex matches, because nothing inside a block
            ' changes the selection.
            If ListBoxOffsetsUebertrag.SelectedIndex = 1 Then
                ' Each block declares its own index, length and buffer. They are scoped to their
                ' If block, which is why the same names can recur in every block without clashing.
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                ' The source offset comes from the item's text and the destination from the item's
                ' position in the list. Two items with the same text copy the same backup bytes
                ' into two different slots.
                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 1 destination: 1 × 228 = 228, covering bytes 228 to 455, directly after
                ' slot 0.
                kw.BaseStream.Position = 228
                kw.Write(dummy)
                kw.Close()
            End If

            ' With the list box in single-selection mode, SetSelected(i, True) clears the previous
            ' selection. SelectedIndex therefore equals i on each pass, and the last item stays
            ' selected after the loop.
            If ListBoxOffsetsUebertrag.SelectedIndex = 2 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                ' Worked case: item 2 with text "100" copies backup bytes 100 to 327 into transfer
                ' bytes 456 to 683. The final write then places them at backup 2632 to 2859.
                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 2 destination: 2 × 228 = 456, ending at 683.
                kw.BaseStream.Position = 456
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 3 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                ' WriteAllBytes creates dummy_sorted.bin when it is missing and replaces the whole
                ' file otherwise. The file therefore never holds more than the current slot's 228
                ' bytes.
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 3 destination: 3 × 228 = 684, covering 684 to 911.
                kw.BaseStream.Position = 684
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 4 Then
                ' Item text with a fraction is rounded on conversion, with halves going to the
                ' even neighbour. Text "40.5" therefore reads from offset 40.
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 4 destination: 4 × 228 = 912, covering 912 to 1139. Slot 5 starts right
                ' after it.
                kw.BaseStream.Position = 912
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 5 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 5 destination: 5 × 228 = 1140, covering bytes 1140 to 1367.
                kw.BaseStream.Position = 1140
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 6 Then
                ' An offset of 0 is valid and copies the backup's first 228 bytes, 0 to 227.
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 6 destination: 6 × 228 = 1368, covering 1368 to 1595.
                kw.BaseStream.Position = 1368
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 7 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 7 destination: 7 × 228 = 1596, covering 1596 to 1823.
                kw.BaseStream.Position = 1596
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 8 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 8 destination: 8 × 228 = 1824, covering 1824 to 2051.
                kw.BaseStream.Position = 1824
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 9 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 9 destination: 9 × 228 = 2052, covering 2052 to 2279. In the backup these
                ' bytes land at 4228 to 4455.
                kw.BaseStream.Position = 2052
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 10 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 10 destination: 10 × 228 = 2280, covering 2280 to 2507. A FileStream allows
                ' a position past its end. When the template is shorter than a slot's destination,
                ' the write extends transfer.bin up to that slot's last byte.
                kw.BaseStream.Position = 2280
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 11 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 11 destination: 11 × 228 = 2508, covering 2508 to 2735.
                kw.BaseStream.Position = 2508
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 12 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 12 destination: 12 × 228 = 2736, covering 2736 to 2963.
                kw.BaseStream.Position = 2736
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 13 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 13 destination: 13 × 228 = 2964, covering 2964 to 3191.
                kw.BaseStream.Position = 2964
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 14 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                ' If writing dummy_sorted.bin throws, the loop ends here and this slot never
                ' reaches transfer.bin. The backup is still unchanged at that point.
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 14 destination: 14 × 228 = 3192, covering 3192 to 3419.
                kw.BaseStream.Position = 3192
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 15 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 15 destination: 15 × 228 = 3420, covering 3420 to 3647.
                kw.BaseStream.Position = 3420
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 16 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 16 destination: 16 × 228 = 3648, covering 3648 to 3875.
                kw.BaseStream.Position = 3648
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 17 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 17 destination: 17 × 228 = 3876, covering 3876 to 4103.
                kw.BaseStream.Position = 3876
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 18 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 18 destination: 18 × 228 = 4104, covering 4104 to 4331.
                kw.BaseStream.Position = 4104
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 19 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 19 destination: 19 × 228 = 4332, covering 4332 to 4559.
                kw.BaseStream.Position = 4332
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 20 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 20 destination: 20 × 228 = 4560, covering 4560 to 4787. These bytes end up
                ' at backup 6736 to 6963.
                kw.BaseStream.Position = 4560
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 21 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 21 destination: 21 × 228 = 4788, covering 4788 to 5015.
                kw.BaseStream.Position = 4788
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 22 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 22 destination: 22 × 228 = 5016, covering 5016 to 5243.
                kw.BaseStream.Position = 5016
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 23 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 23 destination: 23 × 228 = 5244, covering 5244 to 5471.
                kw.BaseStream.Position = 5244
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 24 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                ' Worked case: item 24 whose text is "9000" needs a backup of at least 9228 bytes,
                ' because BlockCopy reads bytes 9000 to 9227.
                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 24 destination: 24 × 228 = 5472, covering 5472 to 5699.
                kw.BaseStream.Position = 5472
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 25 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 25 destination: 25 × 228 = 5700, covering 5700 to 5927.
                kw.BaseStream.Position = 5700
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 26 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 26 destination: 26 × 228 = 5928, covering 5928 to 6155.
                kw.BaseStream.Position = 5928
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 27 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                ' DummyML is not declared in this method. When the list had items, it still holds
                ' the backup as it stood before this click's settings and transfer writes, after
                ' the click ends.
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 27 destination: 27 × 228 = 6156, covering 6156 to 6383.
                kw.BaseStream.Position = 6156
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 28 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 28 destination: 28 × 228 = 6384, covering 6384 to 6611.
                kw.BaseStream.Position = 6384
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 29 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Slot 29 destination: 29 × 228 = 6612, covering 6612 to 6839, which in the backup
                ' becomes 8788 to 9015. Slot 30 starts at 6840.
                kw.BaseStream.Position = 6612
                kw.Write(dummy)
                kw.Close()
            End If

            If ListBoxOffsetsUebertrag.SelectedIndex = 30 Then
                Dim index As Integer = Me.ListBoxOffsetsUebertrag.Text
                Dim length As Integer = 228
                Dim buffer(length - 1) As Byte

                System.Buffer.BlockCopy(DummyML, index, buffer, 0, length)
                System.IO.File.WriteAllBytes(Application.StartupPath & "\data\dummy_sorted.bin", buffer)
                dummy = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\dummy_sorted.bin")

                Dim kw As New System.IO.BinaryWriter(System.IO.File.Open(Application.StartupPath & "\data\transfer.bin", System.IO.FileMode.Open))
                ' Last slot: 30 × 228 = 6840, ending at byte 7067. Slots 0 to 30 together fill 31
                ' × 228 = 7068 bytes.
                kw.BaseStream.Position = 6840
                kw.Write(dummy)
                kw.Close()
            End If

        Next

        ' From here on the backup itself is changed. Seven single bytes go to consecutive offsets
        ' 1092 to 1098, in the order of the text boxes below. All lie below 2176, so the transfer
        ' write at the end never overlaps them.
        Dim offsetFS As String = Me.TextBoxPfadML.Text & ".bak"
        ' File.Open with only a mode opens read/write with no sharing. Each of the seven writers
        ' is closed before the next one opens the same file, so they never contend. With an empty
        ' list this is the first access to the backup, so a missing backup throws
        ' FileNotFoundException here.
        Dim kw6 As New System.IO.BinaryWriter(System.IO.File.Open(offsetFS, System.IO.FileMode.Open))
        ' First of the seven settings: the value from TextBoxShortFK goes to 1092.
        kw6.BaseStream.Position = 1092
        ' CByte accepts only 0 to 255 after rounding, with halves going to the even neighbour: 2.5
        ' gives 2. A value outside that range throws OverflowException, and non-numeric text
        ' throws InvalidCastException. A throw at any of the seven leaves the earlier bytes
        ' written and skips the rest. It also leaves transfer.bin and dummy_sorted.bin on disk.
        Dim buffer16 As Byte = CByte(TextBoxShortFK.Text)
        ' Write(Byte) writes exactly one byte. A wider type here would also overwrite the
        ' neighbouring offsets.
        kw6.Write(buffer16)
        ' Closing flushes the single byte to disk and frees the backup for the next writer, which
        ' would otherwise fail to open it.
        kw6.Close()

        Dim kw5 As New System.IO.BinaryWriter(System.IO.File.Open(offsetFS, System.IO.FileMode.Open))
        ' Each setting sits one byte after the previous one: 1092 + 1 = 1093 for TextBoxLongFK.
        kw5.BaseStream.Position = 1093
        ' CByte converts the numeric value, so text "3" is stored as byte 3, not as the character
        ' code of "3".
        Dim buffer15 As Byte = CByte(TextBoxLongFK.Text)
        kw5.Write(buffer15)
        kw5.Close()

        Dim kw4 As New System.IO.BinaryWriter(System.IO.File.Open(offsetFS, System.IO.FileMode.Open))
        ' Example: TextBoxFK2 holding "255" stores 255 at 1094. Holding "256" throws instead, and
        ' leaves 1092 and 1093 already written.
        kw4.BaseStream.Position = 1094
        Dim buffer14 As Byte = CByte(TextBoxFK2.Text)
        kw4.Write(buffer14)
        kw4.Close()

        Dim kw3 As New System.IO.BinaryWriter(System.IO.File.Open(offsetFS, System.IO.FileMode.Open))
        kw3.BaseStream.Position = 1095
        ' TextBoxCornerL goes to 1095 and TextBoxCornerR to 1096, in that order.
        Dim buffer13 As Byte = CByte(TextBoxCornerL.Text)
        kw3.Write(buffer13)
        kw3.Close()

        Dim kw2 As New System.IO.BinaryWriter(System.IO.File.Open(offsetFS, System.IO.FileMode.Open))
        kw2.BaseStream.Position = 1096
        Dim buffer12 As Byte = CByte(TextBoxCornerR.Text)
        kw2.Write(buffer12)
        kw2.Close()

        Dim kw1 As New System.IO.BinaryWriter(System.IO.File.Open(offsetFS, System.IO.FileMode.Open))
        kw1.BaseStream.Position = 1097
        ' TextBoxPenaltie is stored at 1097 by the same rules as the other settings.
        Dim buffer11 As Byte = CByte(TextBoxPenaltie.Text)
        kw1.Write(buffer11)
        kw1.Close()

        Dim kw0 As New System.IO.BinaryWriter(System.IO.File.Open(offsetFS, System.IO.FileMode.Open))
        ' Last of the seven, at 1098. The next backup byte this method writes is 2176.
        kw0.BaseStream.Position = 1098
        Dim buffer10 As Byte = CByte(TextBoxCaptain.Text)
        kw0.Write(buffer10)
        kw0.Close()

        ' Deleted only after the loop, because every slot reuses it. It exists only when the list
        ' had at least one item, and File.Delete passes over a missing file.
        System.IO.File.Delete(Application.StartupPath & "\data\dummy_sorted.bin")

        ' All of transfer.bin is copied back, not just the slots. Its length sets how many backup
        ' bytes from 2176 are replaced: the template length, or more if slots reached past it.
        ' Example: a 7068-byte template with all 31 slots replaces backup bytes 2176 to 9243.
        Transfer = System.IO.File.ReadAllBytes(Application.StartupPath & "\data\transfer.bin")
        ' With FileMode.Open, a write reaching past the end of the backup extends the file.
        Dim kw10 As New System.IO.BinaryWriter(System.IO.File.Open(Me.TextBoxPfadML.Text + ".bak", System.IO.FileMode.Open))
        ' The image starts here. Apart from the seven settings, this method writes no backup byte
        ' below 2176. Example: transfer byte 684, the start of slot 3, lands at backup 2860.
        kw10.BaseStream.Position = 2176
        ' Writes the whole array raw. Backup bytes from 2176 + Transfer.Length onward keep their
        ' old contents, and no bytes are removed.
        kw10.Write(Transfer)
        ' Releases the backup. Nothing after this reopens it during the click.
        kw10.Close()

        ' The next click recreates it from the template.
        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\data\transfer.bin")

        ' Set last, so it is reached only when every read and write above has succeeded.
        Me.CheckBoxReload.Checked = True

    End Sub

End Class
