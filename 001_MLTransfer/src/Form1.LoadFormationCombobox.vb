Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Loads the formation file for the chosen tactic, fills the X2..Y11 text boxes from it, then
  ''' moves markers 2 to 11 on the pitch to match. Marker 1 is never moved here.
  ''' </summary>
  Private Sub ButtonLoadFormationCombobox_Click(sender As System.Object, e As System.EventArgs) Handles ButtonLoadFormationCombobox.Click

    ' f is set by at most one of the eleven index checks below, since SelectedIndex has a single
    ' value. Index 0 gives 442.txt and index 10 gives 5221.txt, both under data\tactic beside the
    ' executable.
    Dim f As String

    ' The box is ticked again only at the very end, so it stays unticked if any step before that
    ' throws.
    CheckBoxLoadFormation.Checked = False

    ' Only the shape box that was just picked, the form's active control, decides the file; the
    ' other tactics' boxes keep their own shapes.
    Dim Taktikwahl As ComboBox = ActiveControl
    If Taktikwahl.SelectedIndex = 0 Then
      f = Application.StartupPath & "\data\tactic\442.txt"
    End If

    If Taktikwahl.SelectedIndex = 1 Then
      f = Application.StartupPath & "\data\tactic\4312.txt"
    End If

    If Taktikwahl.SelectedIndex = 2 Then
      f = Application.StartupPath & "\data\tactic\4231.txt"
    End If

    If Taktikwahl.SelectedIndex = 3 Then
      f = Application.StartupPath & "\data\tactic\4213.txt"
    End If

    If Taktikwahl.SelectedIndex = 4 Then
      f = Application.StartupPath & "\data\tactic\4321.txt"
    End If

    If Taktikwahl.SelectedIndex = 5 Then
      f = Application.StartupPath & "\data\tactic\4123.txt"
    End If

    If Taktikwahl.SelectedIndex = 6 Then
      f = Application.StartupPath & "\data\tactic\433.txt"
    End If

    If Taktikwahl.SelectedIndex = 7 Then
      f = Application.StartupPath & "\data\tactic\3232.txt"
    End If

    If Taktikwahl.SelectedIndex = 8 Then
      f = Application.StartupPath & "\data\tactic\3142.txt"
    End If

    If Taktikwahl.SelectedIndex = 9 Then
      f = Application.StartupPath & "\data\tactic\3223.txt"
    End If

    If Taktikwahl.SelectedIndex = 10 Then
      f = Application.StartupPath & "\data\tactic\5221.txt"
    End If


    Dim line As String
    Dim c1 As String
    Dim c2 As String
    ' k rises at the top of each pass, so pass n reads n lines and fills the box for line n. Over
    ' the 74 passes that makes 2775 ReadLine calls.
    Dim k As Integer = 0

    Dim i As Integer = 1
    ' Precondition: at least one combo box must have an index from 0 to 10. Otherwise f is still
    ' Nothing when the reader is created, and that call fails.
    While i < 75

      ' The file is reopened on every pass and read from the top. This leaves line holding the
      ' k-th line of the file.
      Dim sr As New StreamReader(f, System.Text.Encoding.UTF8)
      line = ""
      c1 = ""
      c2 = ""

      k = k + 1
      For j As Integer = 1 To k
        line = sr.ReadLine()
      Next
      For i2 As Integer = 1 To Len(line)
        If IsNumeric(Mid(line, i2, 1)) Then
          c2 = c2 & Mid(line, i2, 1)
        Else
          c1 = c1 & Mid(line, i2, 1)
        End If
      Next

      If k = 1 Then X2.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 2 Then Y2.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 3 Then X3.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 4 Then Y3.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 5 Then X4.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 6 Then Y4.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 7 Then X5.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 8 Then Y5.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 9 Then X6.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 10 Then Y6.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 11 Then X7.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 12 Then Y7.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 13 Then X8.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 14 Then Y8.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 15 Then X9.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 16 Then Y9.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 17 Then X10.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 18 Then Y10.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 19 Then X11.Text = line.Substring(line.IndexOf(":") + 2)
      If k = 20 Then Y11.Text = line.Substring(line.IndexOf(":") + 2)

      ' After k passes 20, the reads still happen on every pass, but no box is written.
      i = i + 1
      ' Close runs at the end of each pass that does not throw. It releases the file before the
      ' next pass opens it again from the top.
      sr.Close()
    End While

    Dim L(33) As Object

    L(0) = L1.Text
    L(1) = L2.Text
    L(2) = L3.Text
    L(3) = L4.Text
    L(4) = L5.Text
    L(5) = L6.Text
    L(6) = L7.Text
    L(7) = L8.Text
    L(8) = L9.Text
    L(9) = L10.Text
    L(10) = L11.Text
    L(11) = L12.Text
    L(12) = L13.Text
    L(13) = L14.Text
    L(14) = L15.Text
    L(15) = L16.Text
    L(16) = L17.Text
    L(17) = L18.Text
    L(18) = L19.Text
    L(19) = L20.Text
    L(20) = L21.Text
    L(21) = L22.Text
    L(22) = L23.Text
    L(23) = L24.Text
    L(24) = L25.Text
    L(25) = L26.Text
    L(26) = L27.Text
    L(27) = L28.Text
    L(28) = L29.Text
    L(29) = L30.Text
    L(30) = L31.Text
    L(31) = L32.Text

    ' Marker 1 gets the image too, but with no entry in Px or Py its location is left as it was.
    Player1.ImageLocation = Application.StartupPath & "\data\pic\point.png"
    Player2.ImageLocation = Application.StartupPath & "\data\pic\point.png"
    Player3.ImageLocation = Application.StartupPath & "\data\pic\point.png"
    Player4.ImageLocation = Application.StartupPath & "\data\pic\point.png"
    Player5.ImageLocation = Application.StartupPath & "\data\pic\point.png"
    Player6.ImageLocation = Application.StartupPath & "\data\pic\point.png"
    Player7.ImageLocation = Application.StartupPath & "\data\pic\point.png"
    Player8.ImageLocation = Application.StartupPath & "\data\pic\point.png"
    Player9.ImageLocation = Application.StartupPath & "\data\pic\point.png"
    Player10.ImageLocation = Application.StartupPath & "\data\pic\point.png"
    Player11.ImageLocation = Application.StartupPath & "\data\pic\point.png"

    ' Indexes 2 to 11 match the control name suffixes. Slots 0, 1 and 12 stay empty.
    Dim Px(12) As Object
    Dim Py(12) As Object

    Dim XX(12) As Object
    Dim YY(12) As Object

    ' X and Y hold the text of the position being placed. Assigning the Object slots to these
    ' String variables converts them back to String.
    Dim X As String = ""
    Dim Y As String = ""

    Dim PosX As Integer = 0
    Dim PosY As Integer = 0

    Px(2) = X2.Text
    Px(3) = X3.Text
    Px(4) = X4.Text
    Px(5) = X5.Text
    Px(6) = X6.Text
    Px(7) = X7.Text
    Px(8) = X8.Text
    Px(9) = X9.Text
    Px(10) = X10.Text
    Px(11) = X11.Text

    Py(2) = Y2.Text
    Py(3) = Y3.Text
    Py(4) = Y4.Text
    Py(5) = Y5.Text
    Py(6) = Y6.Text
    Py(7) = Y7.Text
    Py(8) = Y8.Text
    Py(9) = Y9.Text
    Py(10) = Y10.Text
    Py(11) = Y11.Text

    ' k3 walks positions 2 to 11 and stops before 12.
    Dim k3 As Integer = 2

    ' The loop runs ten times, for k3 from 2 to 11. Each pass places the Player and PP controls of
    ' that number.
    Do While k3 < 12
      X = Px(k3)
      Y = Py(k3)

      ' Pixel X = 12 * X - 18, for grid values 2 to 47 only. For example, "10" gives 102. The
      ' match is on exact text, so a value with a stray space or a leading zero matches nothing.
      ' In that case PosX keeps its value from the previous position, or 0 for position 2.
      If X = "2" Then PosX = "6"
      ' The keys are distinct exact strings, so at most one of the 46 assignments runs. The
      ' Integer value comes from implicit conversion of the quoted text, so "18" becomes 18.
      If X = "3" Then PosX = "18"
      If X = "4" Then PosX = "30"
      If X = "5" Then PosX = "42"
      If X = "6" Then PosX = "54"
      If X = "7" Then PosX = "66"
      If X = "8" Then PosX = "78"
      If X = "9" Then PosX = "90"
      If X = "10" Then PosX = "102"
      If X = "11" Then PosX = "114"
      If X = "12" Then PosX = "126"
      If X = "13" Then PosX = "138"
      If X = "14" Then PosX = "150"
      If X = "15" Then PosX = "162"
      If X = "16" Then PosX = "174"
      If X = "17" Then PosX = "186"
      If X = "18" Then PosX = "198"
      If X = "19" Then PosX = "210"
      If X = "20" Then PosX = "222"
      If X = "21" Then PosX = "234"
      If X = "22" Then PosX = "246"
      If X = "23" Then PosX = "258"
      If X = "24" Then PosX = "270"
      If X = "25" Then PosX = "282"
      If X = "26" Then PosX = "294"
      If X = "27" Then PosX = "306"
      If X = "28" Then PosX = "318"
      If X = "29" Then PosX = "330"
      If X = "30" Then PosX = "342"
      If X = "31" Then PosX = "354"
      If X = "32" Then PosX = "366"
      If X = "33" Then PosX = "378"
      If X = "34" Then PosX = "390"
      If X = "35" Then PosX = "402"
      If X = "36" Then PosX = "414"
      If X = "37" Then PosX = "426"
      If X = "38" Then PosX = "438"
      If X = "39" Then PosX = "450"
      If X = "40" Then PosX = "462"
      If X = "41" Then PosX = "474"
      If X = "42" Then PosX = "486"
      If X = "43" Then PosX = "498"
      If X = "44" Then PosX = "510"
      If X = "45" Then PosX = "522"
      If X = "46" Then PosX = "534"
      If X = "47" Then PosX = "546"

      ' Pixel Y = 4 * Y - 22, for grid values 6 to 99 only. For example, "50" gives 178. Text
      ' outside this list leaves PosY unchanged, just as for PosX.
      If Y = "6" Then PosY = "2"
      ' There are 94 keys, "6" to "99". One grid step is 4 pixels here, against 12 for X, and the
      ' two lookups do not depend on each other.
      If Y = "7" Then PosY = "6"
      If Y = "8" Then PosY = "10"
      If Y = "9" Then PosY = "14"
      If Y = "10" Then PosY = "18"
      If Y = "11" Then PosY = "22"
      If Y = "12" Then PosY = "26"
      If Y = "13" Then PosY = "30"
      If Y = "14" Then PosY = "34"
      If Y = "15" Then PosY = "38"
      If Y = "16" Then PosY = "42"
      If Y = "17" Then PosY = "46"
      If Y = "18" Then PosY = "50"
      If Y = "19" Then PosY = "54"
      If Y = "20" Then PosY = "58"
      If Y = "21" Then PosY = "62"
      If Y = "22" Then PosY = "66"
      If Y = "23" Then PosY = "70"
      If Y = "24" Then PosY = "74"
      If Y = "25" Then PosY = "78"
      If Y = "26" Then PosY = "82"
      If Y = "27" Then PosY = "86"
      If Y = "28" Then PosY = "90"
      If Y = "29" Then PosY = "94"
      If Y = "30" Then PosY = "98"
      If Y = "31" Then PosY = "102"
      If Y = "32" Then PosY = "106"
      If Y = "33" Then PosY = "110"
      If Y = "34" Then PosY = "114"
      If Y = "35" Then PosY = "118"
      If Y = "36" Then PosY = "122"
      If Y = "37" Then PosY = "126"
      If Y = "38" Then PosY = "130"
      If Y = "39" Then PosY = "134"
      If Y = "40" Then PosY = "138"
      If Y = "41" Then PosY = "142"
      If Y = "42" Then PosY = "146"
      If Y = "43" Then PosY = "150"
      If Y = "44" Then PosY = "154"
      If Y = "45" Then PosY = "158"
      If Y = "46" Then PosY = "162"
      If Y = "47" Then PosY = "166"
      If Y = "48" Then PosY = "170"
      If Y = "49" Then PosY = "174"
      If Y = "50" Then PosY = "178"
      If Y = "51" Then PosY = "182"
      If Y = "52" Then PosY = "186"
      If Y = "53" Then PosY = "190"
      If Y = "54" Then PosY = "194"
      If Y = "55" Then PosY = "198"
      If Y = "56" Then PosY = "202"
      If Y = "57" Then PosY = "206"
      If Y = "58" Then PosY = "210"
      If Y = "59" Then PosY = "214"
      If Y = "60" Then PosY = "218"
      If Y = "61" Then PosY = "222"
      If Y = "62" Then PosY = "226"
      If Y = "63" Then PosY = "230"
      If Y = "64" Then PosY = "234"
      If Y = "65" Then PosY = "238"
      If Y = "66" Then PosY = "242"
      If Y = "67" Then PosY = "246"
      If Y = "68" Then PosY = "250"
      If Y = "69" Then PosY = "254"
      If Y = "70" Then PosY = "258"
      If Y = "71" Then PosY = "262"
      If Y = "72" Then PosY = "266"
      If Y = "73" Then PosY = "270"
      If Y = "74" Then PosY = "274"
      If Y = "75" Then PosY = "278"
      If Y = "76" Then PosY = "282"
      If Y = "77" Then PosY = "286"
      If Y = "78" Then PosY = "290"
      If Y = "79" Then PosY = "294"
      If Y = "80" Then PosY = "298"
      If Y = "81" Then PosY = "302"
      If Y = "82" Then PosY = "306"
      If Y = "83" Then PosY = "310"
      If Y = "84" Then PosY = "314"
      If Y = "85" Then PosY = "318"
      If Y = "86" Then PosY = "322"
      If Y = "87" Then PosY = "326"
      If Y = "88" Then PosY = "330"
      If Y = "89" Then PosY = "334"
      If Y = "90" Then PosY = "338"
      If Y = "91" Then PosY = "342"
      If Y = "92" Then PosY = "346"
      If Y = "93" Then PosY = "350"
      If Y = "94" Then PosY = "354"
      If Y = "95" Then PosY = "358"
      If Y = "96" Then PosY = "362"
      If Y = "97" Then PosY = "366"
      If Y = "98" Then PosY = "370"
      If Y = "99" Then PosY = "374"

      ' Player and PP controls of the same number always get the same point, so they move
      ' together.
      If k3 = 2 Then
        ' For X "10" and Y "50", both controls land at Point(102, 178) within their container.
        Player2.Location = New Point(PosX, PosY)
        PP2.Location = New Point(PosX, PosY)
      End If
      If k3 = 3 Then
        Player3.Location = New Point(PosX, PosY)
        PP3.Location = New Point(PosX, PosY)
      End If
      If k3 = 4 Then
        Player4.Location = New Point(PosX, PosY)
        PP4.Location = New Point(PosX, PosY)
      End If
      If k3 = 5 Then
        Player5.Location = New Point(PosX, PosY)
        PP5.Location = New Point(PosX, PosY)
      End If
      If k3 = 6 Then
        Player6.Location = New Point(PosX, PosY)
        PP6.Location = New Point(PosX, PosY)
      End If
      If k3 = 7 Then
        Player7.Location = New Point(PosX, PosY)
        PP7.Location = New Point(PosX, PosY)
      End If
      If k3 = 8 Then
        Player8.Location = New Point(PosX, PosY)
        PP8.Location = New Point(PosX, PosY)
      End If
      If k3 = 9 Then
        Player9.Location = New Point(PosX, PosY)
        PP9.Location = New Point(PosX, PosY)
      End If
      If k3 = 10 Then
        Player10.Location = New Point(PosX, PosY)
        PP10.Location = New Point(PosX, PosY)
      End If
      If k3 = 11 Then
        Player11.Location = New Point(PosX, PosY)
        PP11.Location = New Point(PosX, PosY)
      End If
      ' Without this increment k3 would never reach 12, and the loop would place position 2 again
      ' on every pass.
      k3 = k3 + 1
    Loop
    ' Setting Checked back to True raises the box's CheckedChanged event, so any handler on it
    ' runs only after all ten positions have been placed.
    CheckBoxLoadFormation.Checked = True
  End Sub

End Class
