' Saves the fourth tactic into the backup copy of the file named in TextBoxPfadML by overwriting
' single bytes at fixed offsets, and keeps the X coordinate fields filled from their edit boxes.
' The save handler first writes ten X/Y coordinate pairs, taken from X2..X11 and Y2..Y11, into
' offsets &H69C to &H6AF. If CheckBoxTactic4 is checked, it then writes every item of the list
' picked by ComboBoxTactics4, starting at &H6B1. The TextChanged handlers copy
' TextBoxX2..TextBoxX4 into X2..X4, raising odd values from 1 to 47 to the next even number, but
' only while CheckBoxLoadFormation is checked. The save clears that box while it runs and checks
' it again at the end, so those copies are paused for the length of a save.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every write in this handler reopens the same .bak path with FileMode.Open, so that file must
    ''' already exist or File.Open throws. Each byte is written at an absolute offset, and the
    ''' streams are closed one after another in file order. If a conversion throws partway through,
    ''' the handler stops and the bytes already written stay in the file.
    ''' </summary>
    Private Sub PictureBoxSaveTactic4_Click(sender As System.Object, e As System.EventArgs) Handles PictureBoxSaveTactic4.Click

        ' While this box is clear, the TextChanged handlers below skip their copy into X2..X4.
        ' Text changes made during the save therefore leave the X fields as they are until the box
        ' is checked again near the end.
        CheckBoxLoadFormation.Checked = False

        ' Raises the Click handler of ButtonKoordinatenSchreiben synchronously, before any byte
        ' here is written. PerformClick only raises it when the button can be selected, that is,
        ' when it is both enabled and visible.
        ButtonKoordinatenSchreiben.PerformClick()

        'Tactics4

        Dim TacticWriter4X1 As BinaryWriter
        ' Every path below is the same string: the file named in TextBoxPfadML with .bak appended.
        ' All writers therefore patch that one backup file. TacticWriter4X1..4X11 correspond to
        ' ComboBoxTactics4 indexes 0..10, and only the writer that matches the selected index is
        ' opened.
        Dim TacticPath4X1 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4X1 As BinaryWriter
        Dim CoordinatePath4X1 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4Y1 As BinaryWriter
        Dim CoordinatePath4Y1 As String = TextBoxPfadML.Text & ".bak"

        Dim TacticWriter4X2 As BinaryWriter
        Dim TacticPath4X2 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4X2 As BinaryWriter
        Dim CoordinatePath4X2 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4Y2 As BinaryWriter
        Dim CoordinatePath4Y2 As String = TextBoxPfadML.Text & ".bak"

        Dim TacticWriter4X3 As BinaryWriter
        Dim TacticPath4X3 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4X3 As BinaryWriter
        Dim CoordinatePath4X3 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4Y3 As BinaryWriter
        Dim CoordinatePath4Y3 As String = TextBoxPfadML.Text & ".bak"

        Dim TacticWriter4X4 As BinaryWriter
        Dim TacticPath4X4 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4X4 As BinaryWriter
        Dim CoordinatePath4X4 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4Y4 As BinaryWriter
        Dim CoordinatePath4Y4 As String = TextBoxPfadML.Text & ".bak"

        Dim TacticWriter4X5 As BinaryWriter
        Dim TacticPath4X5 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4X5 As BinaryWriter
        Dim CoordinatePath4X5 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4Y5 As BinaryWriter
        Dim CoordinatePath4Y5 As String = TextBoxPfadML.Text & ".bak"

        Dim TacticWriter4X6 As BinaryWriter
        Dim TacticPath4X6 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4X6 As BinaryWriter
        Dim CoordinatePath4X6 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4Y6 As BinaryWriter
        Dim CoordinatePath4Y6 As String = TextBoxPfadML.Text & ".bak"

        Dim TacticWriter4X7 As BinaryWriter
        Dim TacticPath4X7 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4X7 As BinaryWriter
        Dim CoordinatePath4X7 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4Y7 As BinaryWriter
        Dim CoordinatePath4Y7 As String = TextBoxPfadML.Text & ".bak"

        Dim TacticWriter4X8 As BinaryWriter
        Dim TacticPath4X8 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4X8 As BinaryWriter
        Dim CoordinatePath4X8 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4Y8 As BinaryWriter
        Dim CoordinatePath4Y8 As String = TextBoxPfadML.Text & ".bak"

        Dim TacticWriter4X9 As BinaryWriter
        Dim TacticPath4X9 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4X9 As BinaryWriter
        Dim CoordinatePath4X9 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4Y9 As BinaryWriter
        Dim CoordinatePath4Y9 As String = TextBoxPfadML.Text & ".bak"

        Dim TacticWriter4X10 As BinaryWriter
        Dim TacticPath4X10 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4X10 As BinaryWriter
        Dim CoordinatePath4X10 As String = TextBoxPfadML.Text & ".bak"

        Dim CoordinateWriter4Y10 As BinaryWriter
        Dim CoordinatePath4Y10 As String = TextBoxPfadML.Text & ".bak"

        Dim TacticWriter4X11 As BinaryWriter
        Dim TacticPath4X11 As String = TextBoxPfadML.Text & ".bak"

        ' The coordinate block holds ten X/Y pairs of one byte each, with X at the even offset and
        ' Y at the next odd one. Pair k (k = 1..10) comes from X(k+1) and Y(k+1) and lands at
        ' &H69C + 2*(k-1). For k = 10 that gives &H69C + 18 = &H6AE for X11, and &H6AF for Y11.
        CoordinateWriter4X1 = New System.IO.BinaryWriter(File.Open(CoordinatePath4X1, FileMode.Open))

        ' BinaryWriter.Write(Byte) writes at the base stream's current position, so setting
        ' Position is all that is needed to aim the write.
        CoordinateWriter4X1.BaseStream.Position = &H69C

        Dim ChangeFormX1 As Byte
        ' CType from String to Byte parses the text as a number and rounds any fraction. Empty,
        ' non-numeric, negative or above-255 text throws here, which ends the save after the bytes
        ' already written.
        ChangeFormX1 = CType(X2.Text, Byte)

        CoordinateWriter4X1.Write(ChangeFormX1)
        ' Closing flushes the byte and releases the file. File.Open with only a mode opens the
        ' file without sharing, so the next File.Open on the same path would fail while this
        ' stream is still open.
        CoordinateWriter4X1.Close()

        CoordinateWriter4Y1 = New System.IO.BinaryWriter(File.Open(CoordinatePath4Y1, FileMode.Open))


        ' Y follows its X at the next offset, so pair 1 occupies &H69C and &H69D.
        CoordinateWriter4Y1.BaseStream.Position = &H69D

        Dim ChangeFormY1 As Byte
        ChangeFormY1 = CType(Y2.Text, Byte)

        CoordinateWriter4Y1.Write(ChangeFormY1)
        CoordinateWriter4Y1.Close()

        CoordinateWriter4X2 = New System.IO.BinaryWriter(File.Open(CoordinatePath4X2, FileMode.Open))


        ' The second pair starts two bytes further on: X3 and Y3 go to &H69E and &H69F.
        CoordinateWriter4X2.BaseStream.Position = &H69E

        Dim ChangeFormX2 As Byte
        ChangeFormX2 = CType(X3.Text, Byte)

        CoordinateWriter4X2.Write(ChangeFormX2)
        CoordinateWriter4X2.Close()

        CoordinateWriter4Y2 = New System.IO.BinaryWriter(File.Open(CoordinatePath4Y2, FileMode.Open))


        CoordinateWriter4Y2.BaseStream.Position = &H69F

        Dim ChangeFormY2 As Byte
        ChangeFormY2 = CType(Y3.Text, Byte)

        CoordinateWriter4Y2.Write(ChangeFormY2)
        CoordinateWriter4Y2.Close()


        CoordinateWriter4X3 = New System.IO.BinaryWriter(File.Open(CoordinatePath4X3, FileMode.Open))


        ' X4 and Y4 go to &H6A0 and &H6A1, keeping the rule that text box n feeds offset &H69C +
        ' 2*(n-2).
        CoordinateWriter4X3.BaseStream.Position = &H6A0

        Dim ChangeFormX3 As Byte
        ChangeFormX3 = CType(X4.Text, Byte)

        CoordinateWriter4X3.Write(ChangeFormX3)
        CoordinateWriter4X3.Close()

        CoordinateWriter4Y3 = New System.IO.BinaryWriter(File.Open(CoordinatePath4Y3, FileMode.Open))


        CoordinateWriter4Y3.BaseStream.Position = &H6A1

        Dim ChangeFormY3 As Byte
        ChangeFormY3 = CType(Y4.Text, Byte)

        CoordinateWriter4Y3.Write(ChangeFormY3)
        CoordinateWriter4Y3.Close()


        CoordinateWriter4X4 = New System.IO.BinaryWriter(File.Open(CoordinatePath4X4, FileMode.Open))


        CoordinateWriter4X4.BaseStream.Position = &H6A2

        Dim ChangeFormX4 As Byte
        ChangeFormX4 = CType(X5.Text, Byte)

        CoordinateWriter4X4.Write(ChangeFormX4)
        CoordinateWriter4X4.Close()

        CoordinateWriter4Y4 = New System.IO.BinaryWriter(File.Open(CoordinatePath4Y4, FileMode.Open))


        CoordinateWriter4Y4.BaseStream.Position = &H6A3

        Dim ChangeFormY4 As Byte
        ChangeFormY4 = CType(Y5.Text, Byte)

        CoordinateWriter4Y4.Write(ChangeFormY4)
        CoordinateWriter4Y4.Close()

        CoordinateWriter4X5 = New System.IO.BinaryWriter(File.Open(CoordinatePath4X5, FileMode.Open))


        ' X6 and Y6 go to &H6A4 and &H6A5, the fifth pair.
        CoordinateWriter4X5.BaseStream.Position = &H6A4

        Dim ChangeFormX5 As Byte
        ChangeFormX5 = CType(X6.Text, Byte)

        CoordinateWriter4X5.Write(ChangeFormX5)
        CoordinateWriter4X5.Close()

        CoordinateWriter4Y5 = New System.IO.BinaryWriter(File.Open(CoordinatePath4Y5, FileMode.Open))


        CoordinateWriter4Y5.BaseStream.Position = &H6A5

        Dim ChangeFormY5 As Byte
        ChangeFormY5 = CType(Y6.Text, Byte)

        CoordinateWriter4Y5.Write(ChangeFormY5)
        CoordinateWriter4Y5.Close()


        CoordinateWriter4X6 = New System.IO.BinaryWriter(File.Open(CoordinatePath4X6, FileMode.Open))


        CoordinateWriter4X6.BaseStream.Position = &H6A6

        Dim ChangeFormX6 As Byte
        ChangeFormX6 = CType(X7.Text, Byte)

        CoordinateWriter4X6.Write(ChangeFormX6)
        CoordinateWriter4X6.Close()

        CoordinateWriter4Y6 = New System.IO.BinaryWriter(File.Open(CoordinatePath4Y6, FileMode.Open))


        CoordinateWriter4Y6.BaseStream.Position = &H6A7

        Dim ChangeFormY6 As Byte
        ChangeFormY6 = CType(Y7.Text, Byte)

        CoordinateWriter4Y6.Write(ChangeFormY6)
        CoordinateWriter4Y6.Close()

        CoordinateWriter4X7 = New System.IO.BinaryWriter(File.Open(CoordinatePath4X7, FileMode.Open))


        ' X8 and Y8 go to &H6A8 and &H6A9, the seventh pair.
        CoordinateWriter4X7.BaseStream.Position = &H6A8

        Dim ChangeFormX7 As Byte
        ChangeFormX7 = CType(X8.Text, Byte)

        CoordinateWriter4X7.Write(ChangeFormX7)
        CoordinateWriter4X7.Close()

        CoordinateWriter4Y7 = New System.IO.BinaryWriter(File.Open(CoordinatePath4Y7, FileMode.Open))


        CoordinateWriter4Y7.BaseStream.Position = &H6A9

        Dim ChangeFormY7 As Byte
        ChangeFormY7 = CType(Y8.Text, Byte)

        CoordinateWriter4Y7.Write(ChangeFormY7)
        CoordinateWriter4Y7.Close()


        CoordinateWriter4X8 = New System.IO.BinaryWriter(File.Open(CoordinatePath4X8, FileMode.Open))


        CoordinateWriter4X8.BaseStream.Position = &H6AA

        Dim ChangeFormX8 As Byte
        ChangeFormX8 = CType(X9.Text, Byte)

        CoordinateWriter4X8.Write(ChangeFormX8)
        CoordinateWriter4X8.Close()

        CoordinateWriter4Y8 = New System.IO.BinaryWriter(File.Open(CoordinatePath4Y8, FileMode.Open))


        CoordinateWriter4Y8.BaseStream.Position = &H6AB

        Dim ChangeFormY8 As Byte
        ChangeFormY8 = CType(Y9.Text, Byte)

        CoordinateWriter4Y8.Write(ChangeFormY8)
        CoordinateWriter4Y8.Close()


        CoordinateWriter4X9 = New System.IO.BinaryWriter(File.Open(CoordinatePath4X9, FileMode.Open))


        CoordinateWriter4X9.BaseStream.Position = &H6AC

        Dim ChangeFormX9 As Byte
        ChangeFormX9 = CType(X10.Text, Byte)

        CoordinateWriter4X9.Write(ChangeFormX9)
        CoordinateWriter4X9.Close()

        CoordinateWriter4Y9 = New System.IO.BinaryWriter(File.Open(CoordinatePath4Y9, FileMode.Open))


        CoordinateWriter4Y9.BaseStream.Position = &H6AD

        Dim ChangeFormY9 As Byte
        ChangeFormY9 = CType(Y10.Text, Byte)

        CoordinateWriter4Y9.Write(ChangeFormY9)
        CoordinateWriter4Y9.Close()


        CoordinateWriter4X10 = New System.IO.BinaryWriter(File.Open(CoordinatePath4X10, FileMode.Open))


        ' X11 and Y11 form the last pair, at &H6AE and &H6AF. This is the top of the coordinate
        ' block, and &H6B0 after it is not written anywhere in this handler.
        CoordinateWriter4X10.BaseStream.Position = &H6AE

        Dim ChangeFormX10 As Byte
        ChangeFormX10 = CType(X11.Text, Byte)

        CoordinateWriter4X10.Write(ChangeFormX10)
        CoordinateWriter4X10.Close()

        CoordinateWriter4Y10 = New System.IO.BinaryWriter(File.Open(CoordinatePath4Y10, FileMode.Open))


        CoordinateWriter4Y10.BaseStream.Position = &H6AF

        Dim ChangeFormY10 As Byte
        ChangeFormY10 = CType(Y11.Text, Byte)

        CoordinateWriter4Y10.Write(ChangeFormY10)
        CoordinateWriter4Y10.Close()

        ' The tactic list is written only when CheckBoxTactic4 is checked. Otherwise the save ends
        ' after the coordinates, and the list bytes in the file keep their old values.
        If CheckBoxTactic4.Checked = True Then

            ' Each ComboBoxTactics4 index from 0 to 10 selects one list box, and at most one of
            ' these independent If blocks can match. An index of -1 or above 10 writes nothing,
            ' yet CheckBoxTactic4 is still cleared further down.
            If ComboBoxTactics4.SelectedIndex = 0 Then

                TacticWriter4X1 = New System.IO.BinaryWriter(File.Open(TacticPath4X1, FileMode.Open))

                Dim i As Integer
                ' Each list item becomes one byte, with item i at &H6B1 + i. For example, a
                ' three-item list fills &H6B1, &H6B2 and &H6B3, and bytes beyond the list's length
                ' are left as they were. An empty list skips the loop but still opens and closes
                ' the file.
                For i = 0 To ListBox442.Items.Count - 1

                    ' Selecting item i is how the loop reaches that item's text. In a
                    ' single-selection list, SelectedIndex becomes i and Text returns the selected
                    ' item's text. When the loop ends, the list is left with its last item
                    ' selected.
                    ListBox442.SetSelected(i, True)

                    Dim xi As Integer


                    ' This loop runs from SelectedIndex to itself, so its body executes once per
                    ' outer pass, with xi equal to the index just selected.
                    For xi = ListBox442.SelectedIndex To ListBox442.SelectedIndex

                        TacticWriter4X1.BaseStream.Position = &H6B1 + (xi * 1)

                        Dim bt As Byte

                        ' List text goes through the same String-to-Byte conversion as the
                        ' coordinates. A value outside 0..255 throws, leaving the earlier items
                        ' already written.
                        bt = CType(ListBox442.Text, Byte)

                        TacticWriter4X1.Write(bt)

                    Next

                Next
                ' Closing here releases the file before any later open of the same path.
                TacticWriter4X1.Close()

            End If

            If ComboBoxTactics4.SelectedIndex = 1 Then

                ' Index 1 uses the same item-by-item scheme with ListBox4312. Only the source list
                ' differs, and its bytes also start at &H6B1.
                TacticWriter4X2 = New System.IO.BinaryWriter(File.Open(TacticPath4X2, FileMode.Open))

                Dim i As Integer
                For i = 0 To ListBox4312.Items.Count - 1

                    ListBox4312.SetSelected(i, True)

                    Dim xk As Integer


                    For xk = ListBox4312.SelectedIndex To ListBox4312.SelectedIndex

                        TacticWriter4X2.BaseStream.Position = &H6B1 + (xk * 1)

                        Dim bu As Byte

                        bu = CType(ListBox4312.Text, Byte)

                        TacticWriter4X2.Write(bu)

                    Next

                Next
                TacticWriter4X2.Close()

            End If

            ' Every combo index writes to the same region starting at &H6B1. A shorter list
            ' therefore leaves the trailing bytes of a longer earlier list untouched.
            If ComboBoxTactics4.SelectedIndex = 2 Then

                TacticWriter4X3 = New System.IO.BinaryWriter(File.Open(TacticPath4X3, FileMode.Open))

                Dim i As Integer
                For i = 0 To ListBox4231.Items.Count - 1

                    ListBox4231.SetSelected(i, True)

                    Dim xP As Integer


                    For xP = ListBox4231.SelectedIndex To ListBox4231.SelectedIndex

                        TacticWriter4X3.BaseStream.Position = &H6B1 + (xP * 1)

                        Dim bv As Byte

                        bv = CType(ListBox4231.Text, Byte)

                        TacticWriter4X3.Write(bv)

                    Next

                Next
                TacticWriter4X3.Close()

            End If

            ' Index 3 takes its bytes from ListBox4213, one item per offset.
            If ComboBoxTactics4.SelectedIndex = 3 Then

                TacticWriter4X4 = New System.IO.BinaryWriter(File.Open(TacticPath4X4, FileMode.Open))

                Dim i As Integer
                For i = 0 To ListBox4213.Items.Count - 1

                    ListBox4213.SetSelected(i, True)

                    Dim xog As Integer


                    For xog = ListBox4213.SelectedIndex To ListBox4213.SelectedIndex

                        TacticWriter4X4.BaseStream.Position = &H6B1 + (xog * 1)

                        Dim bw As Byte

                        bw = CType(ListBox4213.Text, Byte)

                        TacticWriter4X4.Write(bw)

                    Next

                Next
                TacticWriter4X4.Close()

            End If

            If ComboBoxTactics4.SelectedIndex = 4 Then

                TacticWriter4X5 = New System.IO.BinaryWriter(File.Open(TacticPath4X5, FileMode.Open))

                Dim i As Integer
                For i = 0 To ListBox4321.Items.Count - 1

                    ListBox4321.SetSelected(i, True)

                    Dim xb As Integer


                    For xb = ListBox4321.SelectedIndex To ListBox4321.SelectedIndex

                        TacticWriter4X5.BaseStream.Position = &H6B1 + (xb * 1)

                        Dim bx As Byte

                        bx = CType(ListBox4321.Text, Byte)

                        TacticWriter4X5.Write(bx)

                    Next

                Next
                TacticWriter4X5.Close()

            End If

            ' Index 5 takes its bytes from ListBox4123.
            If ComboBoxTactics4.SelectedIndex = 5 Then

                TacticWriter4X6 = New System.IO.BinaryWriter(File.Open(TacticPath4X6, FileMode.Open))

                Dim i As Integer
                For i = 0 To ListBox4123.Items.Count - 1

                    ListBox4123.SetSelected(i, True)

                    Dim xH As Integer


                    For xH = ListBox4123.SelectedIndex To ListBox4123.SelectedIndex

                        TacticWriter4X6.BaseStream.Position = &H6B1 + (xH * 1)

                        Dim by As Byte

                        by = CType(ListBox4123.Text, Byte)

                        TacticWriter4X6.Write(by)

                    Next

                Next
                TacticWriter4X6.Close()

            End If

            ' Index 6 takes its bytes from ListBox433.
            If ComboBoxTactics4.SelectedIndex = 6 Then

                TacticWriter4X7 = New System.IO.BinaryWriter(File.Open(TacticPath4X7, FileMode.Open))

                Dim i As Integer
                For i = 0 To ListBox433.Items.Count - 1

                    ListBox433.SetSelected(i, True)

                    Dim xf As Integer


                    For xf = ListBox433.SelectedIndex To ListBox433.SelectedIndex

                        TacticWriter4X7.BaseStream.Position = &H6B1 + (xf * 1)

                        Dim bz As Byte

                        bz = CType(ListBox433.Text, Byte)

                        TacticWriter4X7.Write(bz)

                    Next

                Next
                TacticWriter4X7.Close()

            End If

            ' Index 7 takes its bytes from ListBox3232, written with the same offsets.
            If ComboBoxTactics4.SelectedIndex = 7 Then

                TacticWriter4X8 = New System.IO.BinaryWriter(File.Open(TacticPath4X8, FileMode.Open))

                Dim i As Integer
                For i = 0 To ListBox3232.Items.Count - 1

                    ListBox3232.SetSelected(i, True)

                    Dim xShao As Integer


                    For xShao = ListBox3232.SelectedIndex To ListBox3232.SelectedIndex

                        TacticWriter4X8.BaseStream.Position = &H6B1 + (xShao * 1)

                        Dim ca As Byte

                        ca = CType(ListBox3232.Text, Byte)

                        TacticWriter4X8.Write(ca)

                    Next

                Next
                TacticWriter4X8.Close()

            End If

            If ComboBoxTactics4.SelectedIndex = 8 Then

                TacticWriter4X9 = New System.IO.BinaryWriter(File.Open(TacticPath4X9, FileMode.Open))

                Dim i As Integer
                For i = 0 To ListBox3142.Items.Count - 1

                    ListBox3142.SetSelected(i, True)

                    Dim xT As Integer


                    For xT = ListBox3142.SelectedIndex To ListBox3142.SelectedIndex

                        TacticWriter4X9.BaseStream.Position = &H6B1 + (xT * 1)

                        Dim cb As Byte

                        cb = CType(ListBox3142.Text, Byte)

                        TacticWriter4X9.Write(cb)

                    Next

                Next
                TacticWriter4X9.Close()

            End If

            ' Index 9 takes its bytes from ListBox3223.
            If ComboBoxTactics4.SelectedIndex = 9 Then

                TacticWriter4X10 = New System.IO.BinaryWriter(File.Open(TacticPath4X10, FileMode.Open))

                Dim i As Integer
                For i = 0 To ListBox3223.Items.Count - 1

                    ListBox3223.SetSelected(i, True)

                    Dim xTS As Integer


                    For xTS = ListBox3223.SelectedIndex To ListBox3223.SelectedIndex

                        TacticWriter4X10.BaseStream.Position = &H6B1 + (xTS * 1)

                        Dim cc As Byte

                        cc = CType(ListBox3223.Text, Byte)

                        TacticWriter4X10.Write(cc)

                    Next

                Next
                TacticWriter4X10.Close()

            End If

            ' Index 10, the highest handled, takes its bytes from ListBox5221.
            If ComboBoxTactics4.SelectedIndex = 10 Then

                TacticWriter4X11 = New System.IO.BinaryWriter(File.Open(TacticPath4X11, FileMode.Open))

                Dim i As Integer
                For i = 0 To ListBox5221.Items.Count - 1

                    ListBox5221.SetSelected(i, True)

                    Dim xB As Integer


                    For xB = ListBox5221.SelectedIndex To ListBox5221.SelectedIndex

                        TacticWriter4X11.BaseStream.Position = &H6B1 + (xB * 1)

                        Dim cd As Byte

                        cd = CType(ListBox5221.Text, Byte)

                        TacticWriter4X11.Write(cd)

                    Next

                Next
                TacticWriter4X11.Close()

            End If

            ' After this is cleared, a later save writes the coordinates again but skips the
            ' tactic list until the box is checked once more.
            CheckBoxTactic4.Checked = False

        End If

        ' With these two controls disabled, neither the tactic choice nor the edit option for this
        ' slot can be changed until other code enables them again.
        ComboBoxTactics4.Enabled = False

        RadioButtonEditTactics4.Enabled = False

        ' Restores the checked state cleared at the start, as the saves of tactics 1 and 2 do.
        CheckBoxLoadFormation.Checked = True

        ' The confirmation appears only when CheckBoxDirectFormationEdit was checked, and that box
        ' is cleared before the message is shown. When the box was already clear, the handler
        ' returns silently, even though the save itself has finished.
        If CheckBoxDirectFormationEdit.Checked = True Then

            CheckBoxDirectFormationEdit.Checked = False

        Else

            Exit Sub

        End If

        ' Reached only from the branch that cleared CheckBoxDirectFormationEdit.
        MessageBox.Show("Tactics 4 saved...", "Done...", MessageBoxButtons.OK)

    End Sub

    ''' <summary>
    ''' Keeps X2, which the save writes at &amp;H69C, in step with TextBoxX2 on every text change,
    ''' but only while CheckBoxLoadFormation is checked. Odd values from 1 to 47 are raised by one
    ''' to an even number. Anything else is copied unchanged, including 0, even numbers, 49 and
    ''' above, and text such as "07".
    ''' </summary>
    Private Sub TextBoxX2_TextChanged(sender As System.Object, _
                                      e As System.EventArgs) _
    Handles TextBoxX2.TextChanged

        If CheckBoxLoadFormation.Checked = True Then

            ' The comparison is on exact strings, so " 7", "7.0" or "07" do not match and take the
            ' Else branch.
            If TextBoxX2.Text = "1" Or _
                TextBoxX2.Text = "3" Or _
                TextBoxX2.Text = "5" Or _
                TextBoxX2.Text = "7" Or _
                TextBoxX2.Text = "9" Or _
                TextBoxX2.Text = "11" Or _
                TextBoxX2.Text = "13" Or _
                TextBoxX2.Text = "15" Or _
                TextBoxX2.Text = "17" Or _
                TextBoxX2.Text = "19" Or _
                TextBoxX2.Text = "21" Or _
                TextBoxX2.Text = "23" Or _
                TextBoxX2.Text = "25" Or _
                TextBoxX2.Text = "27" Or _
                TextBoxX2.Text = "29" Or _
                TextBoxX2.Text = "31" Or _
                TextBoxX2.Text = "33" Or _
                TextBoxX2.Text = "35" Or _
                TextBoxX2.Text = "37" Or _
                TextBoxX2.Text = "39" Or _
                TextBoxX2.Text = "41" Or _
                TextBoxX2.Text = "43" Or _
                TextBoxX2.Text = "45" Or _
                TextBoxX2.Text = "47" Then

                ' For example, "13" becomes 13.0 + 1.0 = 14.0, and assigning that Double to Text
                ' stores "14". While "13" is being typed, the first keystroke "1" briefly sets X2
                ' to "2".
                X2.Text = CType(TextBoxX2.Text, Double) + 1.0

            Else

                ' Even or unlisted text passes through as typed, so the save's Byte conversion is
                ' what rejects values that are not numeric or are out of range.
                X2.Text = TextBoxX2.Text

            End If

        End If

    End Sub

    ''' <summary>
    ''' Applies the same odd-to-even rule to TextBoxX3 and X3. The save writes X3 at &amp;H69E.
    ''' </summary>
    Private Sub TextBoxX3_TextChanged(sender As System.Object, _
                                      e As System.EventArgs) _
    Handles TextBoxX3.TextChanged

        If CheckBoxLoadFormation.Checked = True Then

            If TextBoxX3.Text = "1" Or _
                TextBoxX3.Text = "3" Or _
                TextBoxX3.Text = "5" Or _
                TextBoxX3.Text = "7" Or _
                TextBoxX3.Text = "9" Or _
                TextBoxX3.Text = "11" Or _
                TextBoxX3.Text = "13" Or _
                TextBoxX3.Text = "15" Or _
                TextBoxX3.Text = "17" Or _
                TextBoxX3.Text = "19" Or _
                TextBoxX3.Text = "21" Or _
                TextBoxX3.Text = "23" Or _
                TextBoxX3.Text = "25" Or _
                TextBoxX3.Text = "27" Or _
                TextBoxX3.Text = "29" Or _
                TextBoxX3.Text = "31" Or _
                TextBoxX3.Text = "33" Or _
                TextBoxX3.Text = "35" Or _
                TextBoxX3.Text = "37" Or _
                TextBoxX3.Text = "39" Or _
                TextBoxX3.Text = "41" Or _
                TextBoxX3.Text = "43" Or _
                TextBoxX3.Text = "45" Or _
                TextBoxX3.Text = "47" Then

                ' For example, "47", the largest listed value, becomes "48".
                X3.Text = CType(TextBoxX3.Text, Double) + 1.0

            Else

                X3.Text = TextBoxX3.Text

            End If

        End If

    End Sub

    ''' <summary>
    ''' Applies the same rule to TextBoxX4 and X4. The save writes X4 at &amp;H6A0.
    ''' </summary>
    Private Sub TextBoxX4_TextChanged(sender As System.Object, _
                                      e As System.EventArgs) _
    Handles TextBoxX4.TextChanged

        If CheckBoxLoadFormation.Checked = True Then

            If TextBoxX4.Text = "1" Or _
                TextBoxX4.Text = "3" Or _
                TextBoxX4.Text = "5" Or _
                TextBoxX4.Text = "7" Or _
                TextBoxX4.Text = "9" Or _
                TextBoxX4.Text = "11" Or _
                TextBoxX4.Text = "13" Or _
                TextBoxX4.Text = "15" Or _
                TextBoxX4.Text = "17" Or _
                TextBoxX4.Text = "19" Or _
                TextBoxX4.Text = "21" Or _
                TextBoxX4.Text = "23" Or _
                TextBoxX4.Text = "25" Or _
                TextBoxX4.Text = "27" Or _
                TextBoxX4.Text = "29" Or _
                TextBoxX4.Text = "31" Or _
                TextBoxX4.Text = "33" Or _
                TextBoxX4.Text = "35" Or _
                TextBoxX4.Text = "37" Or _
                TextBoxX4.Text = "39" Or _
                TextBoxX4.Text = "41" Or _
                TextBoxX4.Text = "43" Or _
                TextBoxX4.Text = "45" Or _
                TextBoxX4.Text = "47" Then

                ' For example, "1" becomes "2", while "49" matches none of the listed values and
                ' is copied unchanged.
                X4.Text = CType(TextBoxX4.Text, Double) + 1.0

            Else

                X4.Text = TextBoxX4.Text

            End If

        End If

    End Sub

End Class
