Imports PES2008Lib
Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' Fields
    Private point As New System.Drawing.Point
    ' Drag anchors of the marker handlers: the grab point recorded on a hover move, read by the drag.
    Private x, y, p, aj, r, al, xx, yy, MouseX, MouseY, initialX, initialY, ar As Integer
    Private _ListOfLeagues As New List(Of ListOfPlayers)
    Private _ListOfPlayers As New List(Of ListOfPlayers)

    Public Sub New()

        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Moves the single selected item up one place. Returns True only when it moved. With no
    ''' selection, several selected items or the item already at the top, it falls through and
    ''' returns the default False.
    ''' </summary>
    Public Function lvItem_Up(ByVal sender As ListView) As Boolean
        With sender
            If .SelectedItems.Count = 1 Then
                Dim lvSelItem As ListViewItem = .SelectedItems(0)
                Dim n As Integer = lvSelItem.Index
                If n > 0 Then
                    ' Removing the item clears its selection, so the selection is set again after
                    ' the item is reinserted.
                    .SelectedItems(0).Remove()
                    .Items.Insert(n - 1, lvSelItem)
                    lvSelItem.Selected = True
                    lvSelItem.EnsureVisible()
                    lvSelItem.Focused = True
                    Return True
                End If
            End If
        End With
    End Function

    ''' <summary>
    ''' Mirror of lvItem_Up. The last item stays put and the result is False.
    ''' </summary>
    Public Function lvItem_Down(ByVal sender As ListView) As Boolean
        With sender
            If .SelectedItems.Count = 1 Then
                Dim lvSelItem As ListViewItem = .SelectedItems(0)
                Dim n As Integer = lvSelItem.Index
                If n < .Items.Count - 1 Then
                    ' Removing the item shifts the one below it up to index n, so inserting at n +
                    ' 1 places the moved item just after it. With index 2 selected, the old index
                    ' 3 becomes 2 and the moved item lands at 3.
                    .SelectedItems(0).Remove()
                    .Items.Insert(n + 1, lvSelItem)
                    lvSelItem.Selected = True
                    lvSelItem.EnsureVisible()
                    lvSelItem.Focused = True
                    Return True
                End If
            End If
        End With
    End Function

End Class
