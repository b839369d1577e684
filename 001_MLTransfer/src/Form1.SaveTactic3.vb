' Writes coordinate bytes, and optionally one tactic's byte sequence, into the existing file named
' by TextBoxPfadML.Text with ".bak" appended, then locks the tactic-3 controls. Everything runs in
' one click handler in a fixed order. It first triggers ButtonKoordinatenSchreiben, then patches
' twenty single bytes at offsets 1496 to 1515 from the Text of X2 through Y11. When
' CheckBoxTactic3 is checked, it copies every item of the list box chosen by ComboBoxTactics3 into
' consecutive bytes starting at offset 1517. The file is edited in place through BinaryWriter from
' System.IO and is never created here.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Bereich"


#Region "PictureBoxSaveTactic3"

    ''' <summary>
    ''' Both sender and pea go unused, so the result depends only on control state at click time.
    ''' Byte conversion, file opening and list-box selection raise errors only after every earlier
    ''' write has already reached the file, because nothing is rolled back.
    ''' </summary>
    Private Sub PictureBoxSaveTactic3_Click(ByVal sender As System.Object, ByVal pea As System.EventArgs) Handles PictureBoxSaveTactic3.Click

        ' This is cleared before PerformClick, so the handler triggered next sees the box
        ' unchecked. Any CheckedChanged handler on it runs right here.
        CheckBoxLoadFormation.Checked = False
        ' PerformClick raises the button's Click handler on this thread and returns only after it
        ' finishes. All of that work therefore completes before the .bak writes below.
        ' Button.PerformClick raises nothing when the button cannot be selected, for example when
        ' it is disabled or hidden.
        ButtonKoordinatenSchreiben.PerformClick()

        '########### Schreiben Koordination ##########

        Dim filepath3 As String = TextBoxPfadML.Text + ".bak"

        ' Each value gets its own open, seek, write and close cycle. File.Open with FileMode.Open
        ' throws when the .bak file does not exist and never creates it, so a missing file fails
        ' before any byte is written.
        Dim myKoordinationX2 As BinaryWriter
        myKoordinationX2 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        ' The bytes alternate X then Y. Xn goes to 1496 + 2*(n-2) and Yn to the next offset. For
        ' example, X7 gives 1496 + 10 = 1506 and Y7 gives 1507, matching the blocks below.
        myKoordinationX2.BaseStream.Position = 1496
        Dim ValueKoordinationX2 As Byte
        ' Assigning Text to a Byte relies on implicit string-to-Byte conversion. For example, "17"
        ' becomes 17 and "2.5" rounds to 2 under banker's rounding. Empty or non-numeric text, or
        ' a number outside 0 to 255, throws, and every earlier byte stays written.
        ValueKoordinationX2 = X2.Text
        myKoordinationX2.Write(ValueKoordinationX2)
        ' Close flushes the byte and releases the handle. File.Open without a share argument opens
        ' the file unshared, so the next File.Open on the same path would fail while this writer
        ' was still open.
        myKoordinationX2.Close()

        ' Y2 lands one byte after X2, at 1497.
        Dim myKoordinationY2 As BinaryWriter
        myKoordinationY2 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationY2.BaseStream.Position = 1497
        Dim ValueKoordinationY2 As Byte
        ValueKoordinationY2 = Y2.Text
        myKoordinationY2.Write(ValueKoordinationY2)
        myKoordinationY2.Close()

        ' Pair 3 fills offsets 1498 and 1499.
        Dim myKoordinationX3 As BinaryWriter
        myKoordinationX3 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationX3.BaseStream.Position = 1498
        Dim ValueKoordinationX3 As Byte
        ValueKoordinationX3 = X3.Text
        myKoordinationX3.Write(ValueKoordinationX3)
        myKoordinationX3.Close()

        Dim myKoordinationY3 As BinaryWriter
        myKoordinationY3 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationY3.BaseStream.Position = 1499
        Dim ValueKoordinationY3 As Byte
        ValueKoordinationY3 = Y3.Text
        myKoordinationY3.Write(ValueKoordinationY3)
        myKoordinationY3.Close()

        ' Pair 4 fills offsets 1500 and 1501.
        Dim myKoordinationX4 As BinaryWriter
        myKoordinationX4 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationX4.BaseStream.Position = 1500
        Dim ValueKoordinationX4 As Byte
        ValueKoordinationX4 = X4.Text
        myKoordinationX4.Write(ValueKoordinationX4)
        myKoordinationX4.Close()

        Dim myKoordinationY4 As BinaryWriter
        myKoordinationY4 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationY4.BaseStream.Position = 1501
        Dim ValueKoordinationY4 As Byte
        ValueKoordinationY4 = Y4.Text
        myKoordinationY4.Write(ValueKoordinationY4)
        myKoordinationY4.Close()

        ' Pair 5 fills offsets 1502 and 1503.
        Dim myKoordinationX5 As BinaryWriter
        myKoordinationX5 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationX5.BaseStream.Position = 1502
        Dim ValueKoordinationX5 As Byte
        ValueKoordinationX5 = X5.Text
        myKoordinationX5.Write(ValueKoordinationX5)
        myKoordinationX5.Close()

        Dim myKoordinationY5 As BinaryWriter
        myKoordinationY5 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationY5.BaseStream.Position = 1503
        Dim ValueKoordinationY5 As Byte
        ValueKoordinationY5 = Y5.Text
        myKoordinationY5.Write(ValueKoordinationY5)
        myKoordinationY5.Close()

        ' Pair 6 fills offsets 1504 and 1505.
        Dim myKoordinationX6 As BinaryWriter
        myKoordinationX6 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationX6.BaseStream.Position = 1504
        Dim ValueKoordinationX6 As Byte
        ValueKoordinationX6 = X6.Text
        myKoordinationX6.Write(ValueKoordinationX6)
        myKoordinationX6.Close()

        Dim myKoordinationY6 As BinaryWriter
        myKoordinationY6 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationY6.BaseStream.Position = 1505
        Dim ValueKoordinationY6 As Byte
        ValueKoordinationY6 = Y6.Text
        myKoordinationY6.Write(ValueKoordinationY6)
        myKoordinationY6.Close()

        Dim myKoordinationX7 As BinaryWriter
        myKoordinationX7 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationX7.BaseStream.Position = 1506
        Dim ValueKoordinationX7 As Byte
        ValueKoordinationX7 = X7.Text
        myKoordinationX7.Write(ValueKoordinationX7)
        myKoordinationX7.Close()

        Dim myKoordinationY7 As BinaryWriter
        myKoordinationY7 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationY7.BaseStream.Position = 1507
        Dim ValueKoordinationY7 As Byte
        ValueKoordinationY7 = Y7.Text
        myKoordinationY7.Write(ValueKoordinationY7)
        myKoordinationY7.Close()

        ' Pair 8 fills offsets 1508 and 1509.
        Dim myKoordinationX8 As BinaryWriter
        myKoordinationX8 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationX8.BaseStream.Position = 1508
        Dim ValueKoordinationX8 As Byte
        ValueKoordinationX8 = X8.Text
        myKoordinationX8.Write(ValueKoordinationX8)
        myKoordinationX8.Close()

        Dim myKoordinationY8 As BinaryWriter
        myKoordinationY8 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationY8.BaseStream.Position = 1509
        Dim ValueKoordinationY8 As Byte
        ValueKoordinationY8 = Y8.Text
        myKoordinationY8.Write(ValueKoordinationY8)
        myKoordinationY8.Close()

        ' Pair 9 fills offsets 1510 and 1511.
        Dim myKoordinationX9 As BinaryWriter
        myKoordinationX9 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationX9.BaseStream.Position = 1510
        Dim ValueKoordinationX9 As Byte
        ValueKoordinationX9 = X9.Text
        myKoordinationX9.Write(ValueKoordinationX9)
        myKoordinationX9.Close()

        Dim myKoordinationY9 As BinaryWriter
        myKoordinationY9 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationY9.BaseStream.Position = 1511
        Dim ValueKoordinationY9 As Byte
        ValueKoordinationY9 = Y9.Text
        myKoordinationY9.Write(ValueKoordinationY9)
        myKoordinationY9.Close()

        ' Pair 10 fills offsets 1512 and 1513.
        Dim myKoordinationX10 As BinaryWriter
        myKoordinationX10 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationX10.BaseStream.Position = 1512
        Dim ValueKoordinationX10 As Byte
        ValueKoordinationX10 = X10.Text
        myKoordinationX10.Write(ValueKoordinationX10)
        myKoordinationX10.Close()

        Dim myKoordinationY10 As BinaryWriter
        myKoordinationY10 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationY10.BaseStream.Position = 1513
        Dim ValueKoordinationY10 As Byte
        ValueKoordinationY10 = Y10.Text
        myKoordinationY10.Write(ValueKoordinationY10)
        myKoordinationY10.Close()

        ' Pair 11 is the last one. Y11 at 1515 closes the coordinate block, and this method writes
        ' nothing at 1516.
        Dim myKoordinationX11 As BinaryWriter
        myKoordinationX11 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationX11.BaseStream.Position = 1514
        Dim ValueKoordinationX11 As Byte
        ValueKoordinationX11 = X11.Text
        myKoordinationX11.Write(ValueKoordinationX11)
        myKoordinationX11.Close()

        Dim myKoordinationY11 As BinaryWriter
        myKoordinationY11 = New BinaryWriter(File.Open(filepath3, FileMode.Open))
        myKoordinationY11.BaseStream.Position = 1515
        Dim ValueKoordinationY11 As Byte
        ValueKoordinationY11 = Y11.Text
        myKoordinationY11.Write(ValueKoordinationY11)
        myKoordinationY11.Close()

        '##################################

        If CheckBoxTactic3.Checked = True Then

            ' The independent Ifs below each test one SelectedIndex value from 0 to 10, so at most
            ' one branch runs. An index of -1 (no selection) or above 10 writes no tactic bytes,
            ' but CheckBoxTactic3 is still cleared afterwards. The branches differ only in which
            ' list box they read.
            If ComboBoxTactics3.SelectedIndex = 0 Then
                Dim myTactiken3 As BinaryWriter
                ' Unlike the coordinate block, one writer stays open for the whole list and is
                ' closed after the loop.
                myTactiken3 = New BinaryWriter(File.Open(filepath3, FileMode.Open))

                ' Every item is visited in order. An empty list box skips the loop body, so no
                ' tactic byte is written.
                For index = 0 To ListBox442.Items.Count - 1
                    ' SetSelected changes the visible selection and can raise
                    ' SelectedIndexChanged. In a single-selection list box it makes item index the
                    ' SelectedIndex, and the last item is left selected when the loop ends.
                    Me.ListBox442.SetSelected(index, True)
                    Dim selIndex = Me.ListBox442.SelectedIndex
                    Dim selmaxIndex = Me.ListBox442.SelectedIndex
                    ' Both bounds come from the same SelectedIndex read, so this inner loop runs
                    ' exactly once per outer pass.
                    For index_lb As Integer = selIndex To selmaxIndex
                        ' Each item takes one byte at 1517 plus its selected index. For example, a
                        ' single-selection list holding "4", "2" and "7" writes 4, 2 and 7 at
                        ' offsets 1517, 1518 and 1519.
                        myTactiken3.BaseStream.Position = 1517 + index_lb * 1
                        ' ListBox.Text returns the text of the currently selected item. It goes
                        ' through the same Byte conversion as the coordinates, so a non-numeric or
                        ' out-of-range item throws with the earlier items already written.
                        Dim ValueTactiken3 As Byte = ListBox442.Text
                        'Write Byte to the database.
                        myTactiken3.Write(ValueTactiken3)
                    Next
                Next
                ' Closing flushes the buffered bytes and releases the file.
                myTactiken3.Close()
            End If

            ' Index 1 takes its bytes from ListBox4312 at the same offsets.
            If ComboBoxTactics3.SelectedIndex = 1 Then
                Dim myTactiken3 As BinaryWriter
                myTactiken3 = New BinaryWriter(File.Open(filepath3, FileMode.Open))

                For index = 0 To ListBox4312.Items.Count - 1
                    Me.ListBox4312.SetSelected(index, True)
                    Dim selIndex = Me.ListBox4312.SelectedIndex
                    Dim selmaxIndex = Me.ListBox4312.SelectedIndex
                    For index_lb As Integer = selIndex To selmaxIndex
                        myTactiken3.BaseStream.Position = 1517 + index_lb * 1
                        Dim ValueTactiken3 As Byte = ListBox4312.Text
                        'Write Byte to the database.
                        myTactiken3.Write(ValueTactiken3)
                    Next
                Next
                myTactiken3.Close()
            End If

            ' Index 2 takes its bytes from ListBox4231.
            If ComboBoxTactics3.SelectedIndex = 2 Then
                Dim myTactiken3 As BinaryWriter
                myTactiken3 = New BinaryWriter(File.Open(filepath3, FileMode.Open))

                For index = 0 To ListBox4231.Items.Count - 1
                    Me.ListBox4231.SetSelected(index, True)
                    Dim selIndex = Me.ListBox4231.SelectedIndex
                    Dim selmaxIndex = Me.ListBox4231.SelectedIndex
                    For index_lb As Integer = selIndex To selmaxIndex
                        myTactiken3.BaseStream.Position = 1517 + index_lb * 1
                        Dim ValueTactiken3 As Byte = ListBox4231.Text
                        'Write Byte to the database.
                        myTactiken3.Write(ValueTactiken3)
                    Next
                Next
                myTactiken3.Close()
            End If

            ' Index 3 takes its bytes from ListBox4213.
            If ComboBoxTactics3.SelectedIndex = 3 Then
                Dim myTactiken3 As BinaryWriter
                myTactiken3 = New BinaryWriter(File.Open(filepath3, FileMode.Open))

                For index = 0 To ListBox4213.Items.Count - 1
                    Me.ListBox4213.SetSelected(index, True)
                    Dim selIndex = Me.ListBox4213.SelectedIndex
                    Dim selmaxIndex = Me.ListBox4213.SelectedIndex
                    For index_lb As Integer = selIndex To selmaxIndex
                        myTactiken3.BaseStream.Position = 1517 + index_lb * 1
                        Dim ValueTactiken3 As Byte = ListBox4213.Text
                        'Write Byte to the database.
                        myTactiken3.Write(ValueTactiken3)
                    Next
                Next
                myTactiken3.Close()
            End If

            ' Index 4 takes its bytes from ListBox4321.
            If ComboBoxTactics3.SelectedIndex = 4 Then
                Dim myTactiken3 As BinaryWriter
                myTactiken3 = New BinaryWriter(File.Open(filepath3, FileMode.Open))

                For index = 0 To ListBox4321.Items.Count - 1
                    Me.ListBox4321.SetSelected(index, True)
                    Dim selIndex = Me.ListBox4321.SelectedIndex
                    Dim selmaxIndex = Me.ListBox4321.SelectedIndex
                    For index_lb As Integer = selIndex To selmaxIndex
                        myTactiken3.BaseStream.Position = 1517 + index_lb * 1
                        Dim ValueTactiken3 As Byte = ListBox4321.Text
                        'Write Byte to the database.
                        myTactiken3.Write(ValueTactiken3)
                    Next
                Next
                myTactiken3.Close()
            End If

            ' Index 5 takes its bytes from ListBox4123.
            If ComboBoxTactics3.SelectedIndex = 5 Then
                Dim myTactiken3 As BinaryWriter
                myTactiken3 = New BinaryWriter(File.Open(filepath3, FileMode.Open))

                For index = 0 To ListBox4123.Items.Count - 1
                    Me.ListBox4123.SetSelected(index, True)
                    Dim selIndex = Me.ListBox4123.SelectedIndex
                    Dim selmaxIndex = Me.ListBox4123.SelectedIndex
                    For index_lb As Integer = selIndex To selmaxIndex
                        myTactiken3.BaseStream.Position = 1517 + index_lb * 1
                        Dim ValueTactiken3 As Byte = ListBox4123.Text
                        'Write Byte to the database.
                        myTactiken3.Write(ValueTactiken3)
                    Next
                Next
                myTactiken3.Close()
            End If

            ' Index 6 takes its bytes from ListBox433.
            If ComboBoxTactics3.SelectedIndex = 6 Then
                Dim myTactiken3 As BinaryWriter
                myTactiken3 = New BinaryWriter(File.Open(filepath3, FileMode.Open))

                For index = 0 To ListBox433.Items.Count - 1
                    Me.ListBox433.SetSelected(index, True)
                    Dim selIndex = Me.ListBox433.SelectedIndex
                    Dim selmaxIndex = Me.ListBox433.SelectedIndex
                    For index_lb As Integer = selIndex To selmaxIndex
                        myTactiken3.BaseStream.Position = 1517 + index_lb * 1
                        Dim ValueTactiken3 As Byte = ListBox433.Text
                        'Write Byte to the database.
                        myTactiken3.Write(ValueTactiken3)
                    Next
                Next
                myTactiken3.Close()
            End If

            ' Index 7 takes its bytes from ListBox3232.
            If ComboBoxTactics3.SelectedIndex = 7 Then
                Dim myTactiken3 As BinaryWriter
                myTactiken3 = New BinaryWriter(File.Open(filepath3, FileMode.Open))

                For index = 0 To ListBox3232.Items.Count - 1
                    Me.ListBox3232.SetSelected(index, True)
                    Dim selIndex = Me.ListBox3232.SelectedIndex
                    Dim selmaxIndex = Me.ListBox3232.SelectedIndex
                    For index_lb As Integer = selIndex To selmaxIndex
                        myTactiken3.BaseStream.Position = 1517 + index_lb * 1
                        Dim ValueTactiken3 As Byte = ListBox3232.Text
                        'Write Byte to the database.
                        myTactiken3.Write(ValueTactiken3)
                    Next
                Next
                myTactiken3.Close()
            End If

            ' Index 8 takes its bytes from ListBox3142.
            If ComboBoxTactics3.SelectedIndex = 8 Then
                Dim myTactiken3 As BinaryWriter
                myTactiken3 = New BinaryWriter(File.Open(filepath3, FileMode.Open))

                For index = 0 To ListBox3142.Items.Count - 1
                    Me.ListBox3142.SetSelected(index, True)
                    Dim selIndex = Me.ListBox3142.SelectedIndex
                    Dim selmaxIndex = Me.ListBox3142.SelectedIndex
                    For index_lb As Integer = selIndex To selmaxIndex
                        myTactiken3.BaseStream.Position = 1517 + index_lb * 1
                        Dim ValueTactiken3 As Byte = ListBox3142.Text
                        'Write Byte to the database.
                        myTactiken3.Write(ValueTactiken3)
                    Next
                Next
                myTactiken3.Close()
            End If

            ' Index 9 takes its bytes from ListBox3223.
            If ComboBoxTactics3.SelectedIndex = 9 Then
                Dim myTactiken3 As BinaryWriter
                myTactiken3 = New BinaryWriter(File.Open(filepath3, FileMode.Open))

                For index = 0 To ListBox3223.Items.Count - 1
                    Me.ListBox3223.SetSelected(index, True)
                    Dim selIndex = Me.ListBox3223.SelectedIndex
                    Dim selmaxIndex = Me.ListBox3223.SelectedIndex
                    For index_lb As Integer = selIndex To selmaxIndex
                        myTactiken3.BaseStream.Position = 1517 + index_lb * 1
                        Dim ValueTactiken3 As Byte = ListBox3223.Text
                        'Write Byte to the database.
                        myTactiken3.Write(ValueTactiken3)
                    Next
                Next
                myTactiken3.Close()
            End If

            ' Index 10 takes its bytes from ListBox5221, the last value this handler recognises.
            If ComboBoxTactics3.SelectedIndex = 10 Then
                Dim myTactiken3 As BinaryWriter
                myTactiken3 = New BinaryWriter(File.Open(filepath3, FileMode.Open))

                For index = 0 To ListBox5221.Items.Count - 1
                    Me.ListBox5221.SetSelected(index, True)
                    Dim selIndex = Me.ListBox5221.SelectedIndex
                    Dim selmaxIndex = Me.ListBox5221.SelectedIndex
                    For index_lb As Integer = selIndex To selmaxIndex
                        myTactiken3.BaseStream.Position = 1517 + index_lb * 1
                        Dim ValueTactiken3 As Byte = ListBox5221.Text
                        'Write Byte to the database.
                        myTactiken3.Write(ValueTactiken3)
                    Next
                Next
                myTactiken3.Close()
            End If

            ' Clearing the box means the next click writes only coordinates unless it is checked
            ' again. This runs whether or not a branch matched.
            CheckBoxTactic3.Checked = False

        End If

        ' These steps run on every save, with or without the tactic block, so the tactic-3
        ' selector is locked and editing moves to RadioButtonEditTactics4. Any handlers attached
        ' to these controls run now, before the message below.
        ComboBoxTactics3.Enabled = False
        RadioButtonEditTactics3.Enabled = False
        RadioButtonEditTactics4.Checked = True

        ' The confirmation appears only when direct formation editing was active. The flag is
        ' reset first, so the next save without it checked finishes silently.
        If CheckBoxDirectFormationEdit.Checked = True Then
            CheckBoxDirectFormationEdit.Checked = False
        Else
            ' Leaving here skips only the message; all file writes have already completed.
            Exit Sub
        End If

        ' The modal confirmation blocks until OK is pressed, and the handler ends after it closes.
        MessageBox.Show("Tactics 3 saved...", "Done...", MessageBoxButtons.OK)


    End Sub
#End Region

#End Region

End Class
