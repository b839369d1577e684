Imports System.Reflection

''' <summary>
''' Made-up edit and team files, written in a new folder under the test output and encrypted
''' with the cipher stand-in, and a helper that answers the program's modal windows as they open.
''' </summary>
Friend Module TestFiles
    Public ReadOnly EditPlayers As String() = {"Anton Berger", "Bruno Castro", "Carl Dahl", "David Eriksson"}
    Public ReadOnly TeamPlayers As String() = {"Karl Lang", "Lars Moe", "", "Max Nord", "Nils Ost"}
    Public ReadOnly Tactic1X As Byte() = {12, 12, 14, 14, 26, 26, 28, 28, 40, 40}
    Public ReadOnly Tactic1Y As Byte() = {64, 46, 88, 22, 66, 44, 90, 20, 66, 44}
    ''' <summary>Offset of edit-file player k's 228-byte slot: its ID, and its name at +50.</summary>
    Public Function EditSlot(k As Integer) As Integer
        Return 1036 + k * 228
    End Function

    ''' <summary>Offset of team-file player j's 228-byte slot, with the name at +50.</summary>
    Public Function TeamSlot(j As Integer) As Integer
        Return 2176 + j * 228
    End Function

    Public Sub PutName(data As Byte(), offset As Integer, name As String)
        Dim bytes = Text.Encoding.UTF8.GetBytes(name)
        Buffer.BlockCopy(bytes, 0, data, offset, bytes.Length)
    End Sub

    ''' <summary>Writes EDIT.bin and TM_DATA01.bin into a new folder and returns their paths.</summary>
    Public Function WriteFiles() As String()
        Dim folder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "runs", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)

        ' Every record has its index as ID and, but for record 100, a name; records 1 to 4 are
        ' named players, the first team of the edit file.
        Dim edit(4899999) As Byte
        For k = 0 To 9255
            BitConverter.GetBytes(CUShort(k)).CopyTo(edit, EditSlot(k))
            PutName(edit, EditSlot(k) + 50, If(k >= 1 AndAlso k <= EditPlayers.Length, EditPlayers(k - 1), If(k = 100, "", "Player " & k)))
        Next
        For k = 1 To EditPlayers.Length
            edit(EditSlot(k) + 200) = CByte(k)
            BitConverter.GetBytes(CUShort(k)).CopyTo(edit, 3685968 + (k - 1) * 4)
        Next
        PutName(edit, 2736804 + 4, "AUSTRIA")
        PutName(edit, 2736804 + 1460 + 4, "BELGIUM")
        BitConverter.GetBytes(CUShort(9)).CopyTo(edit, 3685968 + 164)
        BitConverter.GetBytes(CUShort(500)).CopyTo(edit, 3916368)

        Dim team(9999) As Byte
        For j = 0 To TeamPlayers.Length - 1
            PutName(team, TeamSlot(j) + 50, TeamPlayers(j))
        Next
        PutName(team, 808, "MY CLUB")
        For s = 0 To 6
            team(1092 + s) = CByte(s)
        Next
        ' Tactic 1's X/Y pairs at 1104 and tactic 4's at 1692, for players 2 to 11.
        For n = 0 To 9
            team(1104 + 2 * n) = Tactic1X(n)
            team(1105 + 2 * n) = Tactic1Y(n)
            team(1692 + 2 * n) = CByte(Tactic1X(n) + 4)
            team(1693 + 2 * n) = CByte(Tactic1Y(n) + 8)
        Next

        Dim paths = {Path.Combine(folder, "EDIT.bin"), Path.Combine(folder, "TM_DATA01.bin")}
        For Each pair In {Tuple.Create(paths(0), edit), Tuple.Create(paths(1), team)}
            ML_Transfer.Form1._encrypt(pair.Item2, pair.Item2.Length)
            File.WriteAllBytes(pair.Item1, pair.Item2)
        Next
        Return paths
    End Function

    Public Function Decrypted(path As String) As Byte()
        Dim data = File.ReadAllBytes(path)
        ML_Transfer.Form1._decrypt(data, data.Length)
        Return data
    End Function

    ''' <summary>
    ''' The program reads its data folder under Application.StartupPath, which under the test host
    ''' is the host's folder: it is pointed at the data folder that the build copied beside the tests.
    ''' </summary>
    Private Sub LinkDataFolder()
        Dim target = Path.Combine(Application.StartupPath, "data")
        Dim source = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
        If target <> source Then Process.Start("ln", "-sfn """ & source & """ """ & target & """").WaitForExit()
    End Sub

    ''' <summary>Raises a control's own event, as a click or a mouse move of the user would.</summary>
    Public Sub Raise(control As Control, handler As String, args As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {args})
    End Sub

    ''' <summary>Shows a tab and clicks its header; tab 1 is the Formation tab.</summary>
    Public Sub ClickTab(form As ML_Transfer.Form1, Optional tab As Integer = 1)
        form.TabControl1.SelectedIndex = tab
        Raise(form.TabControl1, "OnClick", EventArgs.Empty)
        Application.DoEvents()
    End Sub

    Public Function Slot(data As Byte(), offset As Integer) As Byte()
        Return data.Skip(offset).Take(228).ToArray()
    End Function

    ''' <summary>Creates the main window and shows it.</summary>
    Public Function ShownForm() As ML_Transfer.Form1
        LinkDataFolder()
        Dim form As New ML_Transfer.Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>Creates a form, opens the two made-up files through the menu and returns it.</summary>
    Public Function OpenedForm(paths As String()) As ML_Transfer.Form1
        Dim form = ShownForm()
        Using New DialogAnswers(paths)
            form.OpenToolStripMenuItem.PerformClick()
        End Using
        Return form
    End Function
End Module

''' <summary>
''' While alive, answers each modal window that opens: a file dialog gets the next path and its
''' Open button, or its Cancel button when no path is left; a message box is closed and its text
''' kept in Messages.
''' </summary>
Friend Class DialogAnswers
    Implements IDisposable
    Private ReadOnly timer As New Timer With {.Interval = 50}
    Private ReadOnly paths As Queue(Of String)
    Public ReadOnly Messages As New List(Of String)

    Public Sub New(ParamArray paths As String())
        Me.paths = New Queue(Of String)(paths)
        AddHandler timer.Tick, AddressOf Answer
        timer.Start()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        For Each window In Application.OpenForms.Cast(Of Form)().ToArray()
            Select Case window.GetType().Name
                Case "DialogForm"
                    If Not window.Visible Then Continue For
                    Dim path = If(paths.Count = 0, Nothing, paths.Dequeue())
                    If path IsNot Nothing Then
                        For Each combo In AllControls(window).OfType(Of ComboBox)()
                            combo.Text = path
                        Next
                    End If
                    AllControls(window).OfType(Of Button)().First(Function(b) b.Text = If(path Is Nothing, "Cancel", "Open")).PerformClick()
                Case "MessageBoxForm"
                    Messages.Add(window.GetType().GetProperty("UIAMessage", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(window))
                    window.Close()
            End Select
        Next
    End Sub

    Private Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
