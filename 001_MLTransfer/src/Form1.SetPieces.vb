' Mirrors the selection in each of seven combo boxes into a paired text box, writing the chosen
' position as decimal text. Each handler is wired through its Handles clause to one combo box's
' SelectedIndexChanged event and touches only its own text box. The seven pairs therefore share no
' state and can fire in any order. Only positions 0 through 11 produce a write, and any other
' index leaves the text box holding its last text. The text box thus carries a zero-based index,
' not the item's displayed caption.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time the ComboBoxShortFK selection changes, including changes made from code. All
    ''' twelve If tests are evaluated, but at most one matches because SelectedIndex is a single
    ''' value. For example, choosing the fourth item gives index 3 and writes "3".
    ''' </summary>
    Private Sub ComboBoxShortFK_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxShortFK.SelectedIndexChanged
        ' The combo box reports -1 when nothing is selected, and that matches none of these tests,
        ' so clearing the selection does not clear TextBoxShortFK.
        If ComboBoxShortFK.SelectedIndex = 0 Then TextBoxShortFK.Text = "0"
        If ComboBoxShortFK.SelectedIndex = 1 Then TextBoxShortFK.Text = "1"
        If ComboBoxShortFK.SelectedIndex = 2 Then TextBoxShortFK.Text = "2"
        If ComboBoxShortFK.SelectedIndex = 3 Then TextBoxShortFK.Text = "3"
        If ComboBoxShortFK.SelectedIndex = 4 Then TextBoxShortFK.Text = "4"
        If ComboBoxShortFK.SelectedIndex = 5 Then TextBoxShortFK.Text = "5"
        If ComboBoxShortFK.SelectedIndex = 6 Then TextBoxShortFK.Text = "6"
        If ComboBoxShortFK.SelectedIndex = 7 Then TextBoxShortFK.Text = "7"
        If ComboBoxShortFK.SelectedIndex = 8 Then TextBoxShortFK.Text = "8"
        If ComboBoxShortFK.SelectedIndex = 9 Then TextBoxShortFK.Text = "9"
        If ComboBoxShortFK.SelectedIndex = 10 Then TextBoxShortFK.Text = "10"
        ' Index 11 is the last one mapped, so a thirteenth or later list entry (index 12 and
        ' above) leaves the text box unchanged.
        If ComboBoxShortFK.SelectedIndex = 11 Then TextBoxShortFK.Text = "11"
    End Sub

    ''' <summary>
    ''' Applies the same mapping from ComboBoxLongFK into TextBoxLongFK: the first item (index 0)
    ''' writes "0" and index 11 writes "11", while other indexes write nothing.
    ''' </summary>
    Private Sub ComboBoxLongFK_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxLongFK.SelectedIndexChanged
        If ComboBoxLongFK.SelectedIndex = 0 Then TextBoxLongFK.Text = "0"
        If ComboBoxLongFK.SelectedIndex = 1 Then TextBoxLongFK.Text = "1"
        If ComboBoxLongFK.SelectedIndex = 2 Then TextBoxLongFK.Text = "2"
        If ComboBoxLongFK.SelectedIndex = 3 Then TextBoxLongFK.Text = "3"
        If ComboBoxLongFK.SelectedIndex = 4 Then TextBoxLongFK.Text = "4"
        If ComboBoxLongFK.SelectedIndex = 5 Then TextBoxLongFK.Text = "5"
        If ComboBoxLongFK.SelectedIndex = 6 Then TextBoxLongFK.Text = "6"
        If ComboBoxLongFK.SelectedIndex = 7 Then TextBoxLongFK.Text = "7"
        If ComboBoxLongFK.SelectedIndex = 8 Then TextBoxLongFK.Text = "8"
        If ComboBoxLongFK.SelectedIndex = 9 Then TextBoxLongFK.Text = "9"
        If ComboBoxLongFK.SelectedIndex = 10 Then TextBoxLongFK.Text = "10"
        If ComboBoxLongFK.SelectedIndex = 11 Then TextBoxLongFK.Text = "11"
    End Sub

    ''' <summary>
    ''' ComboBoxFK2 feeds TextBoxFK2 with the same index-to-text rule. A selection at index 9 leaves
    ''' "9" in the text box until another mapped index is chosen.
    ''' </summary>
    Private Sub ComboBoxFK2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxFK2.SelectedIndexChanged
        If ComboBoxFK2.SelectedIndex = 0 Then TextBoxFK2.Text = "0"
        If ComboBoxFK2.SelectedIndex = 1 Then TextBoxFK2.Text = "1"
        If ComboBoxFK2.SelectedIndex = 2 Then TextBoxFK2.Text = "2"
        If ComboBoxFK2.SelectedIndex = 3 Then TextBoxFK2.Text = "3"
        If ComboBoxFK2.SelectedIndex = 4 Then TextBoxFK2.Text = "4"
        If ComboBoxFK2.SelectedIndex = 5 Then TextBoxFK2.Text = "5"
        If ComboBoxFK2.SelectedIndex = 6 Then TextBoxFK2.Text = "6"
        If ComboBoxFK2.SelectedIndex = 7 Then TextBoxFK2.Text = "7"
        If ComboBoxFK2.SelectedIndex = 8 Then TextBoxFK2.Text = "8"
        If ComboBoxFK2.SelectedIndex = 9 Then TextBoxFK2.Text = "9"
        If ComboBoxFK2.SelectedIndex = 10 Then TextBoxFK2.Text = "10"
        If ComboBoxFK2.SelectedIndex = 11 Then TextBoxFK2.Text = "11"
    End Sub

    ''' <summary>
    ''' Copies ComboBoxCornerL's zero-based index into TextBoxCornerL. Because the item's caption is
    ''' ignored, reordering the list's items changes which number a given entry produces.
    ''' </summary>
    Private Sub ComboBoxCornerL_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCornerL.SelectedIndexChanged
        If ComboBoxCornerL.SelectedIndex = 0 Then TextBoxCornerL.Text = "0"
        If ComboBoxCornerL.SelectedIndex = 1 Then TextBoxCornerL.Text = "1"
        If ComboBoxCornerL.SelectedIndex = 2 Then TextBoxCornerL.Text = "2"
        If ComboBoxCornerL.SelectedIndex = 3 Then TextBoxCornerL.Text = "3"
        If ComboBoxCornerL.SelectedIndex = 4 Then TextBoxCornerL.Text = "4"
        If ComboBoxCornerL.SelectedIndex = 5 Then TextBoxCornerL.Text = "5"
        If ComboBoxCornerL.SelectedIndex = 6 Then TextBoxCornerL.Text = "6"
        If ComboBoxCornerL.SelectedIndex = 7 Then TextBoxCornerL.Text = "7"
        If ComboBoxCornerL.SelectedIndex = 8 Then TextBoxCornerL.Text = "8"
        If ComboBoxCornerL.SelectedIndex = 9 Then TextBoxCornerL.Text = "9"
        If ComboBoxCornerL.SelectedIndex = 10 Then TextBoxCornerL.Text = "10"
        If ComboBoxCornerL.SelectedIndex = 11 Then TextBoxCornerL.Text = "11"
    End Sub

    ''' <summary>
    ''' Mirrors ComboBoxCornerR into TextBoxCornerR independently of the CornerL pair, so both text
    ''' boxes may hold the same number at once.
    ''' </summary>
    Private Sub ComboBoxCornerR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCornerR.SelectedIndexChanged
        If ComboBoxCornerR.SelectedIndex = 0 Then TextBoxCornerR.Text = "0"
        If ComboBoxCornerR.SelectedIndex = 1 Then TextBoxCornerR.Text = "1"
        If ComboBoxCornerR.SelectedIndex = 2 Then TextBoxCornerR.Text = "2"
        If ComboBoxCornerR.SelectedIndex = 3 Then TextBoxCornerR.Text = "3"
        If ComboBoxCornerR.SelectedIndex = 4 Then TextBoxCornerR.Text = "4"
        If ComboBoxCornerR.SelectedIndex = 5 Then TextBoxCornerR.Text = "5"
        If ComboBoxCornerR.SelectedIndex = 6 Then TextBoxCornerR.Text = "6"
        If ComboBoxCornerR.SelectedIndex = 7 Then TextBoxCornerR.Text = "7"
        If ComboBoxCornerR.SelectedIndex = 8 Then TextBoxCornerR.Text = "8"
        If ComboBoxCornerR.SelectedIndex = 9 Then TextBoxCornerR.Text = "9"
        If ComboBoxCornerR.SelectedIndex = 10 Then TextBoxCornerR.Text = "10"
        If ComboBoxCornerR.SelectedIndex = 11 Then TextBoxCornerR.Text = "11"
    End Sub

    ''' <summary>
    ''' ComboBoxPenaltie writes its index to TextBoxPenaltie. Code reading that text box sees the
    ''' last mapped index, which can remain after the selection is cleared.
    ''' </summary>
    Private Sub ComboBoxPenaltie_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPenaltie.SelectedIndexChanged
        If ComboBoxPenaltie.SelectedIndex = 0 Then TextBoxPenaltie.Text = "0"
        If ComboBoxPenaltie.SelectedIndex = 1 Then TextBoxPenaltie.Text = "1"
        If ComboBoxPenaltie.SelectedIndex = 2 Then TextBoxPenaltie.Text = "2"
        If ComboBoxPenaltie.SelectedIndex = 3 Then TextBoxPenaltie.Text = "3"
        If ComboBoxPenaltie.SelectedIndex = 4 Then TextBoxPenaltie.Text = "4"
        If ComboBoxPenaltie.SelectedIndex = 5 Then TextBoxPenaltie.Text = "5"
        If ComboBoxPenaltie.SelectedIndex = 6 Then TextBoxPenaltie.Text = "6"
        If ComboBoxPenaltie.SelectedIndex = 7 Then TextBoxPenaltie.Text = "7"
        If ComboBoxPenaltie.SelectedIndex = 8 Then TextBoxPenaltie.Text = "8"
        If ComboBoxPenaltie.SelectedIndex = 9 Then TextBoxPenaltie.Text = "9"
        If ComboBoxPenaltie.SelectedIndex = 10 Then TextBoxPenaltie.Text = "10"
        If ComboBoxPenaltie.SelectedIndex = 11 Then TextBoxPenaltie.Text = "11"
    End Sub

    ''' <summary>
    ''' In the last of the seven pairs, ComboBoxCaptain's index from 0 to 11 becomes the text of
    ''' TextBoxCaptain, and unmatched indexes leave the previous text in place.
    ''' </summary>
    Private Sub ComboBoxCaptain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCaptain.SelectedIndexChanged
        If ComboBoxCaptain.SelectedIndex = 0 Then TextBoxCaptain.Text = "0"
        If ComboBoxCaptain.SelectedIndex = 1 Then TextBoxCaptain.Text = "1"
        If ComboBoxCaptain.SelectedIndex = 2 Then TextBoxCaptain.Text = "2"
        If ComboBoxCaptain.SelectedIndex = 3 Then TextBoxCaptain.Text = "3"
        If ComboBoxCaptain.SelectedIndex = 4 Then TextBoxCaptain.Text = "4"
        If ComboBoxCaptain.SelectedIndex = 5 Then TextBoxCaptain.Text = "5"
        If ComboBoxCaptain.SelectedIndex = 6 Then TextBoxCaptain.Text = "6"
        If ComboBoxCaptain.SelectedIndex = 7 Then TextBoxCaptain.Text = "7"
        If ComboBoxCaptain.SelectedIndex = 8 Then TextBoxCaptain.Text = "8"
        If ComboBoxCaptain.SelectedIndex = 9 Then TextBoxCaptain.Text = "9"
        If ComboBoxCaptain.SelectedIndex = 10 Then TextBoxCaptain.Text = "10"
        ' As in every handler here, this final test does not reset the text box when no earlier
        ' test matched, so an index of 12 or -1 writes nothing.
        If ComboBoxCaptain.SelectedIndex = 11 Then TextBoxCaptain.Text = "11"
    End Sub

End Class
