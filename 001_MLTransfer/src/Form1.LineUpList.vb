Imports System.Drawing.Drawing2D

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' Fields
    ' Drag anchors of the marker handlers: the grab point recorded on a hover move, read by the drag.
    Private x, y, grabX3, grabY3, grabX5, grabY5, xx, yy, MouseX, MouseY, initialX, initialY, grabY11 As Integer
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

    Private Sub ButtonHoch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHoch.Click
        If lvItem_Up(ListViewPlayerFormation) Then MoveLineUpEntry(ListViewPlayerFormation.SelectedIndices(0) + 1, ListViewPlayerFormation.SelectedIndices(0))
    End Sub

    Private Sub ButtonRunter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRunter.Click
        If lvItem_Down(ListViewPlayerFormation) Then MoveLineUpEntry(ListViewPlayerFormation.SelectedIndices(0) - 1, ListViewPlayerFormation.SelectedIndices(0))
    End Sub

    ''' <summary>
    ''' Moves the entry at index from to index moved in the lists kept in step with the line-up's
    ''' rows, as lvItem_Up and lvItem_Down moved the row. ListBoxOffsetsUebertrag holds only the
    ''' filled rows, so it follows only a move between two of them.
    ''' </summary>
    Private Sub MoveLineUpEntry(ByVal from As Integer, ByVal moved As Integer)
        For Each Liste As ListBox In {ListBoxMLPlayer, ListBoxOffsetTransfer, ListBoxOffsetsUebertrag, ListBoxRegPOSFormation}
            If Math.Max(from, moved) < Liste.Items.Count Then
                Dim Eintrag = Liste.Items(from)
                Liste.Items.RemoveAt(from)
                Liste.Items.Insert(moved, Eintrag)
            End If
        Next
    End Sub

    Private Sub CheckBoxDirectFormationEdit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDirectFormationEdit.CheckedChanged
        ' The markers on the pitch can be dragged only while this box is ticked.
        Panel9.Enabled = CheckBoxDirectFormationEdit.Checked
    End Sub

    Private Sub ComboBoxTactics_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTactics1.SelectedIndexChanged, ComboBoxTactics2.SelectedIndexChanged, ComboBoxTactics3.SelectedIndexChanged, ComboBoxTactics4.SelectedIndexChanged
        ' Only the user's choice counts: TabControl1_click sets all four combo boxes itself while
        ' the tab control is active. A pick with the mouse leaves the combo box active, but under
        ' Mono not always focused.
        If ActiveControl IsNot sender Then Exit Sub
        ' The tactic's save writes the shape's bytes, and the two loaders show its coordinates.
        Dim Taktik As Integer = Array.IndexOf({ComboBoxTactics1, ComboBoxTactics2, ComboBoxTactics3, ComboBoxTactics4}, sender)
        Dim TaktikBoxen As CheckBox() = {CheckBoxTactic1, CheckBoxTactic2, CheckBoxTactic3, CheckBoxTactic4}
        TaktikBoxen(Taktik).Checked = True
        ButtonLoadFormationCombobox.PerformClick()
        ButtonLoadFormationCombobox2.PerformClick()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' auslesen und schreiben
        ButtonFormationAuslesen.PerformClick()
        ButtonKoordinatenSchreiben.PerformClick()
    End Sub

    ''' <summary>
    ''' Drags a position label the way the marker handlers drag a marker: the grab point is kept on
    ''' a hover move and the label follows the pointer while a button is held.
    ''' </summary>
    Private Sub PictureBoxPosition_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxCBL.MouseMove, PictureBoxCBR.MouseMove, PictureBoxCF.MouseMove, PictureBoxCMF.MouseMove, PictureBoxDMF.MouseMove, PictureBoxLB.MouseMove, PictureBoxLMF.MouseMove, PictureBoxRB.MouseMove, PictureBoxRMF.MouseMove, PictureBoxSS.MouseMove
        Static AnkerX, AnkerY As Integer
        If e.Button = MouseButtons.None Then
            AnkerX = e.X
            AnkerY = e.Y
        Else
            sender.Left += e.X - AnkerX
            sender.Top += e.Y - AnkerY
        End If
    End Sub

End Class
