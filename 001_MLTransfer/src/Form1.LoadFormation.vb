Imports System.IO
Imports System.Text

Partial Public Class Form1

    ''' <summary>
    ''' Loads the chosen tactic file into the X2..Y11 fields and moves markers 2 to 11 onto the
    ''' pitch. Player 1 is never read from the file or moved.
    ''' </summary>
    Private Sub ButtonLoadFormation_Click(sender As Object, e As EventArgs) Handles ButtonLoadFormation.Click

        ' line is reset to an empty string at the top of each pass and then overwritten by every
        ' ReadLine of that pass.
        Dim line As String
        ' fName is set only by the radio-button checks below, and every StreamReader opened in the
        ' loop uses this same path.
        Dim fName As String
        ' Each radio button sets the path on its own, so if more than one were checked the last
        ' one wins. If none is checked, fName stays Nothing and the StreamReader constructor
        ' throws.
        If RadioButtonEditTactics1.Checked = True Then
            ' Application.StartupPath is the folder of the running executable, so the tactic files
            ' are read from a data folder beside it and not from the current working directory.
            fName = Application.StartupPath + "\data\tactic1.txt"
        End If
        If RadioButtonEditTactics2.Checked = True Then
            fName = Application.StartupPath + "\data\tactic2.txt"
        End If
        If RadioButtonEditTactics3.Checked = True Then
            fName = Application.StartupPath + "\data\tactic3.txt"
        End If
        If RadioButtonEditTactics4.Checked = True Then
            fName = Application.StartupPath + "\data\tactic4.txt"
        End If
        ' tot counts the passes and decides both how many lines are read and which field is
        ' filled. Pass n reads n lines, so the 74 passes make 1 + 2 + ... + 74 = 2775 ReadLine
        ' calls in all, though only passes 1 to 20 write anything.
        Dim tot As Integer = 0
        ' i only drives the While loop. It runs from 1 while below 75, so the body runs 74 times,
        ' and tot equals i for the whole of each pass.
        Dim i As Integer = 1
        While (i < 75)

            ' The file is reopened on every pass and closed at the end of it, also when a line
            ' throws, so each pass starts again from the first line.
            Using file As New StreamReader(fName, System.Text.Encoding.UTF8)
            line = ""

            Dim curLine As String = ""
            Dim curNum As String = ""
            ' tot rises before any line is read, so the first pass reads one line and pass 20
            ' reads twenty.
            tot += 1
            Dim lineNo As Integer
            ' Reads tot lines and keeps only the last one, so line holds line number tot. Past the
            ' end of the file, ReadLine returns Nothing, and the Substring calls below then throw.
            ' The file must therefore have at least 20 lines.
            For lineNo = 1 To tot

                ' On passes 21 to 74 of a 20-line file, reading runs past the end. Len of the
                ' result then gives 0, and no field check below matches tot, so those passes
                ' change nothing.
                line = CStr(file.ReadLine)
            Next

            Dim i2 As Integer
            For i2 = 1 To Len(line)
                If IsNumeric(Mid(line, i2, 1)) Then
                    curNum = curNum + Mid(line, i2, 1)
                Else
                    curLine = curLine + Mid(line, i2, 1)
                End If
            Next i2

            ' Odd pass numbers fill X fields and even ones fill Y fields: pass 2n-1 goes to X(n+1)
            ' and pass 2n to Y(n+1), so passes 1 and 2 fill X2 and Y2, and passes 19 and 20 fill
            ' X11 and Y11. The Substring skips the colon and one character after it, so for "X:
            ' 10" IndexOf gives 1 and Substring(3) gives "10". With no colon, IndexOf is -1 and
            ' only the first character is dropped. A colon as the very last character makes the
            ' start index pass the end, which throws.
            If tot = 1 Then
                X2.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 2 Then
                Y2.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 3 Then
                X3.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 4 Then
                Y3.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 5 Then
                X4.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 6 Then
                Y4.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 7 Then
                X5.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 8 Then
                Y5.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 9 Then
                X6.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 10 Then
                Y6.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 11 Then
                X7.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 12 Then
                Y7.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 13 Then
                X8.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 14 Then
                Y8.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 15 Then
                X9.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 16 Then
                Y9.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 17 Then
                X10.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 18 Then
                Y10.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 19 Then
                X11.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            If tot = 20 Then
                Y11.Text = CStr(line.Substring(line.IndexOf(":") + 2))
            End If
            ' i is advanced before End Using disposes the reader. A throw earlier in the pass
            ' skips this step and ends the whole handler, since nothing here catches it.
            i += 1
            End Using

        End While
        Dim itl(33) As Object, j As Integer
        itl(0) = L1.Text
        itl(1) = L2.Text
        itl(2) = L3.Text
        itl(3) = L4.Text
        itl(4) = L5.Text
        itl(5) = L6.Text
        itl(6) = L7.Text
        itl(7) = L8.Text
        itl(8) = L9.Text
        itl(9) = L10.Text
        itl(10) = L11.Text
        itl(11) = L12.Text
        itl(12) = L13.Text
        itl(13) = L14.Text
        itl(14) = L15.Text
        itl(15) = L16.Text
        itl(16) = L17.Text
        itl(17) = L18.Text
        itl(18) = L19.Text
        itl(19) = L20.Text
        itl(20) = L21.Text
        itl(21) = L22.Text
        itl(22) = L23.Text
        itl(23) = L24.Text
        itl(24) = L25.Text
        itl(25) = L26.Text
        itl(26) = L27.Text
        itl(27) = L28.Text
        itl(28) = L29.Text
        itl(29) = L30.Text
        itl(30) = L31.Text
        itl(31) = L32.Text
        ' All eleven markers get the same image, including Player1, which keeps its current
        ' position.
        Player1.ImageLocation = Application.StartupPath + "\data\pic\point.png"
        ' ImageLocation is set again on every load, so each marker is pointed anew at point.png in
        ' the data\pic folder beside the executable.
        Player2.ImageLocation = Application.StartupPath + "\data\pic\point.png"
        Player3.ImageLocation = Application.StartupPath + "\data\pic\point.png"
        Player4.ImageLocation = Application.StartupPath + "\data\pic\point.png"
        Player5.ImageLocation = Application.StartupPath + "\data\pic\point.png"
        Player6.ImageLocation = Application.StartupPath + "\data\pic\point.png"
        Player7.ImageLocation = Application.StartupPath + "\data\pic\point.png"
        Player8.ImageLocation = Application.StartupPath + "\data\pic\point.png"
        Player9.ImageLocation = Application.StartupPath + "\data\pic\point.png"
        Player10.ImageLocation = Application.StartupPath + "\data\pic\point.png"
        Player11.ImageLocation = Application.StartupPath + "\data\pic\point.png"
        Dim x(12), y(12) As Object
        ' SenServ and SenVirt hold the current player's X and Y text. Assigning the Object array
        ' elements to these String variables converts them back to String.
        Dim SenServ, SenVirt As String
        Dim SenX, SenY As Integer
        SenServ = ""
        SenVirt = ""

        SenX = 0
        SenY = 0

        ' Only indexes 2 to 11 are filled, matching the controls numbered 2 to 11. Index 0, index
        ' 1 and the top index stay empty.
        x(2) = X2.Text
        x(3) = X3.Text
        x(4) = X4.Text
        x(5) = X5.Text
        x(6) = X6.Text
        x(7) = X7.Text
        x(8) = X8.Text
        x(9) = X9.Text
        x(10) = X10.Text
        x(11) = X11.Text
        y(2) = Y2.Text
        y(3) = Y3.Text
        y(4) = Y4.Text
        y(5) = Y5.Text
        y(6) = Y6.Text
        y(7) = Y7.Text
        y(8) = Y8.Text
        y(9) = Y9.Text
        y(10) = Y10.Text
        y(11) = Y11.Text

        ' SenX and SenY are declared outside this loop and never reset inside it. A value that
        ' matches no entry below leaves the previous player's coordinate in place, or 0 for player
        ' 2.
        For j = 2 To 11
            ' At this point x(j) and y(j) hold exactly what the file load wrote, so any extra
            ' character the file left after the colon-and-one-character cut reaches the
            ' comparisons below.
            SenServ = x(j)
            ' SenVirt comes from the same index j as SenServ, so each player's X and Y come from
            ' the pair of file lines that filled X(j) and Y(j).
            SenVirt = y(j)
            ' The comparisons are exact string matches on the field text. "05", " 5" or a trailing
            ' space match nothing, and the previous coordinate is kept. The string results are
            ' converted implicitly to Integer when assigned to SenX.
            If SenServ = "2" Then
                ' A value v from 2 to 47 gives SenX = 12*v - 18. For example, 2 gives 6, 10 gives
                ' 102 and 47 gives 546. Values outside 2 to 47 have no entry.
                SenX = "6"
            End If
            ' Each key in this block is a distinct exact string, so at most one of the 46
            ' assignments runs for a player, and the order of the checks does not change the
            ' result.
            If SenServ = "3" Then
                SenX = "18"
            End If
            If SenServ = "4" Then
                SenX = "30"
            End If
            If SenServ = "5" Then
                SenX = "42"
            End If
            If SenServ = "6" Then
                SenX = "54"
            End If
            If SenServ = "7" Then
                SenX = "66"
            End If
            If SenServ = "8" Then
                SenX = "78"
            End If
            If SenServ = "9" Then
                SenX = "90"
            End If
            If SenServ = "10" Then
                SenX = "102"
            End If
            If SenServ = "11" Then
                SenX = "114"
            End If
            If SenServ = "12" Then
                SenX = "126"
            End If
            If SenServ = "13" Then
                SenX = "138"
            End If
            If SenServ = "14" Then
                SenX = "150"
            End If
            If SenServ = "15" Then
                SenX = "162"
            End If
            If SenServ = "16" Then
                SenX = "174"
            End If
            If SenServ = "17" Then
                SenX = "186"
            End If
            If SenServ = "18" Then
                SenX = "198"
            End If
            If SenServ = "19" Then
                SenX = "210"
            End If
            If SenServ = "20" Then
                SenX = "222"
            End If
            If SenServ = "21" Then
                SenX = "234"
            End If
            If SenServ = "22" Then
                SenX = "246"
            End If
            If SenServ = "23" Then
                SenX = "258"
            End If
            If SenServ = "24" Then
                SenX = "270"
            End If
            If SenServ = "25" Then
                SenX = "282"
            End If
            If SenServ = "26" Then
                SenX = "294"
            End If
            If SenServ = "27" Then
                SenX = "306"
            End If
            If SenServ = "28" Then
                SenX = "318"
            End If
            If SenServ = "29" Then
                SenX = "330"
            End If
            If SenServ = "30" Then
                SenX = "342"
            End If
            If SenServ = "31" Then
                SenX = "354"
            End If
            If SenServ = "32" Then
                SenX = "366"
            End If
            If SenServ = "33" Then
                SenX = "378"
            End If
            If SenServ = "34" Then
                SenX = "390"
            End If
            If SenServ = "35" Then
                SenX = "402"
            End If
            If SenServ = "36" Then
                SenX = "414"
            End If
            If SenServ = "37" Then
                SenX = "426"
            End If
            If SenServ = "38" Then
                SenX = "438"
            End If
            If SenServ = "39" Then
                SenX = "450"
            End If
            If SenServ = "40" Then
                SenX = "462"
            End If
            If SenServ = "41" Then
                SenX = "474"
            End If
            If SenServ = "42" Then
                SenX = "486"
            End If
            If SenServ = "43" Then
                SenX = "498"
            End If
            If SenServ = "44" Then
                SenX = "510"
            End If
            If SenServ = "45" Then
                SenX = "522"
            End If
            If SenServ = "46" Then
                SenX = "534"
            End If
            If SenServ = "47" Then
                SenX = "546"
            End If
            ' vertical
            If SenVirt = "6" Then
                ' A value v from 6 to 99 gives SenY = 4*v - 22. For example, 6 gives 2, 50 gives
                ' 178 and 99 gives 374. Values outside 6 to 99 have no entry.
                SenY = "2"
            End If
            ' The 94 keys "6" to "99" move the marker 4 pixels per grid unit, against 12 pixels
            ' per unit for X. At most one of them matches. The X and Y lookups are independent, so
            ' a player can take a new X while keeping the previous player's Y.
            If SenVirt = "7" Then
                SenY = "6"
            End If
            If SenVirt = "8" Then
                SenY = "10"
            End If
            If SenVirt = "9" Then
                SenY = "14"
            End If
            If SenVirt = "10" Then
                SenY = "18"
            End If
            If SenVirt = "11" Then
                SenY = "22"
            End If
            If SenVirt = "12" Then
                SenY = "26"
            End If
            If SenVirt = "13" Then
                SenY = "30"
            End If
            If SenVirt = "14" Then
                SenY = "34"
            End If
            If SenVirt = "15" Then
                SenY = "38"
            End If
            If SenVirt = "16" Then
                SenY = "42"
            End If
            If SenVirt = "17" Then
                SenY = "46"
            End If
            If SenVirt = "18" Then
                SenY = "50"
            End If
            If SenVirt = "19" Then
                SenY = "54"
            End If
            If SenVirt = "20" Then
                SenY = "58"
            End If
            If SenVirt = "21" Then
                SenY = "62"
            End If
            If SenVirt = "22" Then
                SenY = "66"
            End If
            If SenVirt = "23" Then
                SenY = "70"
            End If
            If SenVirt = "24" Then
                SenY = "74"
            End If
            If SenVirt = "25" Then
                SenY = "78"
            End If
            If SenVirt = "26" Then
                SenY = "82"
            End If
            If SenVirt = "27" Then
                SenY = "86"
            End If
            If SenVirt = "28" Then
                SenY = "90"
            End If
            If SenVirt = "29" Then
                SenY = "94"
            End If
            If SenVirt = "30" Then
                SenY = "98"
            End If
            If SenVirt = "31" Then
                SenY = "102"
            End If
            If SenVirt = "32" Then
                SenY = "106"
            End If
            If SenVirt = "33" Then
                SenY = "110"
            End If
            If SenVirt = "34" Then
                SenY = "114"
            End If
            If SenVirt = "35" Then
                SenY = "118"
            End If
            If SenVirt = "36" Then
                SenY = "122"
            End If
            If SenVirt = "37" Then
                SenY = "126"
            End If
            If SenVirt = "38" Then
                SenY = "130"
            End If
            If SenVirt = "39" Then
                SenY = "134"
            End If
            If SenVirt = "40" Then
                SenY = "138"
            End If
            If SenVirt = "41" Then
                SenY = "142"
            End If
            If SenVirt = "42" Then
                SenY = "146"
            End If
            If SenVirt = "43" Then
                SenY = "150"
            End If
            If SenVirt = "44" Then
                SenY = "154"
            End If
            If SenVirt = "45" Then
                SenY = "158"
            End If
            If SenVirt = "46" Then
                SenY = "162"
            End If
            If SenVirt = "47" Then
                SenY = "166"
            End If
            If SenVirt = "48" Then
                SenY = "170"
            End If
            If SenVirt = "49" Then
                SenY = "174"
            End If
            If SenVirt = "50" Then
                SenY = "178"
            End If
            If SenVirt = "51" Then
                SenY = "182"
            End If
            If SenVirt = "52" Then
                SenY = "186"
            End If
            If SenVirt = "53" Then
                SenY = "190"
            End If
            If SenVirt = "54" Then
                SenY = "194"
            End If
            If SenVirt = "55" Then
                SenY = "198"
            End If
            If SenVirt = "56" Then
                SenY = "202"
            End If
            If SenVirt = "57" Then
                SenY = "206"
            End If
            If SenVirt = "58" Then
                SenY = "210"
            End If
            If SenVirt = "59" Then
                SenY = "214"
            End If
            If SenVirt = "60" Then
                SenY = "218"
            End If
            If SenVirt = "61" Then
                SenY = "222"
            End If
            If SenVirt = "62" Then
                SenY = "226"
            End If
            If SenVirt = "63" Then
                SenY = "230"
            End If
            If SenVirt = "64" Then
                SenY = "234"
            End If
            If SenVirt = "65" Then
                SenY = "238"
            End If
            If SenVirt = "66" Then
                SenY = "242"
            End If
            If SenVirt = "67" Then
                SenY = "246"
            End If
            If SenVirt = "68" Then
                SenY = "250"
            End If
            If SenVirt = "69" Then
                SenY = "254"
            End If
            If SenVirt = "70" Then
                SenY = "258"
            End If
            If SenVirt = "71" Then
                SenY = "262"
            End If
            If SenVirt = "72" Then
                SenY = "266"
            End If
            If SenVirt = "73" Then
                SenY = "270"
            End If
            If SenVirt = "74" Then
                SenY = "274"
            End If
            If SenVirt = "75" Then
                SenY = "278"
            End If
            If SenVirt = "76" Then
                SenY = "282"
            End If
            If SenVirt = "77" Then
                SenY = "286"
            End If
            If SenVirt = "78" Then
                SenY = "290"
            End If
            If SenVirt = "79" Then
                SenY = "294"
            End If
            If SenVirt = "80" Then
                SenY = "298"
            End If
            If SenVirt = "81" Then
                SenY = "302"
            End If
            If SenVirt = "82" Then
                SenY = "306"
            End If
            If SenVirt = "83" Then
                SenY = "310"
            End If
            If SenVirt = "84" Then
                SenY = "314"
            End If
            If SenVirt = "85" Then
                SenY = "318"
            End If
            If SenVirt = "86" Then
                SenY = "322"
            End If
            If SenVirt = "87" Then
                SenY = "326"
            End If
            If SenVirt = "88" Then
                SenY = "330"
            End If
            If SenVirt = "89" Then
                SenY = "334"
            End If
            If SenVirt = "90" Then
                SenY = "338"
            End If
            If SenVirt = "91" Then
                SenY = "342"
            End If
            If SenVirt = "92" Then
                SenY = "346"
            End If
            If SenVirt = "93" Then
                SenY = "350"
            End If
            If SenVirt = "94" Then
                SenY = "354"
            End If
            If SenVirt = "95" Then
                SenY = "358"
            End If
            If SenVirt = "96" Then
                SenY = "362"
            End If
            If SenVirt = "97" Then
                SenY = "366"
            End If
            If SenVirt = "98" Then
                SenY = "370"
            End If
            If SenVirt = "99" Then
                SenY = "374"
            End If

            ' The marker image and its PP control are always placed at the same point, so the two
            ' stay together on the pitch diagram.
            If j = 2 Then
                ' For X text "10" and Y text "50", both controls go to Point(102, 178), measured
                ' from their container's top-left corner. When neither lookup matched, this is the
                ' previous player's point, so the two markers overlap.
                Player2.Location = New Point(SenX, SenY)
                PP2.Location = New Point(SenX, SenY)
            End If
            If j = 3 Then
                Player3.Location = New Point(SenX, SenY)
                PP3.Location = New Point(SenX, SenY)
            End If
            If j = 4 Then
                Player4.Location = New Point(SenX, SenY)
                PP4.Location = New Point(SenX, SenY)
            End If
            If j = 5 Then
                Player5.Location = New Point(SenX, SenY)
                PP5.Location = New Point(SenX, SenY)
            End If
            If j = 6 Then
                Player6.Location = New Point(SenX, SenY)
                PP6.Location = New Point(SenX, SenY)
            End If
            If j = 7 Then
                Player7.Location = New Point(SenX, SenY)
                PP7.Location = New Point(SenX, SenY)
            End If
            If j = 8 Then
                Player8.Location = New Point(SenX, SenY)
                PP8.Location = New Point(SenX, SenY)
            End If
            If j = 9 Then
                Player9.Location = New Point(SenX, SenY)
                PP9.Location = New Point(SenX, SenY)
            End If
            If j = 10 Then
                Player10.Location = New Point(SenX, SenY)
                PP10.Location = New Point(SenX, SenY)
            End If
            ' Exactly one of these ten j checks matches on each pass, because j runs only from 2
            ' to 11.
            If j = 11 Then
                Player11.Location = New Point(SenX, SenY)
                PP11.Location = New Point(SenX, SenY)
            End If

        Next

    End Sub
End Class
