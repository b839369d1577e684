Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every mouse move over the Player3 marker, whether or not a button is held. The pixel
    ''' labels, the list selection and X3/Y3 are therefore refreshed even while the cursor only
    ''' hovers. Any held button counts as a drag, because the Else branch does not check which one.
    ''' </summary>
    Private Sub Player3_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Player3.MouseMove
        ' The checkbox is set on every move, plain hover included, and nothing in this handler
        ' clears it. Merely passing the cursor over the marker leaves CheckBoxP3 checked.
        CheckBoxP3.Checked = True
        ' The grab anchor in grabX3 and grabY3 is the only value this handler keeps between events
        ' for the drag itself. Each drag step reads the anchor that the last hover event stored,
        ' so the first move with a button down is measured from that stored point.
        If e.Button = Windows.Forms.MouseButtons.None Then
            ' With no button held, the cursor position inside the marker is stored as the grab
            ' anchor. These are control coordinates, not form coordinates. The anchor keeps
            ' updating on every hover move, so it ends up wherever the cursor was on the last move
            ' before a button went down.
            grabX3 = e.X
            ' Example: a hover at (10, 8) stores 10 and 8. If a button then goes down and the next
            ' event reports (14, 8), the drag branch moves the marker 4 pixels right and 0 pixels
            ' down.
            grabY3 = e.Y

        Else
            ' The anchor in grabX3 and grabY3 is deliberately left unchanged during the drag. e.X and e.Y
            ' are relative to the marker, and after each step the marker has moved under the
            ' cursor, so the cursor sits at the anchor offset again and the next delta is only the
            ' new movement. Example: grabbed at (10, 8), the next event at (13, 8) moves Left by
            ' 3, and the event after that again reports about (10, 8) plus any further motion.
            ' Resetting the anchor here would make the marker lag behind the cursor or stop.
            Player3.Left += e.X - grabX3
            ' Left and Top are each adjusted by the delta alone, with nothing limiting the result.
            ' Example: with Left 50, Top 40 and a delta of (3, -2), the marker ends at Left 53,
            ' Top 38. A long drag can push Top or Left below zero or past the container, and that
            ' later feeds the band checks values that match nothing.
            Player3.Top += e.Y - grabY3
            ' PP3 is shifted by the same delta so it keeps its fixed offset from Player3. Both
            ' pairs use the same e.X and e.Y, so the order of the four updates does not change the
            ' result.
            PP3.Left += e.X - grabX3
            ' PP3's delta comes from grabX3 and grabY3, which were measured inside Player3, not
            ' inside PP3. PP3 therefore follows Player3 step for step and never reacts to where
            ' the cursor sits inside PP3 itself. Example: a delta of 3 takes PP3.Left from 60 to
            ' 63.
            PP3.Top += e.Y - grabY3
        End If
        ' The grid mapping below reads PP3's position, not Player3's, and reads it from these
        ' label texts. That means both labels must be written before the checks run. Location is
        ' relative to PP3's parent container, not to the form.
        Label196.Text = PP3.Location.X
        ' WinForms Y grows downward, so dragging the marker toward the bottom of its container
        ' raises this label's value and, through the bands below, raises Y3. Example: PP3 at (100,
        ' 100) sets both labels to "100". The Integer becomes plain digits with a leading minus
        ' when negative, so "-5" can appear here and matches no band.
        Label198.Text = PP3.Location.Y
        ' Selects the third row of the formation list unless L3 holds 1. L3.Text is converted to a
        ' number implicitly, so it must hold numeric text. The list must have at least three
        ' items, or indexing row 2 throws. This runs on every move, plain hover included.
        ListViewPlayerFormation.Items(2).Selected = IIf(L3.Text - 1 = 0, False, True)
        '===================================================================
        'orienter

        If Label196.Text = "1" Or Label196.Text = "2" Or Label196.Text = "3" Or Label196.Text = "4" Or Label196.Text = "5" Or Label196.Text = "6" Or Label196.Text = "7" Or Label196.Text = "8" Or Label196.Text = "9" Or Label196.Text = "10" Or Label196.Text = "11" Or Label196.Text = "12" Then
            ' Each X band covers 12 consecutive pixel values, giving X3 = 2 * (ceiling(X / 12) +
            ' 1). Example: X = 100 falls in 97 to 108, which is band value 10, so X3 = 20. The
            ' quoted band value is converted to a number before the multiply and the product is
            ' written back as text, so this line leaves X3 holding "4". The checks compare exact
            ' text, which matches because the label was filled from an Integer.
            X3.Text = "2" * 2
        End If
        ' The bands do not overlap and each If stands alone, so at most one assignment runs per
        ' move and their order does not matter. If an overlapping band were added, the later check
        ' would silently win.
        If Label196.Text = "13" Or Label196.Text = "14" Or Label196.Text = "15" Or Label196.Text = "16" Or Label196.Text = "17" Or Label196.Text = "18" Or Label196.Text = "19" Or Label196.Text = "20" Or Label196.Text = "21" Or Label196.Text = "22" Or Label196.Text = "23" Or Label196.Text = "24" Then
            ' X from 13 to 24 lands here. X = 13 gives ceiling(13 / 12) + 1 = 3, so X3 becomes
            ' "6". X = 12 still belongs to the first band, so moving from 12 to 13 raises X3 by
            ' exactly 2.
            X3.Text = "3" * 2
        End If

        ' Or does not short-circuit, so all twelve comparisons are evaluated even after one
        ' matches, and every If is tested on every move. That makes 46 X blocks of 12, or 552
        ' comparisons, plus 94 Y blocks of 4, or 376, for 928 string comparisons per move, matched
        ' or not.
        If Label196.Text = "25" Or Label196.Text = "26" Or Label196.Text = "27" Or Label196.Text = "28" Or Label196.Text = "29" Or Label196.Text = "30" Or Label196.Text = "31" Or Label196.Text = "32" Or Label196.Text = "33" Or Label196.Text = "34" Or Label196.Text = "35" Or Label196.Text = "36" Then
            ' Example: X = 30 gives ceiling(30 / 12) = 3, plus 1 is 4, so X3 becomes "8".
            X3.Text = "4" * 2
        End If

        ' The top of each X band is an exact multiple of 12. Example: X = 48 gives 48 / 12 = 4
        ' with no rounding up, plus 1 is 5, so X3 is "10". X = 49 moves on to the next block.
        If Label196.Text = "37" Or Label196.Text = "38" Or Label196.Text = "39" Or Label196.Text = "40" Or Label196.Text = "41" Or Label196.Text = "42" Or Label196.Text = "43" Or Label196.Text = "44" Or Label196.Text = "45" Or Label196.Text = "46" Or Label196.Text = "47" Or Label196.Text = "48" Then
            X3.Text = "5" * 2
        End If

        ' Each list holds the twelve integers of its band in the exact form the label receives
        ' from an Integer, with no leading zeros, spaces or sign. Text such as "049" in a list
        ' would never match.
        If Label196.Text = "49" Or Label196.Text = "50" Or Label196.Text = "51" Or Label196.Text = "52" Or Label196.Text = "53" Or Label196.Text = "54" Or Label196.Text = "55" Or Label196.Text = "56" Or Label196.Text = "57" Or Label196.Text = "58" Or Label196.Text = "59" Or Label196.Text = "60" Then
            ' Example: X = 55 gives ceiling(55 / 12) = 5, plus 1 is 6, so X3 becomes "12".
            X3.Text = "6" * 2
        End If

        If Label196.Text = "61" Or Label196.Text = "62" Or Label196.Text = "63" Or Label196.Text = "64" Or Label196.Text = "65" Or Label196.Text = "66" Or Label196.Text = "67" Or Label196.Text = "68" Or Label196.Text = "69" Or Label196.Text = "70" Or Label196.Text = "71" Or Label196.Text = "72" Then
            ' Example: X = 61 gives ceiling(61 / 12) = 6, plus 1 is 7, so X3 becomes "14".
            X3.Text = "7" * 2
        End If

        ' Neighbouring bands differ by 2 in X3, and the step happens only at band edges. A 1-pixel
        ' move from 72 to 73 changes X3 from "14" to "16", while an 11-pixel move from 73 to 84
        ' leaves it at "16".
        If Label196.Text = "73" Or Label196.Text = "74" Or Label196.Text = "75" Or Label196.Text = "76" Or Label196.Text = "77" Or Label196.Text = "78" Or Label196.Text = "79" Or Label196.Text = "80" Or Label196.Text = "81" Or Label196.Text = "82" Or Label196.Text = "83" Or Label196.Text = "84" Then
            X3.Text = "8" * 2
        End If
        If Label196.Text = "85" Or Label196.Text = "86" Or Label196.Text = "87" Or Label196.Text = "88" Or Label196.Text = "89" Or Label196.Text = "90" Or Label196.Text = "91" Or Label196.Text = "92" Or Label196.Text = "93" Or Label196.Text = "94" Or Label196.Text = "95" Or Label196.Text = "96" Then
            ' Example: X = 90 gives ceiling(90 / 12) = 8, plus 1 is 9, so X3 becomes "18".
            X3.Text = "9" * 2
        End If

        If Label196.Text = "97" Or Label196.Text = "98" Or Label196.Text = "99" Or Label196.Text = "100" Or Label196.Text = "101" Or Label196.Text = "102" Or Label196.Text = "103" Or Label196.Text = "104" Or Label196.Text = "105" Or Label196.Text = "106" Or Label196.Text = "107" Or Label196.Text = "108" Then
            X3.Text = "10" * 2
        End If

        If Label196.Text = "109" Or Label196.Text = "110" Or Label196.Text = "111" Or Label196.Text = "112" Or Label196.Text = "113" Or Label196.Text = "114" Or Label196.Text = "115" Or Label196.Text = "116" Or Label196.Text = "117" Or Label196.Text = "118" Or Label196.Text = "119" Or Label196.Text = "120" Then
            ' Example: X = 120 divides evenly to 10, plus 1 is 11, so X3 becomes "22".
            X3.Text = "11" * 2
        End If

        ' The mapping lives only in these literal strings, not in a formula. Shifting the band
        ' edges by one pixel means rewriting the twelve strings of every X block and keeping each
        ' list contiguous, or some positions would match two blocks or none.
        If Label196.Text = "121" Or Label196.Text = "122" Or Label196.Text = "123" Or Label196.Text = "124" Or Label196.Text = "125" Or Label196.Text = "126" Or Label196.Text = "127" Or Label196.Text = "128" Or Label196.Text = "129" Or Label196.Text = "130" Or Label196.Text = "131" Or Label196.Text = "132" Then
            X3.Text = "12" * 2
        End If

        If Label196.Text = "133" Or Label196.Text = "134" Or Label196.Text = "135" Or Label196.Text = "136" Or Label196.Text = "137" Or Label196.Text = "138" Or Label196.Text = "139" Or Label196.Text = "140" Or Label196.Text = "141" Or Label196.Text = "142" Or Label196.Text = "143" Or Label196.Text = "144" Then
            ' Example: X = 133 gives ceiling(133 / 12) = 12, plus 1 is 13, so X3 becomes "26".
            X3.Text = "13" * 2
        End If

        If Label196.Text = "145" Or Label196.Text = "146" Or Label196.Text = "147" Or Label196.Text = "148" Or Label196.Text = "149" Or Label196.Text = "150" Or Label196.Text = "151" Or Label196.Text = "152" Or Label196.Text = "153" Or Label196.Text = "154" Or Label196.Text = "155" Or Label196.Text = "156" Then
            X3.Text = "14" * 2
        End If

        If Label196.Text = "157" Or Label196.Text = "158" Or Label196.Text = "159" Or Label196.Text = "160" Or Label196.Text = "161" Or Label196.Text = "162" Or Label196.Text = "163" Or Label196.Text = "164" Or Label196.Text = "165" Or Label196.Text = "166" Or Label196.Text = "167" Or Label196.Text = "168" Then
            X3.Text = "15" * 2
        End If
        If Label196.Text = "169" Or Label196.Text = "170" Or Label196.Text = "171" Or Label196.Text = "172" Or Label196.Text = "173" Or Label196.Text = "174" Or Label196.Text = "175" Or Label196.Text = "176" Or Label196.Text = "177" Or Label196.Text = "178" Or Label196.Text = "179" Or Label196.Text = "180" Then
            X3.Text = "16" * 2
        End If
        If Label196.Text = "181" Or Label196.Text = "182" Or Label196.Text = "183" Or Label196.Text = "184" Or Label196.Text = "185" Or Label196.Text = "186" Or Label196.Text = "187" Or Label196.Text = "188" Or Label196.Text = "189" Or Label196.Text = "190" Or Label196.Text = "191" Or Label196.Text = "192" Then
            ' Example: X = 181 gives ceiling(181 / 12) = 16, plus 1 is 17, so X3 becomes "34".
            X3.Text = "17" * 2
        End If
        If Label196.Text = "193" Or Label196.Text = "194" Or Label196.Text = "195" Or Label196.Text = "196" Or Label196.Text = "197" Or Label196.Text = "198" Or Label196.Text = "199" Or Label196.Text = "200" Or Label196.Text = "201" Or Label196.Text = "202" Or Label196.Text = "203" Or Label196.Text = "204" Then
            X3.Text = "18" * 2
        End If
        If Label196.Text = "205" Or Label196.Text = "206" Or Label196.Text = "207" Or Label196.Text = "208" Or Label196.Text = "209" Or Label196.Text = "210" Or Label196.Text = "211" Or Label196.Text = "212" Or Label196.Text = "213" Or Label196.Text = "214" Or Label196.Text = "215" Or Label196.Text = "216" Then
            X3.Text = "19" * 2
        End If
        If Label196.Text = "217" Or Label196.Text = "218" Or Label196.Text = "219" Or Label196.Text = "220" Or Label196.Text = "221" Or Label196.Text = "222" Or Label196.Text = "223" Or Label196.Text = "224" Or Label196.Text = "225" Or Label196.Text = "226" Or Label196.Text = "227" Or Label196.Text = "228" Then
            X3.Text = "20" * 2
        End If
        If Label196.Text = "229" Or Label196.Text = "230" Or Label196.Text = "231" Or Label196.Text = "232" Or Label196.Text = "233" Or Label196.Text = "234" Or Label196.Text = "235" Or Label196.Text = "236" Or Label196.Text = "237" Or Label196.Text = "238" Or Label196.Text = "239" Or Label196.Text = "240" Then
            ' Example: X = 240 divides evenly to 20, plus 1 is 21, so X3 becomes "42".
            X3.Text = "21" * 2
        End If
        If Label196.Text = "241" Or Label196.Text = "242" Or Label196.Text = "243" Or Label196.Text = "244" Or Label196.Text = "245" Or Label196.Text = "246" Or Label196.Text = "247" Or Label196.Text = "248" Or Label196.Text = "249" Or Label196.Text = "250" Or Label196.Text = "251" Or Label196.Text = "252" Then
            X3.Text = "22" * 2
        End If
        If Label196.Text = "253" Or Label196.Text = "254" Or Label196.Text = "255" Or Label196.Text = "256" Or Label196.Text = "257" Or Label196.Text = "258" Or Label196.Text = "259" Or Label196.Text = "260" Or Label196.Text = "261" Or Label196.Text = "262" Or Label196.Text = "263" Or Label196.Text = "264" Then
            X3.Text = "23" * 2
        End If

        If Label196.Text = "265" Or Label196.Text = "266" Or Label196.Text = "267" Or Label196.Text = "268" Or Label196.Text = "269" Or Label196.Text = "270" Or Label196.Text = "271" Or Label196.Text = "272" Or Label196.Text = "273" Or Label196.Text = "274" Or Label196.Text = "275" Or Label196.Text = "276" Then
            X3.Text = "24" * 2
        End If
        If Label196.Text = "277" Or Label196.Text = "278" Or Label196.Text = "279" Or Label196.Text = "280" Or Label196.Text = "281" Or Label196.Text = "282" Or Label196.Text = "283" Or Label196.Text = "284" Or Label196.Text = "285" Or Label196.Text = "286" Or Label196.Text = "287" Or Label196.Text = "288" Then
            X3.Text = "25" * 2
        End If
        If Label196.Text = "289" Or Label196.Text = "290" Or Label196.Text = "291" Or Label196.Text = "292" Or Label196.Text = "293" Or Label196.Text = "294" Or Label196.Text = "295" Or Label196.Text = "296" Or Label196.Text = "297" Or Label196.Text = "298" Or Label196.Text = "299" Or Label196.Text = "300" Then
            ' Example: X = 300 divides evenly to 25, plus 1 is 26, so X3 becomes "52".
            X3.Text = "26" * 2
        End If

        If Label196.Text = "301" Or Label196.Text = "302" Or Label196.Text = "303" Or Label196.Text = "304" Or Label196.Text = "305" Or Label196.Text = "306" Or Label196.Text = "307" Or Label196.Text = "308" Or Label196.Text = "309" Or Label196.Text = "310" Or Label196.Text = "311" Or Label196.Text = "312" Then
            X3.Text = "27" * 2
        End If
        If Label196.Text = "313" Or Label196.Text = "314" Or Label196.Text = "315" Or Label196.Text = "316" Or Label196.Text = "317" Or Label196.Text = "318" Or Label196.Text = "319" Or Label196.Text = "320" Or Label196.Text = "321" Or Label196.Text = "322" Or Label196.Text = "323" Or Label196.Text = "324" Then
            X3.Text = "28" * 2
        End If

        If Label196.Text = "325" Or Label196.Text = "326" Or Label196.Text = "327" Or Label196.Text = "328" Or Label196.Text = "329" Or Label196.Text = "330" Or Label196.Text = "331" Or Label196.Text = "332" Or Label196.Text = "333" Or Label196.Text = "334" Or Label196.Text = "335" Or Label196.Text = "336" Then
            X3.Text = "29" * 2
        End If

        If Label196.Text = "337" Or Label196.Text = "338" Or Label196.Text = "339" Or Label196.Text = "340" Or Label196.Text = "341" Or Label196.Text = "342" Or Label196.Text = "343" Or Label196.Text = "344" Or Label196.Text = "345" Or Label196.Text = "346" Or Label196.Text = "347" Or Label196.Text = "348" Then
            ' Example: X = 337 gives ceiling(337 / 12) = 29, plus 1 is 30, so X3 becomes "60".
            X3.Text = "30" * 2
        End If
        If Label196.Text = "349" Or Label196.Text = "350" Or Label196.Text = "351" Or Label196.Text = "352" Or Label196.Text = "353" Or Label196.Text = "354" Or Label196.Text = "355" Or Label196.Text = "356" Or Label196.Text = "357" Or Label196.Text = "358" Or Label196.Text = "359" Or Label196.Text = "360" Then
            X3.Text = "31" * 2
        End If
        If Label196.Text = "361" Or Label196.Text = "362" Or Label196.Text = "363" Or Label196.Text = "364" Or Label196.Text = "365" Or Label196.Text = "366" Or Label196.Text = "367" Or Label196.Text = "368" Or Label196.Text = "369" Or Label196.Text = "370" Or Label196.Text = "371" Or Label196.Text = "372" Then
            X3.Text = "32" * 2
        End If
        If Label196.Text = "373" Or Label196.Text = "374" Or Label196.Text = "375" Or Label196.Text = "376" Or Label196.Text = "377" Or Label196.Text = "378" Or Label196.Text = "379" Or Label196.Text = "380" Or Label196.Text = "381" Or Label196.Text = "382" Or Label196.Text = "383" Or Label196.Text = "384" Then
            X3.Text = "33" * 2
        End If
        If Label196.Text = "385" Or Label196.Text = "386" Or Label196.Text = "387" Or Label196.Text = "388" Or Label196.Text = "389" Or Label196.Text = "390" Or Label196.Text = "391" Or Label196.Text = "392" Or Label196.Text = "393" Or Label196.Text = "394" Or Label196.Text = "395" Or Label196.Text = "396" Then
            X3.Text = "34" * 2
        End If
        If Label196.Text = "397" Or Label196.Text = "398" Or Label196.Text = "399" Or Label196.Text = "400" Or Label196.Text = "401" Or Label196.Text = "402" Or Label196.Text = "403" Or Label196.Text = "404" Or Label196.Text = "405" Or Label196.Text = "406" Or Label196.Text = "407" Or Label196.Text = "408" Then
            ' Example: X = 400 gives ceiling(400 / 12) = 34, plus 1 is 35, so X3 becomes "70".
            X3.Text = "35" * 2
        End If
        If Label196.Text = "409" Or Label196.Text = "410" Or Label196.Text = "411" Or Label196.Text = "412" Or Label196.Text = "413" Or Label196.Text = "414" Or Label196.Text = "415" Or Label196.Text = "416" Or Label196.Text = "417" Or Label196.Text = "418" Or Label196.Text = "419" Or Label196.Text = "420" Then
            X3.Text = "36" * 2
        End If
        If Label196.Text = "421" Or Label196.Text = "422" Or Label196.Text = "423" Or Label196.Text = "424" Or Label196.Text = "425" Or Label196.Text = "426" Or Label196.Text = "427" Or Label196.Text = "428" Or Label196.Text = "429" Or Label196.Text = "430" Or Label196.Text = "431" Or Label196.Text = "432" Then
            X3.Text = "37" * 2
        End If
        If Label196.Text = "433" Or Label196.Text = "434" Or Label196.Text = "435" Or Label196.Text = "436" Or Label196.Text = "437" Or Label196.Text = "438" Or Label196.Text = "439" Or Label196.Text = "440" Or Label196.Text = "441" Or Label196.Text = "442" Or Label196.Text = "443" Or Label196.Text = "444" Then
            X3.Text = "38" * 2
        End If
        If Label196.Text = "445" Or Label196.Text = "446" Or Label196.Text = "447" Or Label196.Text = "448" Or Label196.Text = "449" Or Label196.Text = "450" Or Label196.Text = "451" Or Label196.Text = "452" Or Label196.Text = "453" Or Label196.Text = "454" Or Label196.Text = "455" Or Label196.Text = "456" Then
            X3.Text = "39" * 2
        End If
        If Label196.Text = "457" Or Label196.Text = "458" Or Label196.Text = "459" Or Label196.Text = "460" Or Label196.Text = "461" Or Label196.Text = "462" Or Label196.Text = "463" Or Label196.Text = "464" Or Label196.Text = "465" Or Label196.Text = "466" Or Label196.Text = "467" Or Label196.Text = "468" Then
            ' Example: X = 468 divides evenly to 39, plus 1 is 40, so X3 becomes "80".
            X3.Text = "40" * 2
        End If
        If Label196.Text = "469" Or Label196.Text = "470" Or Label196.Text = "471" Or Label196.Text = "472" Or Label196.Text = "473" Or Label196.Text = "474" Or Label196.Text = "475" Or Label196.Text = "476" Or Label196.Text = "477" Or Label196.Text = "478" Or Label196.Text = "479" Or Label196.Text = "480" Then
            X3.Text = "41" * 2
        End If
        If Label196.Text = "481" Or Label196.Text = "482" Or Label196.Text = "483" Or Label196.Text = "484" Or Label196.Text = "485" Or Label196.Text = "486" Or Label196.Text = "487" Or Label196.Text = "488" Or Label196.Text = "489" Or Label196.Text = "490" Or Label196.Text = "491" Or Label196.Text = "492" Then
            X3.Text = "42" * 2
        End If
        If Label196.Text = "493" Or Label196.Text = "494" Or Label196.Text = "495" Or Label196.Text = "496" Or Label196.Text = "497" Or Label196.Text = "498" Or Label196.Text = "499" Or Label196.Text = "500" Or Label196.Text = "501" Or Label196.Text = "502" Or Label196.Text = "503" Or Label196.Text = "504" Then
            X3.Text = "43" * 2
        End If
        If Label196.Text = "505" Or Label196.Text = "506" Or Label196.Text = "507" Or Label196.Text = "508" Or Label196.Text = "509" Or Label196.Text = "510" Or Label196.Text = "511" Or Label196.Text = "512" Or Label196.Text = "513" Or Label196.Text = "514" Or Label196.Text = "515" Or Label196.Text = "516" Then
            X3.Text = "44" * 2
        End If
        If Label196.Text = "517" Or Label196.Text = "518" Or Label196.Text = "519" Or Label196.Text = "520" Or Label196.Text = "521" Or Label196.Text = "522" Or Label196.Text = "523" Or Label196.Text = "524" Or Label196.Text = "525" Or Label196.Text = "526" Or Label196.Text = "527" Or Label196.Text = "528" Then
            ' Example: X = 520 gives ceiling(520 / 12) = 44, plus 1 is 45, so X3 becomes "90".
            X3.Text = "45" * 2
        End If
        If Label196.Text = "529" Or Label196.Text = "530" Or Label196.Text = "531" Or Label196.Text = "532" Or Label196.Text = "533" Or Label196.Text = "534" Or Label196.Text = "535" Or Label196.Text = "536" Or Label196.Text = "537" Or Label196.Text = "538" Or Label196.Text = "539" Or Label196.Text = "540" Then
            X3.Text = "46" * 2
        End If
        ' The last X band ends at 552, so X3 runs from 4 to 94 and is always even. For X of 0,
        ' below 0 or above 552 no band matches and X3 keeps whatever it held before. That is
        ' usually the value from the last in-range position.
        If Label196.Text = "541" Or Label196.Text = "542" Or Label196.Text = "543" Or Label196.Text = "544" Or Label196.Text = "545" Or Label196.Text = "546" Or Label196.Text = "547" Or Label196.Text = "548" Or Label196.Text = "549" Or Label196.Text = "550" Or Label196.Text = "551" Or Label196.Text = "552" Then
            ' Example: X = 552 divides evenly to 46, plus 1 is 47, so X3 becomes "94". Dragging on
            ' from 550 to 560 matches no band at 560, so X3 stays at "94" even though the marker
            ' has moved further.
            X3.Text = "47" * 2
        End If

        '---------------------------------------------
        'position
        If Label198.Text = "1" Or Label198.Text = "2" Or Label198.Text = "3" Or Label198.Text = "4" Then
            ' Y uses narrower bands than X, 4 pixels each, with an offset of 5: Y3 = 2 *
            ' (ceiling(Y / 4) + 5). Example: Y = 100 falls in 97 to 100, which is band value 30,
            ' so Y3 = 60. Y = 1 to 4 gives 12, the smallest value Y3 can get here.
            Y3.Text = "6" * 2
        End If

        ' As with X, the Y bands are disjoint, so one move updates Y3 at most once.
        If Label198.Text = "5" Or Label198.Text = "6" Or Label198.Text = "7" Or Label198.Text = "8" Then
            ' Example: Y = 5 gives ceiling(5 / 4) = 2, plus 5 is 7, so Y3 becomes "14".
            Y3.Text = "7" * 2
        End If
        If Label198.Text = "9" Or Label198.Text = "10" Or Label198.Text = "11" Or Label198.Text = "12" Then
            ' A Y band is a third the width of an X band, so per pixel a vertical drag changes Y3
            ' three times as often as a horizontal drag changes X3. Example: Y = 12 divides evenly
            ' to 3, plus 5 is 8, so Y3 becomes "16".
            Y3.Text = "8" * 2
        End If
        If Label198.Text = "13" Or Label198.Text = "14" Or Label198.Text = "15" Or Label198.Text = "16" Then
            Y3.Text = "9" * 2
        End If

        If Label198.Text = "17" Or Label198.Text = "18" Or Label198.Text = "19" Or Label198.Text = "20" Then
            ' Example: Y = 20 divides evenly to 5, plus 5 is 10, so Y3 becomes "20".
            Y3.Text = "10" * 2
        End If

        If Label198.Text = "21" Or Label198.Text = "22" Or Label198.Text = "23" Or Label198.Text = "24" Then
            Y3.Text = "11" * 2
        End If

        If Label198.Text = "25" Or Label198.Text = "26" Or Label198.Text = "27" Or Label198.Text = "28" Then
            ' Example: Y = 25 gives ceiling(25 / 4) = 7, plus 5 is 12, so Y3 becomes "24".
            Y3.Text = "12" * 2
        End If

        If Label198.Text = "29" Or Label198.Text = "30" Or Label198.Text = "31" Or Label198.Text = "32" Then
            Y3.Text = "13" * 2
        End If

        If Label198.Text = "33" Or Label198.Text = "34" Or Label198.Text = "35" Or Label198.Text = "36" Then
            Y3.Text = "14" * 2
        End If

        If Label198.Text = "37" Or Label198.Text = "38" Or Label198.Text = "39" Or Label198.Text = "40" Then
            Y3.Text = "15" * 2
        End If

        If Label198.Text = "41" Or Label198.Text = "42" Or Label198.Text = "43" Or Label198.Text = "44" Then
            ' Example: Y = 44 divides evenly to 11, plus 5 is 16, so Y3 becomes "32".
            Y3.Text = "16" * 2
        End If

        If Label198.Text = "45" Or Label198.Text = "46" Or Label198.Text = "47" Or Label198.Text = "48" Then
            Y3.Text = "17" * 2
        End If
        If Label198.Text = "49" Or Label198.Text = "50" Or Label198.Text = "51" Or Label198.Text = "52" Then
            Y3.Text = "18" * 2
        End If
        If Label198.Text = "53" Or Label198.Text = "54" Or Label198.Text = "55" Or Label198.Text = "56" Then
            Y3.Text = "19" * 2
        End If
        If Label198.Text = "57" Or Label198.Text = "58" Or Label198.Text = "59" Or Label198.Text = "60" Then
            ' Example: Y = 57 gives ceiling(57 / 4) = 15, plus 5 is 20, so Y3 becomes "40".
            Y3.Text = "20" * 2
        End If
        If Label198.Text = "61" Or Label198.Text = "62" Or Label198.Text = "63" Or Label198.Text = "64" Then
            Y3.Text = "21" * 2
        End If
        If Label198.Text = "65" Or Label198.Text = "66" Or Label198.Text = "67" Or Label198.Text = "68" Then
            Y3.Text = "22" * 2
        End If
        If Label198.Text = "69" Or Label198.Text = "70" Or Label198.Text = "71" Or Label198.Text = "72" Then
            Y3.Text = "23" * 2
        End If

        If Label198.Text = "73" Or Label198.Text = "74" Or Label198.Text = "75" Or Label198.Text = "76" Then
            Y3.Text = "24" * 2
        End If
        If Label198.Text = "77" Or Label198.Text = "78" Or Label198.Text = "79" Or Label198.Text = "80" Then
            Y3.Text = "25" * 2
        End If
        If Label198.Text = "81" Or Label198.Text = "82" Or Label198.Text = "83" Or Label198.Text = "84" Then
            ' Example: Y = 84 divides evenly to 21, plus 5 is 26, so Y3 becomes "52".
            Y3.Text = "26" * 2
        End If

        If Label198.Text = "85" Or Label198.Text = "86" Or Label198.Text = "87" Or Label198.Text = "88" Then
            Y3.Text = "27" * 2
        End If
        If Label198.Text = "89" Or Label198.Text = "90" Or Label198.Text = "91" Or Label198.Text = "92" Then
            Y3.Text = "28" * 2
        End If

        If Label198.Text = "93" Or Label198.Text = "94" Or Label198.Text = "95" Or Label198.Text = "96" Then
            Y3.Text = "29" * 2
        End If

        If Label198.Text = "97" Or Label198.Text = "98" Or Label198.Text = "99" Or Label198.Text = "100" Then
            Y3.Text = "30" * 2
        End If
        If Label198.Text = "101" Or Label198.Text = "102" Or Label198.Text = "103" Or Label198.Text = "104" Then
            Y3.Text = "31" * 2
        End If
        If Label198.Text = "105" Or Label198.Text = "106" Or Label198.Text = "107" Or Label198.Text = "108" Then
            ' Example: Y = 105 gives ceiling(105 / 4) = 27, plus 5 is 32, so Y3 becomes "64".
            Y3.Text = "32" * 2
        End If

        If Label198.Text = "109" Or Label198.Text = "110" Or Label198.Text = "111" Or Label198.Text = "112" Then
            Y3.Text = "33" * 2
        End If

        If Label198.Text = "113" Or Label198.Text = "114" Or Label198.Text = "115" Or Label198.Text = "116" Then
            Y3.Text = "34" * 2
        End If

        If Label198.Text = "117" Or Label198.Text = "118" Or Label198.Text = "119" Or Label198.Text = "120" Then
            Y3.Text = "35" * 2
        End If

        If Label198.Text = "121" Or Label198.Text = "122" Or Label198.Text = "123" Or Label198.Text = "124" Then
            Y3.Text = "36" * 2
        End If
        If Label198.Text = "125" Or Label198.Text = "126" Or Label198.Text = "127" Or Label198.Text = "128" Then
            ' Example: Y = 128 divides evenly to 32, plus 5 is 37, so Y3 becomes "74".
            Y3.Text = "37" * 2
        End If
        If Label198.Text = "129" Or Label198.Text = "130" Or Label198.Text = "131" Or Label198.Text = "132" Then
            Y3.Text = "38" * 2
        End If
        If Label198.Text = "133" Or Label198.Text = "134" Or Label198.Text = "135" Or Label198.Text = "136" Then
            Y3.Text = "39" * 2
        End If
        If Label198.Text = "137" Or Label198.Text = "138" Or Label198.Text = "139" Or Label198.Text = "140" Then
            Y3.Text = "40" * 2
        End If
        If Label198.Text = "141" Or Label198.Text = "142" Or Label198.Text = "143" Or Label198.Text = "144" Then
            Y3.Text = "41" * 2
        End If
        If Label198.Text = "145" Or Label198.Text = "146" Or Label198.Text = "147" Or Label198.Text = "148" Then
            Y3.Text = "42" * 2
        End If
        If Label198.Text = "149" Or Label198.Text = "150" Or Label198.Text = "151" Or Label198.Text = "152" Then
            Y3.Text = "43" * 2
        End If
        If Label198.Text = "153" Or Label198.Text = "154" Or Label198.Text = "155" Or Label198.Text = "156" Then
            Y3.Text = "44" * 2
        End If
        If Label198.Text = "157" Or Label198.Text = "158" Or Label198.Text = "159" Or Label198.Text = "160" Then
            ' Example: Y = 157 gives ceiling(157 / 4) = 40, plus 5 is 45, so Y3 becomes "90".
            Y3.Text = "45" * 2
        End If
        If Label198.Text = "161" Or Label198.Text = "162" Or Label198.Text = "163" Or Label198.Text = "164" Then
            Y3.Text = "46" * 2
        End If
        If Label198.Text = "165" Or Label198.Text = "166" Or Label198.Text = "167" Or Label198.Text = "168" Then
            Y3.Text = "47" * 2
        End If
        If Label198.Text = "169" Or Label198.Text = "170" Or Label198.Text = "171" Or Label198.Text = "172" Then
            Y3.Text = "48" * 2
        End If

        If Label198.Text = "173" Or Label198.Text = "174" Or Label198.Text = "175" Or Label198.Text = "176" Then
            Y3.Text = "49" * 2
        End If
        If Label198.Text = "177" Or Label198.Text = "178" Or Label198.Text = "179" Or Label198.Text = "180" Then
            Y3.Text = "50" * 2
        End If
        If Label198.Text = "181" Or Label198.Text = "182" Or Label198.Text = "183" Or Label198.Text = "184" Then
            Y3.Text = "51" * 2
        End If
        If Label198.Text = "185" Or Label198.Text = "186" Or Label198.Text = "187" Or Label198.Text = "188" Then
            ' Example: Y = 185 gives ceiling(185 / 4) = 47, plus 5 is 52, so Y3 becomes "104".
            ' Like every branch here, the quoted number is converted to a number, doubled, and
            ' written back as digits.
            Y3.Text = "52" * 2
        End If
        If Label198.Text = "189" Or Label198.Text = "190" Or Label198.Text = "191" Or Label198.Text = "192" Then
            Y3.Text = "53" * 2
        End If
        If Label198.Text = "193" Or Label198.Text = "194" Or Label198.Text = "195" Or Label198.Text = "196" Then
            Y3.Text = "54" * 2
        End If
        If Label198.Text = "197" Or Label198.Text = "198" Or Label198.Text = "199" Or Label198.Text = "200" Then
            Y3.Text = "55" * 2
        End If
        If Label198.Text = "201" Or Label198.Text = "202" Or Label198.Text = "203" Or Label198.Text = "204" Then
            Y3.Text = "56" * 2
        End If
        If Label198.Text = "205" Or Label198.Text = "206" Or Label198.Text = "207" Or Label198.Text = "208" Then
            Y3.Text = "57" * 2
        End If
        If Label198.Text = "209" Or Label198.Text = "210" Or Label198.Text = "211" Or Label198.Text = "212" Then
            Y3.Text = "58" * 2
        End If
        If Label198.Text = "213" Or Label198.Text = "214" Or Label198.Text = "215" Or Label198.Text = "216" Then
            Y3.Text = "59" * 2
        End If
        If Label198.Text = "217" Or Label198.Text = "218" Or Label198.Text = "219" Or Label198.Text = "220" Then
            ' Example: Y = 220 divides evenly to 55, plus 5 is 60, so Y3 becomes "120".
            Y3.Text = "60" * 2
        End If
        If Label198.Text = "221" Or Label198.Text = "222" Or Label198.Text = "223" Or Label198.Text = "224" Then
            Y3.Text = "61" * 2
        End If
        If Label198.Text = "225" Or Label198.Text = "226" Or Label198.Text = "227" Or Label198.Text = "228" Then
            Y3.Text = "62" * 2
        End If
        If Label198.Text = "229" Or Label198.Text = "230" Or Label198.Text = "231" Or Label198.Text = "232" Then
            Y3.Text = "63" * 2
        End If
        If Label198.Text = "233" Or Label198.Text = "234" Or Label198.Text = "235" Or Label198.Text = "236" Then
            Y3.Text = "64" * 2
        End If
        If Label198.Text = "237" Or Label198.Text = "238" Or Label198.Text = "239" Or Label198.Text = "240" Then
            Y3.Text = "65" * 2
        End If
        If Label198.Text = "241" Or Label198.Text = "242" Or Label198.Text = "243" Or Label198.Text = "244" Then
            Y3.Text = "66" * 2
        End If
        If Label198.Text = "245" Or Label198.Text = "246" Or Label198.Text = "247" Or Label198.Text = "248" Then
            Y3.Text = "67" * 2
        End If
        If Label198.Text = "249" Or Label198.Text = "250" Or Label198.Text = "251" Or Label198.Text = "252" Then
            ' Example: Y = 249 gives ceiling(249 / 4) = 63, plus 5 is 68, so Y3 becomes "136".
            Y3.Text = "68" * 2
        End If
        If Label198.Text = "253" Or Label198.Text = "254" Or Label198.Text = "255" Or Label198.Text = "256" Then
            Y3.Text = "69" * 2
        End If
        If Label198.Text = "257" Or Label198.Text = "258" Or Label198.Text = "259" Or Label198.Text = "260" Then
            Y3.Text = "70" * 2
        End If
        If Label198.Text = "261" Or Label198.Text = "262" Or Label198.Text = "263" Or Label198.Text = "264" Then
            Y3.Text = "71" * 2
        End If
        If Label198.Text = "265" Or Label198.Text = "266" Or Label198.Text = "267" Or Label198.Text = "268" Then
            Y3.Text = "72" * 2
        End If

        If Label198.Text = "269" Or Label198.Text = "270" Or Label198.Text = "271" Or Label198.Text = "272" Then
            Y3.Text = "73" * 2
        End If
        If Label198.Text = "273" Or Label198.Text = "274" Or Label198.Text = "275" Or Label198.Text = "276" Then
            Y3.Text = "74" * 2
        End If
        If Label198.Text = "277" Or Label198.Text = "278" Or Label198.Text = "279" Or Label198.Text = "280" Then
            ' Example: Y = 280 divides evenly to 70, plus 5 is 75, so Y3 becomes "150".
            Y3.Text = "75" * 2
        End If
        If Label198.Text = "281" Or Label198.Text = "282" Or Label198.Text = "283" Or Label198.Text = "284" Then
            Y3.Text = "76" * 2
        End If
        If Label198.Text = "285" Or Label198.Text = "286" Or Label198.Text = "287" Or Label198.Text = "288" Then
            Y3.Text = "77" * 2
        End If
        If Label198.Text = "289" Or Label198.Text = "290" Or Label198.Text = "291" Or Label198.Text = "292" Then
            Y3.Text = "78" * 2
        End If
        If Label198.Text = "293" Or Label198.Text = "294" Or Label198.Text = "295" Or Label198.Text = "296" Then
            Y3.Text = "79" * 2
        End If
        If Label198.Text = "297" Or Label198.Text = "298" Or Label198.Text = "299" Or Label198.Text = "300" Then
            Y3.Text = "80" * 2
        End If
        If Label198.Text = "301" Or Label198.Text = "302" Or Label198.Text = "303" Or Label198.Text = "304" Then
            Y3.Text = "81" * 2
        End If

        If Label198.Text = "305" Or Label198.Text = "306" Or Label198.Text = "307" Or Label198.Text = "308" Then
            ' Example: Y = 305 gives ceiling(305 / 4) = 77, plus 5 is 82, so Y3 becomes "164".
            Y3.Text = "82" * 2
        End If
        If Label198.Text = "309" Or Label198.Text = "310" Or Label198.Text = "311" Or Label198.Text = "312" Then
            Y3.Text = "83" * 2
        End If
        If Label198.Text = "313" Or Label198.Text = "314" Or Label198.Text = "315" Or Label198.Text = "316" Then
            Y3.Text = "84" * 2
        End If
        If Label198.Text = "317" Or Label198.Text = "318" Or Label198.Text = "319" Or Label198.Text = "320" Then
            Y3.Text = "85" * 2
        End If
        If Label198.Text = "321" Or Label198.Text = "322" Or Label198.Text = "323" Or Label198.Text = "324" Then
            Y3.Text = "86" * 2
        End If
        If Label198.Text = "325" Or Label198.Text = "326" Or Label198.Text = "327" Or Label198.Text = "328" Then
            Y3.Text = "87" * 2
        End If
        If Label198.Text = "329" Or Label198.Text = "330" Or Label198.Text = "331" Or Label198.Text = "332" Then
            Y3.Text = "88" * 2
        End If
        If Label198.Text = "333" Or Label198.Text = "334" Or Label198.Text = "335" Or Label198.Text = "336" Then
            Y3.Text = "89" * 2
        End If
        If Label198.Text = "337" Or Label198.Text = "338" Or Label198.Text = "339" Or Label198.Text = "340" Then
            ' Example: Y = 340 divides evenly to 85, plus 5 is 90, so Y3 becomes "180".
            Y3.Text = "90" * 2
        End If
        If Label198.Text = "341" Or Label198.Text = "342" Or Label198.Text = "343" Or Label198.Text = "344" Then
            Y3.Text = "91" * 2
        End If
        If Label198.Text = "345" Or Label198.Text = "346" Or Label198.Text = "347" Or Label198.Text = "348" Then
            Y3.Text = "92" * 2
        End If
        If Label198.Text = "349" Or Label198.Text = "350" Or Label198.Text = "351" Or Label198.Text = "352" Then
            Y3.Text = "93" * 2
        End If
        If Label198.Text = "353" Or Label198.Text = "354" Or Label198.Text = "355" Or Label198.Text = "356" Then
            Y3.Text = "94" * 2
        End If
        If Label198.Text = "357" Or Label198.Text = "358" Or Label198.Text = "359" Or Label198.Text = "360" Then
            Y3.Text = "95" * 2
        End If
        If Label198.Text = "361" Or Label198.Text = "362" Or Label198.Text = "363" Or Label198.Text = "364" Then
            ' Example: Y = 361 gives ceiling(361 / 4) = 91, plus 5 is 96, so Y3 becomes "192".
            Y3.Text = "96" * 2
        End If
        If Label198.Text = "365" Or Label198.Text = "366" Or Label198.Text = "367" Or Label198.Text = "368" Then
            Y3.Text = "97" * 2
        End If
        If Label198.Text = "369" Or Label198.Text = "370" Or Label198.Text = "371" Or Label198.Text = "372" Then
            Y3.Text = "98" * 2
        End If
        ' Y stops at 376, giving a top value of 198, so Y3 runs from 12 to 198 in steps of 2. For
        ' Y of 0, below 0 or above 376 no band matches and Y3 is left unchanged instead of being
        ' clamped. X and Y are handled independently, so one axis can update while the other keeps
        ' an older value.
        If Label198.Text = "373" Or Label198.Text = "374" Or Label198.Text = "375" Or Label198.Text = "376" Then
            ' Example: Y = 376 divides evenly to 94, plus 5 is 99, so Y3 becomes "198". At Y = 377
            ' no block matches and Y3 stays at "198", just as X3 stays put beyond 552.
            Y3.Text = "99" * 2
        End If
    End Sub


End Class
