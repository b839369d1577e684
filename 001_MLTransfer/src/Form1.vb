' Holds shared state for a Windows Forms window: designer-managed controls, public byte-array
' buffers and native entry points. None of the arrays gets a value here, so each stays Nothing
' until other code in the class assigns it. The two decrypt.dll routines are Subs that take a
' buffer and a length, so any output can come back only through that same array.
Imports System.Runtime.InteropServices
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Designer-owned container for components; it is Nothing until designer code creates it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses attach handlers, and assigning a new control to the field
    ''' moves those handlers to it.
    ''' </summary>
    Friend WithEvents PictureBoxSaveTactic4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSaveTactic3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSaveTactic2 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBoxLoadFormation As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonLoadFormationCombobox2 As System.Windows.Forms.Button
    Friend WithEvents CheckBoxDirectFormationEdit As System.Windows.Forms.CheckBox
    Friend WithEvents ListBox442 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4312 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4231 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4213 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4321 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4123 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox433 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox3232 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox3142 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox3223 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox5221 As System.Windows.Forms.ListBox
    Friend WithEvents CheckBoxTactic1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTactic2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTactic3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTactic4 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox



    Public SinglePlayer As Byte()
    Public SinglePlayer1 As Byte()

    Public playerArray As Byte()
    Public playerArrayReload As Byte()

    Public playerArray1 As Byte()
    Public teamArray As Byte()
    Public teamArray1 As Byte()
    Public Teams As Byte()

    Public DummyML As Byte()

    Public PlayerOverride As Byte()
    Public PlayerOverrideDummy As Byte()
    Public PlayerAdd As Byte()
    Public PlayerAddDummy As Byte()
    Public PlayerSortiert As Byte()
    Public PlayerSortiertSchreiben As Byte()

    ''' <summary>
    ''' Shared fields belong to the type, so every Form1 instance sees the same arrays, unlike the
    ''' instance buffers above.
    ''' </summary>
    Public Shared kompletniOF() As Byte
    Public Shared kompletniOF1() As Byte

    Public Shared dummy() As Byte
    Public Transfer As Byte() 'Liste für alle Spieler

    ''' <summary>
    ''' The Cdecl setting must match the native export, or the stack is left unbalanced after the
    ''' call; the length should not exceed the array size.
    ''' </summary>
    <DllImport("decrypt.dll", CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Sub _encrypt(buf() As Byte, length As Integer)
    End Sub
    <DllImport("decrypt.dll", CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Sub _decrypt(buf() As Byte, length As Integer)
    End Sub

    ''' <summary>
    ''' Blocks the calling thread for the given milliseconds, so calling it on the UI thread freezes
    ''' the window.
    ''' </summary>
    <DllImportAttribute("Kernel32.dll", SetLastError:=True)>
    Private Shared Sub Sleep(ByVal dwMilliseconds As Integer)
    End Sub


End Class
