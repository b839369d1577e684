Imports System.IO
Imports System.Text
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks a formation file from the tactic combo boxes and copies 20 coordinate values from it
    ''' into TextBoxX2 through TextBoxY11. It then moves markers 2 to 11, and their PP twins, using
    ''' the X2 to X11 and Y2 to Y11 controls.
    ''' </summary>
    Private Sub Button_LoadFormationCombobox2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLoadFormationCombobox2.Click
        ' Holds the full path of the chosen formation file. At most one of the eleven index checks
        ' below sets it, and only the StreamReader in the loop reads it.
        Dim Text_FormationPath1 As String
        ' This stays False until the last statement of the method, so an exception anywhere on the
        ' way leaves it False.
        CheckBoxLoadFormation.Checked = False
        ' Only the shape box that was just picked, the form's active control, decides the path;
        ' the other tactics' boxes keep their own shapes. If it holds no index from 0 to 10, the
        ' path stays Nothing and the StreamReader constructor throws.
        Dim Taktikwahl As ComboBox = ActiveControl
        ' The conversion of ActiveControl to ComboBox on the line above throws
        ' InvalidCastException when the focused control is not a combo box. These are separate
        ' Ifs, not ElseIf, so all eleven are tested. SelectedIndex has one value, so at most one
        ' of them assigns; index 6, for example, gives the startup folder plus
        ' \data\tactic\433.txt.
        If Taktikwahl.SelectedIndex = 0 Then
            Text_FormationPath1 = Application.StartupPath & "\data\tactic\442.txt"
        End If
        If Taktikwahl.SelectedIndex = 1 Then
            Text_FormationPath1 = Application.StartupPath & "\data\tactic\4312.txt"
        End If
        If Taktikwahl.SelectedIndex = 2 Then
            Text_FormationPath1 = Application.StartupPath & "\data\tactic\4231.txt"
        End If
        If Taktikwahl.SelectedIndex = 3 Then
            Text_FormationPath1 = Application.StartupPath & "\data\tactic\4213.txt"
        End If
        If Taktikwahl.SelectedIndex = 4 Then
            Text_FormationPath1 = Application.StartupPath & "\data\tactic\4321.txt"
        End If
        If Taktikwahl.SelectedIndex = 5 Then
            Text_FormationPath1 = Application.StartupPath & "\data\tactic\4123.txt"
        End If
        If Taktikwahl.SelectedIndex = 6 Then
            Text_FormationPath1 = Application.StartupPath & "\data\tactic\433.txt"
        End If
        If Taktikwahl.SelectedIndex = 7 Then
            Text_FormationPath1 = Application.StartupPath & "\data\tactic\3232.txt"
        End If
        If Taktikwahl.SelectedIndex = 8 Then
            Text_FormationPath1 = Application.StartupPath & "\data\tactic\3142.txt"
        End If
        If Taktikwahl.SelectedIndex = 9 Then
            Text_FormationPath1 = Application.StartupPath & "\data\tactic\3223.txt"
        End If
        If Taktikwahl.SelectedIndex = 10 Then
            Text_FormationPath1 = Application.StartupPath & "\data\tactic\5221.txt"
        End If

        Dim n As Integer = 0
        ' c only drives the loop test, taking the values 1 to 74. At the top of each pass it is
        ' one ahead of n, and the two are equal once n is raised.
        Dim c As Integer = 1
        ' Runs 74 passes; n and c rise together, so n is the pass number. Each pass reopens the
        ' file and reads from the top, so pass n ends holding line n. Only passes 1 to 20 assign a
        ' field, so the file needs at least 20 lines. Past the end ReadLine returns Nothing, and a
        ' Nothing line at n up to 20 throws at Substring.
        Do While c < 75
            ' The Using block disposes the reader at the end of each pass, so the file is closed
            ' before the next pass opens it again. Reaching line n costs n ReadLine calls, so the
            ' 74 passes make 1 + 2 + … + 74 = 2775 calls in all.
            Using sp As StreamReader = New StreamReader(Text_FormationPath1, System.Text.Encoding.UTF8)
            Dim s As String = ""
            Dim s1 As String = ""
            Dim s2 As String = ""
            n = n + 1
            For i = 1 To n
                s = sp.ReadLine
            Next
            ' A line read past the end of the file is Nothing, and Len(Nothing) is 0, so this loop
            ' is skipped on those passes. A pass above 20 then matches no branch and only raises
            ' c.
            For j = 1 To Len(s)
                If (IsNumeric(Mid(s, j, 1)) = True) Then
                    s2 = s2 & Mid(s, j, 1)
                Else
                    s1 = s1 & Mid(s, j, 1)
                End If
            Next
            If n = 1 Then
                ' Keeps the text starting two characters after the first colon, so "X: 12" gives
                ' "12". With no colon IndexOf is −1 and only the first character is dropped. The
                ' text is converted to a number and doubled before being stored back as text, so
                ' "12" becomes "24". Text that is not numeric throws InvalidCastException.
                TextBoxX2.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 2 Then
                TextBoxY2.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 3 Then
                TextBoxX3.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 4 Then
                TextBoxY3.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 5 Then
                TextBoxX4.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 6 Then
                TextBoxY4.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 7 Then
                TextBoxX5.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 8 Then
                TextBoxY5.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 9 Then
                TextBoxX6.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 10 Then
                TextBoxY6.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 11 Then
                TextBoxX7.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 12 Then
                TextBoxY7.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 13 Then
                TextBoxX8.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 14 Then
                TextBoxY8.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 15 Then
                TextBoxX9.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 16 Then
                TextBoxY9.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 17 Then
                TextBoxX10.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 18 Then
                TextBoxY10.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 19 Then
                TextBoxX11.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            If n = 20 Then
                TextBoxY11.Text = s.Substring(s.IndexOf(":") + 2) * 2
            End If
            ' The increment sits inside the Using block. If a Substring or a conversion throws
            ' earlier in the pass, the method ends there with the reader disposed, and c is never
            ' raised.
            c = c + 1
            End Using
        Loop

        Dim L(33) As Object

        Dim L_int As Integer = 0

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

        ' All eleven markers get the same image, but only Player2 to Player11 are repositioned
        ' below; Player1 keeps its current location.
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

        ' Each array has 13 slots, 0 to 12. Only slots 2 to 11 are filled, one per marker number,
        ' so the marker number can index them directly.
        Dim X(12) As Object
        Dim Y(12) As Object
        Dim L1T(12) As Object
        Dim L2T(12) As Object
        ' Posx and Posy are String, so the Object taken from X or Y is turned into text. Every
        ' check below compares that text for exact equality, not numbers, so "7" and "7.0" are
        ' different.
        Dim Posx As String = ""
        Dim Posy As String = ""
        ' Playerx and Playery are declared outside the loop and never reset. A player whose text
        ' matches no case reuses the previous player's coordinate, or 0 for player 2.
        Dim Playerx As Integer = 0
        Dim Playery As Integer = 0


        ' Marker positions come from the X2 to X11 and Y2 to Y11 controls, not from the TextBoxX
        ' and TextBoxY fields filled above. Slots 0 and 1 of X and Y are never set and never read.
        X(2) = X2.Text
        X(3) = X3.Text
        X(4) = X4.Text
        X(5) = X5.Text
        X(6) = X6.Text
        X(7) = X7.Text
        X(8) = X8.Text
        X(9) = X9.Text
        X(10) = X10.Text
        X(11) = X11.Text

        Y(2) = Y2.Text
        Y(3) = Y3.Text
        Y(4) = Y4.Text
        Y(5) = Y5.Text
        Y(6) = Y6.Text
        Y(7) = Y7.Text
        Y(8) = Y8.Text
        Y(9) = Y9.Text
        Y(10) = Y10.Text
        Y(11) = Y11.Text

        ' One pass per marker, 2 to 11. Each pass turns that marker's two texts into pixel values
        ' and then moves only the pair whose number equals L_int.
        For L_int = 2 To 11
            ' For example, if X5 holds "24" and Y5 holds "50", pass 5 gives Playerx 12 × 24 − 18 =
            ' 270 and Playery 4 × 50 − 22 = 178. Player5 and PP5 then both move to (270, 178).
            Posx = X(L_int)
            Posy = Y(L_int)
            ' Posx is matched as exact text from "2" to "47", giving Playerx = 12 × Posx − 18. For
            ' example, "2" gives 6, "10" gives 102 and "47" gives 546. Text outside that set, such
            ' as "", "07", " 7" or "48", matches nothing. Each string literal is converted to
            ' Integer on assignment.
            If Posx = "2" Then
                Playerx = ("6")
            End If
            ' There are 46 separate checks, for "2" to "47", and all of them run on every pass.
            ' Each compares against a different text, so at most one assigns, and their order does
            ' not change the result.
            If Posx = "3" Then
                Playerx = ("18")
            End If
            If Posx = "4" Then
                Playerx = ("30")
            End If
            If Posx = "5" Then
                Playerx = ("42")
            End If
            If Posx = "6" Then
                Playerx = ("54")
            End If
            If Posx = "7" Then
                Playerx = ("66")
            End If
            If Posx = "8" Then
                Playerx = ("78")
            End If
            If Posx = "9" Then
                Playerx = ("90")
            End If
            If Posx = "10" Then
                Playerx = ("102")
            End If
            If Posx = "11" Then
                Playerx = ("114")
            End If
            If Posx = "12" Then
                Playerx = ("126")
            End If
            If Posx = "13" Then
                Playerx = ("138")
            End If
            If Posx = "14" Then
                Playerx = ("150")
            End If
            If Posx = "15" Then
                Playerx = ("162")
            End If
            If Posx = "16" Then
                Playerx = ("174")
            End If
            If Posx = "17" Then
                Playerx = ("186")
            End If
            If Posx = "18" Then
                Playerx = ("198")
            End If
            If Posx = "19" Then
                Playerx = ("210")
            End If
            If Posx = "20" Then
                Playerx = ("222")
            End If
            If Posx = "21" Then
                Playerx = ("234")
            End If
            If Posx = "22" Then
                Playerx = ("246")
            End If
            If Posx = "23" Then
                Playerx = ("258")
            End If
            If Posx = "24" Then
                Playerx = ("270")
            End If
            If Posx = "25" Then
                Playerx = ("282")
            End If
            If Posx = "26" Then
                Playerx = ("294")
            End If
            If Posx = "27" Then
                Playerx = ("306")
            End If
            If Posx = "28" Then
                Playerx = ("318")
            End If
            If Posx = "29" Then
                Playerx = ("330")
            End If
            If Posx = "30" Then
                Playerx = ("342")
            End If
            If Posx = "31" Then
                Playerx = ("354")
            End If
            If Posx = "32" Then
                Playerx = ("366")
            End If
            If Posx = "33" Then
                Playerx = ("378")
            End If
            If Posx = "34" Then
                Playerx = ("390")
            End If
            If Posx = "35" Then
                Playerx = ("402")
            End If
            If Posx = "36" Then
                Playerx = ("414")
            End If
            If Posx = "37" Then
                Playerx = ("426")
            End If
            If Posx = "38" Then
                Playerx = ("438")
            End If
            If Posx = "39" Then
                Playerx = ("450")
            End If
            If Posx = "40" Then
                Playerx = ("462")
            End If
            If Posx = "41" Then
                Playerx = ("474")
            End If
            If Posx = "42" Then
                Playerx = ("486")
            End If
            If Posx = "43" Then
                Playerx = ("498")
            End If
            If Posx = "44" Then
                Playerx = ("510")
            End If
            If Posx = "45" Then
                Playerx = ("522")
            End If
            If Posx = "46" Then
                Playerx = ("534")
            End If
            If Posx = "47" Then
                Playerx = ("546")
            End If

            ' Posy is matched as exact text from "6" to "99", giving Playery = 4 × Posy − 22. For
            ' example, "6" gives 2, "50" gives 178 and "99" gives 374. As with Posx, padded,
            ' decimal or out-of-range text matches no case.
            If Posy = "6" Then
                ' There are 94 separate checks, for "6" to "99", and at most one assigns. One step
                ' of Posy moves a marker 4 pixels, while one step of Posx moves it 12, so the same
                ' text range covers three times as much width as height.
                Playery = ("2")
            End If
            If Posy = "7" Then
                Playery = ("6")
            End If
            If Posy = "8" Then
                Playery = ("10")
            End If
            If Posy = "9" Then
                Playery = ("14")
            End If
            If Posy = "10" Then
                Playery = ("18")
            End If
            If Posy = "11" Then
                Playery = ("22")
            End If
            If Posy = "12" Then
                Playery = ("26")
            End If
            If Posy = "13" Then
                Playery = ("30")
            End If
            If Posy = "14" Then
                Playery = ("34")
            End If
            If Posy = "15" Then
                Playery = ("38")
            End If
            If Posy = "16" Then
                Playery = ("42")
            End If
            If Posy = "17" Then
                Playery = ("46")
            End If
            If Posy = "18" Then
                Playery = ("50")
            End If
            If Posy = "19" Then
                Playery = ("54")
            End If
            If Posy = "20" Then
                Playery = ("58")
            End If
            If Posy = "21" Then
                Playery = ("62")
            End If
            If Posy = "22" Then
                Playery = ("66")
            End If
            If Posy = "23" Then
                Playery = ("70")
            End If
            If Posy = "24" Then
                Playery = ("74")
            End If
            If Posy = "25" Then
                Playery = ("78")
            End If
            If Posy = "26" Then
                Playery = ("82")
            End If
            If Posy = "27" Then
                Playery = ("86")
            End If
            If Posy = "28" Then
                Playery = ("90")
            End If
            If Posy = "29" Then
                Playery = ("94")
            End If
            If Posy = "30" Then
                Playery = ("98")
            End If
            If Posy = "31" Then
                Playery = ("102")
            End If
            If Posy = "32" Then
                Playery = ("106")
            End If
            If Posy = "33" Then
                Playery = ("110")
            End If
            If Posy = "34" Then
                Playery = ("114")
            End If
            If Posy = "35" Then
                Playery = ("118")
            End If
            If Posy = "36" Then
                Playery = ("122")
            End If
            If Posy = "37" Then
                Playery = ("126")
            End If
            If Posy = "38" Then
                Playery = ("130")
            End If
            If Posy = "39" Then
                Playery = ("134")
            End If
            If Posy = "40" Then
                Playery = ("138")
            End If
            If Posy = "41" Then
                Playery = ("142")
            End If
            If Posy = "42" Then
                Playery = ("146")
            End If
            If Posy = "43" Then
                Playery = ("150")
            End If
            If Posy = "44" Then
                Playery = ("154")
            End If
            If Posy = "45" Then
                Playery = ("158")
            End If
            If Posy = "46" Then
                Playery = ("162")
            End If
            If Posy = "47" Then
                Playery = ("166")
            End If
            If Posy = "48" Then
                Playery = ("170")
            End If
            If Posy = "49" Then
                Playery = ("174")
            End If
            If Posy = "50" Then
                Playery = ("178")
            End If
            If Posy = "51" Then
                Playery = ("182")
            End If
            If Posy = "52" Then
                Playery = ("186")
            End If
            If Posy = "53" Then
                Playery = ("190")
            End If
            If Posy = "54" Then
                Playery = ("194")
            End If
            If Posy = "55" Then
                Playery = ("198")
            End If
            If Posy = "56" Then
                Playery = ("202")
            End If
            If Posy = "57" Then
                Playery = ("206")
            End If
            If Posy = "58" Then
                Playery = ("210")
            End If
            If Posy = "59" Then
                Playery = ("214")
            End If
            If Posy = "60" Then
                Playery = ("218")
            End If
            If Posy = "61" Then
                Playery = ("222")
            End If
            If Posy = "62" Then
                Playery = ("226")
            End If
            If Posy = "63" Then
                Playery = ("230")
            End If
            If Posy = "64" Then
                Playery = ("234")
            End If
            If Posy = "65" Then
                Playery = ("238")
            End If
            If Posy = "66" Then
                Playery = ("242")
            End If
            If Posy = "67" Then
                Playery = ("246")
            End If
            If Posy = "68" Then
                Playery = ("250")
            End If
            If Posy = "69" Then
                Playery = ("254")
            End If
            If Posy = "70" Then
                Playery = ("258")
            End If
            If Posy = "71" Then
                Playery = ("262")
            End If
            If Posy = "72" Then
                Playery = ("266")
            End If
            If Posy = "73" Then
                Playery = ("270")
            End If
            If Posy = "74" Then
                Playery = ("274")
            End If
            If Posy = "75" Then
                Playery = ("278")
            End If
            If Posy = "76" Then
                Playery = ("282")
            End If
            If Posy = "77" Then
                Playery = ("286")
            End If
            If Posy = "78" Then
                Playery = ("290")
            End If
            If Posy = "79" Then
                Playery = ("294")
            End If
            If Posy = "80" Then
                Playery = ("298")
            End If
            If Posy = "81" Then
                Playery = ("302")
            End If
            If Posy = "82" Then
                Playery = ("306")
            End If
            If Posy = "83" Then
                Playery = ("310")
            End If
            If Posy = "84" Then
                Playery = ("314")
            End If
            If Posy = "85" Then
                Playery = ("318")
            End If
            If Posy = "86" Then
                Playery = ("322")
            End If
            If Posy = "87" Then
                Playery = ("326")
            End If
            If Posy = "88" Then
                Playery = ("330")
            End If
            If Posy = "89" Then
                Playery = ("334")
            End If
            If Posy = "90" Then
                Playery = ("338")
            End If
            If Posy = "91" Then
                Playery = ("342")
            End If
            If Posy = "92" Then
                Playery = ("346")
            End If
            If Posy = "93" Then
                Playery = ("350")
            End If
            If Posy = "94" Then
                Playery = ("354")
            End If
            If Posy = "95" Then
                Playery = ("358")
            End If
            If Posy = "96" Then
                Playery = ("362")
            End If
            If Posy = "97" Then
                Playery = ("366")
            End If
            If Posy = "98" Then
                Playery = ("370")
            End If
            If Posy = "99" Then
                Playery = ("374")
            End If

            ' The marker and its PP control always get the same point, so both stay together on
            ' the pitch.
            If L_int = 2 Then
                ' New Point takes x first and then y. Location is measured in pixels from the
                ' top-left of the control's parent, so Posx "2" with Posy "6" puts the marker at
                ' (6, 2).
                Player2.Location = New Point(Playerx, Playery)
                PP2.Location = New Point(Playerx, Playery)
            End If

            ' Only the block whose number equals L_int runs, so each pass moves exactly one Player
            ' and PP pair. The markers are moved in order from 2 to 11.
            If L_int = 3 Then
                Player3.Location = New Point(Playerx, Playery)
                PP3.Location = New Point(Playerx, Playery)
            End If

            If L_int = 4 Then
                Player4.Location = New Point(Playerx, Playery)
                PP4.Location = New Point(Playerx, Playery)
            End If

            If L_int = 5 Then
                Player5.Location = New Point(Playerx, Playery)
                PP5.Location = New Point(Playerx, Playery)
            End If

            If L_int = 6 Then
                Player6.Location = New Point(Playerx, Playery)
                PP6.Location = New Point(Playerx, Playery)
            End If

            If L_int = 7 Then
                Player7.Location = New Point(Playerx, Playery)
                PP7.Location = New Point(Playerx, Playery)
            End If

            If L_int = 8 Then
                Player8.Location = New Point(Playerx, Playery)
                PP8.Location = New Point(Playerx, Playery)
            End If

            If L_int = 9 Then
                Player9.Location = New Point(Playerx, Playery)
                PP9.Location = New Point(Playerx, Playery)
            End If

            If L_int = 10 Then
                Player10.Location = New Point(Playerx, Playery)
                PP10.Location = New Point(Playerx, Playery)
            End If

            If L_int = 11 Then
                Player11.Location = New Point(Playerx, Playery)
                PP11.Location = New Point(Playerx, Playery)
            End If


        Next
        ' Reached only after all ten markers have been placed.
        CheckBoxLoadFormation.Checked = True
    End Sub

End Class
