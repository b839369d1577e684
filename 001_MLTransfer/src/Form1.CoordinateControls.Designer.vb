Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'X3
        '
        Me.X3.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47"})
        Me.X3.Location = New System.Drawing.Point(650, 344)
        Me.X3.Name = "X3"
        Me.X3.Size = New System.Drawing.Size(36, 21)
        Me.X3.TabIndex = 784
        '
        'Y11
        '
        Me.Y11.FormattingEnabled = True
        Me.Y11.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98"})
        Me.Y11.Location = New System.Drawing.Point(729, 499)
        Me.Y11.Name = "Y11"
        Me.Y11.Size = New System.Drawing.Size(36, 21)
        Me.Y11.TabIndex = 801
        '
        'X7
        '
        Me.X7.FormattingEnabled = True
        Me.X7.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47"})
        Me.X7.Location = New System.Drawing.Point(650, 424)
        Me.X7.Name = "X7"
        Me.X7.Size = New System.Drawing.Size(36, 21)
        Me.X7.TabIndex = 792
        '
        'Y2
        '
        Me.Y2.FormattingEnabled = True
        Me.Y2.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98"})
        Me.Y2.Location = New System.Drawing.Point(729, 324)
        Me.Y2.Name = "Y2"
        Me.Y2.Size = New System.Drawing.Size(36, 21)
        Me.Y2.TabIndex = 783
        '
        'X11
        '
        Me.X11.FormattingEnabled = True
        Me.X11.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47"})
        Me.X11.Location = New System.Drawing.Point(650, 500)
        Me.X11.Name = "X11"
        Me.X11.Size = New System.Drawing.Size(36, 21)
        Me.X11.TabIndex = 800
        '
        'Y7
        '
        Me.Y7.FormattingEnabled = True
        Me.Y7.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98"})
        Me.Y7.Location = New System.Drawing.Point(729, 423)
        Me.Y7.Name = "Y7"
        Me.Y7.Size = New System.Drawing.Size(36, 21)
        Me.Y7.TabIndex = 793
        '
        'Y10
        '
        Me.Y10.FormattingEnabled = True
        Me.Y10.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98"})
        Me.Y10.Location = New System.Drawing.Point(729, 479)
        Me.Y10.Name = "Y10"
        Me.Y10.Size = New System.Drawing.Size(36, 21)
        Me.Y10.TabIndex = 799
        '
        'X2
        '
        Me.X2.FormattingEnabled = True
        Me.X2.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47"})
        Me.X2.Location = New System.Drawing.Point(650, 324)
        Me.X2.Name = "X2"
        Me.X2.Size = New System.Drawing.Size(36, 21)
        Me.X2.TabIndex = 782
        '
        'X10
        '
        Me.X10.FormattingEnabled = True
        Me.X10.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47"})
        Me.X10.Location = New System.Drawing.Point(650, 480)
        Me.X10.Name = "X10"
        Me.X10.Size = New System.Drawing.Size(36, 21)
        Me.X10.TabIndex = 798
        '
        'X8
        '
        Me.X8.FormattingEnabled = True
        Me.X8.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47"})
        Me.X8.Location = New System.Drawing.Point(650, 442)
        Me.X8.Name = "X8"
        Me.X8.Size = New System.Drawing.Size(36, 21)
        Me.X8.TabIndex = 794
        '
        'Y9
        '
        Me.Y9.FormattingEnabled = True
        Me.Y9.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98"})
        Me.Y9.Location = New System.Drawing.Point(729, 461)
        Me.Y9.Name = "Y9"
        Me.Y9.Size = New System.Drawing.Size(36, 21)
        Me.Y9.TabIndex = 797
        '
        'Formation
        '
        Me.Formation.FormattingEnabled = True
        Me.Formation.Items.AddRange(New Object() {"4-5-1", "4-4-2", "4-3-3", "3-6-1", "3-5-2", "3-4-3", "5-4-1", "5-3-2"})
        Me.Formation.Location = New System.Drawing.Point(900, 306)
        Me.Formation.Name = "Formation"
        Me.Formation.Size = New System.Drawing.Size(73, 21)
        Me.Formation.TabIndex = 781
        '
        'X9
        '
        Me.X9.FormattingEnabled = True
        Me.X9.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47"})
        Me.X9.Location = New System.Drawing.Point(650, 462)
        Me.X9.Name = "X9"
        Me.X9.Size = New System.Drawing.Size(36, 21)
        Me.X9.TabIndex = 796
        '
        'Y8
        '
        Me.Y8.FormattingEnabled = True
        Me.Y8.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98"})
        Me.Y8.Location = New System.Drawing.Point(729, 441)
        Me.Y8.Name = "Y8"
        Me.Y8.Size = New System.Drawing.Size(36, 21)
        Me.Y8.TabIndex = 795
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(737, 309)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(13, 13)
        Me.Label36.TabIndex = 780
        Me.Label36.Text = "Y"
        '
        'L32
        '
        Me.L32.AutoSize = True
        Me.L32.Location = New System.Drawing.Point(995, 459)
        Me.L32.Name = "L32"
        Me.L32.Size = New System.Drawing.Size(19, 13)
        Me.L32.TabIndex = 839
        Me.L32.Text = "..."
        '
        'L31
        '
        Me.L31.AutoSize = True
        Me.L31.Location = New System.Drawing.Point(995, 444)
        Me.L31.Name = "L31"
        Me.L31.Size = New System.Drawing.Size(19, 13)
        Me.L31.TabIndex = 838
        Me.L31.Text = "..."
        '
        'L30
        '
        Me.L30.AutoSize = True
        Me.L30.Location = New System.Drawing.Point(995, 429)
        Me.L30.Name = "L30"
        Me.L30.Size = New System.Drawing.Size(19, 13)
        Me.L30.TabIndex = 837
        Me.L30.Text = "..."
        '
        'L29
        '
        Me.L29.AutoSize = True
        Me.L29.Location = New System.Drawing.Point(995, 429)
        Me.L29.Name = "L29"
        Me.L29.Size = New System.Drawing.Size(19, 13)
        Me.L29.TabIndex = 836
        Me.L29.Text = "..."
        '
        'L28
        '
        Me.L28.AutoSize = True
        Me.L28.Location = New System.Drawing.Point(995, 414)
        Me.L28.Name = "L28"
        Me.L28.Size = New System.Drawing.Size(19, 13)
        Me.L28.TabIndex = 835
        Me.L28.Text = "..."
        '
        'L27
        '
        Me.L27.AutoSize = True
        Me.L27.Location = New System.Drawing.Point(995, 399)
        Me.L27.Name = "L27"
        Me.L27.Size = New System.Drawing.Size(19, 13)
        Me.L27.TabIndex = 834
        Me.L27.Text = "..."
        '
        'L26
        '
        Me.L26.AutoSize = True
        Me.L26.Location = New System.Drawing.Point(995, 384)
        Me.L26.Name = "L26"
        Me.L26.Size = New System.Drawing.Size(19, 13)
        Me.L26.TabIndex = 833
        Me.L26.Text = "..."
        '
        'L25
        '
        Me.L25.AutoSize = True
        Me.L25.Location = New System.Drawing.Point(995, 369)
        Me.L25.Name = "L25"
        Me.L25.Size = New System.Drawing.Size(19, 13)
        Me.L25.TabIndex = 832
        Me.L25.Text = "..."
        '
        'L24
        '
        Me.L24.AutoSize = True
        Me.L24.Location = New System.Drawing.Point(995, 354)
        Me.L24.Name = "L24"
        Me.L24.Size = New System.Drawing.Size(19, 13)
        Me.L24.TabIndex = 831
        Me.L24.Text = "..."
        '
        'L23
        '
        Me.L23.AutoSize = True
        Me.L23.Location = New System.Drawing.Point(995, 339)
        Me.L23.Name = "L23"
        Me.L23.Size = New System.Drawing.Size(19, 13)
        Me.L23.TabIndex = 830
        Me.L23.Text = "..."
        '
        'L22
        '
        Me.L22.AutoSize = True
        Me.L22.Location = New System.Drawing.Point(995, 324)
        Me.L22.Name = "L22"
        Me.L22.Size = New System.Drawing.Size(19, 13)
        Me.L22.TabIndex = 829
        Me.L22.Text = "..."
        '
        'L21
        '
        Me.L21.AutoSize = True
        Me.L21.Location = New System.Drawing.Point(995, 309)
        Me.L21.Name = "L21"
        Me.L21.Size = New System.Drawing.Size(19, 13)
        Me.L21.TabIndex = 828
        Me.L21.Text = "..."
        '
        'L20
        '
        Me.L20.AutoSize = True
        Me.L20.Location = New System.Drawing.Point(995, 294)
        Me.L20.Name = "L20"
        Me.L20.Size = New System.Drawing.Size(19, 13)
        Me.L20.TabIndex = 827
        Me.L20.Text = "..."
        '
        'L19
        '
        Me.L19.AutoSize = True
        Me.L19.Location = New System.Drawing.Point(995, 279)
        Me.L19.Name = "L19"
        Me.L19.Size = New System.Drawing.Size(19, 13)
        Me.L19.TabIndex = 826
        Me.L19.Text = "..."
        '
        'L18
        '
        Me.L18.AutoSize = True
        Me.L18.Location = New System.Drawing.Point(995, 264)
        Me.L18.Name = "L18"
        Me.L18.Size = New System.Drawing.Size(19, 13)
        Me.L18.TabIndex = 825
        Me.L18.Text = "..."
        '
        'L17
        '
        Me.L17.AutoSize = True
        Me.L17.Location = New System.Drawing.Point(995, 249)
        Me.L17.Name = "L17"
        Me.L17.Size = New System.Drawing.Size(19, 13)
        Me.L17.TabIndex = 824
        Me.L17.Text = "..."
        '
        'L16
        '
        Me.L16.AutoSize = True
        Me.L16.Location = New System.Drawing.Point(995, 234)
        Me.L16.Name = "L16"
        Me.L16.Size = New System.Drawing.Size(19, 13)
        Me.L16.TabIndex = 823
        Me.L16.Text = "..."
        '
        'L15
        '
        Me.L15.AutoSize = True
        Me.L15.Location = New System.Drawing.Point(995, 219)
        Me.L15.Name = "L15"
        Me.L15.Size = New System.Drawing.Size(19, 13)
        Me.L15.TabIndex = 822
        Me.L15.Text = "..."
        '
        'L14
        '
        Me.L14.AutoSize = True
        Me.L14.Location = New System.Drawing.Point(995, 204)
        Me.L14.Name = "L14"
        Me.L14.Size = New System.Drawing.Size(19, 13)
        Me.L14.TabIndex = 821
        Me.L14.Text = "..."
        '
        'L13
        '
        Me.L13.AutoSize = True
        Me.L13.Location = New System.Drawing.Point(995, 189)
        Me.L13.Name = "L13"
        Me.L13.Size = New System.Drawing.Size(19, 13)
        Me.L13.TabIndex = 820
        Me.L13.Text = "..."
        '
        'L12
        '
        Me.L12.AutoSize = True
        Me.L12.Location = New System.Drawing.Point(995, 174)
        Me.L12.Name = "L12"
        Me.L12.Size = New System.Drawing.Size(19, 13)
        Me.L12.TabIndex = 819
        Me.L12.Text = "..."
        '
        'L11
        '
        Me.L11.AutoSize = True
        Me.L11.Location = New System.Drawing.Point(889, 283)
        Me.L11.Name = "L11"
        Me.L11.Size = New System.Drawing.Size(19, 13)
        Me.L11.TabIndex = 818
        Me.L11.Text = "11"
        '
        'L10
        '
        Me.L10.AutoSize = True
        Me.L10.Location = New System.Drawing.Point(889, 268)
        Me.L10.Name = "L10"
        Me.L10.Size = New System.Drawing.Size(19, 13)
        Me.L10.TabIndex = 817
        Me.L10.Text = "10"
        '
        'L9
        '
        Me.L9.AutoSize = True
        Me.L9.Location = New System.Drawing.Point(889, 253)
        Me.L9.Name = "L9"
        Me.L9.Size = New System.Drawing.Size(13, 13)
        Me.L9.TabIndex = 816
        Me.L9.Text = "9"
        '
        'L8
        '
        Me.L8.AutoSize = True
        Me.L8.Location = New System.Drawing.Point(889, 238)
        Me.L8.Name = "L8"
        Me.L8.Size = New System.Drawing.Size(13, 13)
        Me.L8.TabIndex = 815
        Me.L8.Text = "8"
        '
        'L7
        '
        Me.L7.AutoSize = True
        Me.L7.Location = New System.Drawing.Point(889, 223)
        Me.L7.Name = "L7"
        Me.L7.Size = New System.Drawing.Size(13, 13)
        Me.L7.TabIndex = 814
        Me.L7.Text = "7"
        '
        'L6
        '
        Me.L6.AutoSize = True
        Me.L6.Location = New System.Drawing.Point(889, 208)
        Me.L6.Name = "L6"
        Me.L6.Size = New System.Drawing.Size(13, 13)
        Me.L6.TabIndex = 813
        Me.L6.Text = "6"
        '
        'L5
        '
        Me.L5.AutoSize = True
        Me.L5.Location = New System.Drawing.Point(889, 193)
        Me.L5.Name = "L5"
        Me.L5.Size = New System.Drawing.Size(13, 13)
        Me.L5.TabIndex = 812
        Me.L5.Text = "5"
        '
        'L4
        '
        Me.L4.AutoSize = True
        Me.L4.Location = New System.Drawing.Point(889, 178)
        Me.L4.Name = "L4"
        Me.L4.Size = New System.Drawing.Size(13, 13)
        Me.L4.TabIndex = 811
        Me.L4.Text = "4"
        '
        'L3
        '
        Me.L3.AutoSize = True
        Me.L3.Location = New System.Drawing.Point(889, 163)
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(13, 13)
        Me.L3.TabIndex = 810
        Me.L3.Text = "3"
        '
        'L2
        '
        Me.L2.AutoSize = True
        Me.L2.Location = New System.Drawing.Point(889, 148)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(13, 13)
        Me.L2.TabIndex = 809
        Me.L2.Text = "2"
        '
        'L1
        '
        Me.L1.AutoSize = True
        Me.L1.Location = New System.Drawing.Point(889, 133)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(13, 13)
        Me.L1.TabIndex = 808
        Me.L1.Text = "1"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(942, 186)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(19, 13)
        Me.Label198.TabIndex = 841
        Me.Label198.Text = "..."
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(921, 186)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(19, 13)
        Me.Label196.TabIndex = 840
        Me.Label196.Text = "..."
        '
        'TextBoxX2
        '
        Me.TextBoxX2.Location = New System.Drawing.Point(618, 323)
        Me.TextBoxX2.Name = "TextBoxX2"
        Me.TextBoxX2.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxX2.TabIndex = 844
        '
        'TextBoxX3
        '
        Me.TextBoxX3.Location = New System.Drawing.Point(618, 344)
        Me.TextBoxX3.Name = "TextBoxX3"
        Me.TextBoxX3.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxX3.TabIndex = 845
        '
        'TextBoxX5
        '
        Me.TextBoxX5.Location = New System.Drawing.Point(618, 383)
        Me.TextBoxX5.Name = "TextBoxX5"
        Me.TextBoxX5.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxX5.TabIndex = 847
        '
        'TextBoxX4
        '
        Me.TextBoxX4.Location = New System.Drawing.Point(618, 364)
        Me.TextBoxX4.Name = "TextBoxX4"
        Me.TextBoxX4.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxX4.TabIndex = 846
        '
        'TextBoxX7
        '
        Me.TextBoxX7.Location = New System.Drawing.Point(618, 423)
        Me.TextBoxX7.Name = "TextBoxX7"
        Me.TextBoxX7.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxX7.TabIndex = 849
        '
        'TextBoxX6
        '
        Me.TextBoxX6.Location = New System.Drawing.Point(618, 404)
        Me.TextBoxX6.Name = "TextBoxX6"
        Me.TextBoxX6.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxX6.TabIndex = 848
        '
        'TextBoxX9
        '
        Me.TextBoxX9.Location = New System.Drawing.Point(618, 462)
        Me.TextBoxX9.Name = "TextBoxX9"
        Me.TextBoxX9.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxX9.TabIndex = 851
        '
        'TextBoxX8
        '
        Me.TextBoxX8.Location = New System.Drawing.Point(618, 442)
        Me.TextBoxX8.Name = "TextBoxX8"
        Me.TextBoxX8.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxX8.TabIndex = 850
        '
        'TextBoxX11
        '
        Me.TextBoxX11.Location = New System.Drawing.Point(618, 500)
        Me.TextBoxX11.Name = "TextBoxX11"
        Me.TextBoxX11.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxX11.TabIndex = 853
        '
        'TextBoxX10
        '
        Me.TextBoxX10.Location = New System.Drawing.Point(618, 480)
        Me.TextBoxX10.Name = "TextBoxX10"
        Me.TextBoxX10.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxX10.TabIndex = 852
        '
        'TextBoxY11
        '
        Me.TextBoxY11.Location = New System.Drawing.Point(701, 501)
        Me.TextBoxY11.Name = "TextBoxY11"
        Me.TextBoxY11.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxY11.TabIndex = 863
        '
        'TextBoxY10
        '
        Me.TextBoxY10.Location = New System.Drawing.Point(701, 481)
        Me.TextBoxY10.Name = "TextBoxY10"
        Me.TextBoxY10.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxY10.TabIndex = 862
        '
        'TextBoxY9
        '
        Me.TextBoxY9.Location = New System.Drawing.Point(701, 463)
        Me.TextBoxY9.Name = "TextBoxY9"
        Me.TextBoxY9.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxY9.TabIndex = 861
        '
        'TextBoxY8
        '
        Me.TextBoxY8.Location = New System.Drawing.Point(701, 443)
        Me.TextBoxY8.Name = "TextBoxY8"
        Me.TextBoxY8.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxY8.TabIndex = 860
        '
        'TextBoxY7
        '
        Me.TextBoxY7.Location = New System.Drawing.Point(701, 424)
        Me.TextBoxY7.Name = "TextBoxY7"
        Me.TextBoxY7.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxY7.TabIndex = 859
        '
        'TextBoxY6
        '
        Me.TextBoxY6.Location = New System.Drawing.Point(701, 405)
        Me.TextBoxY6.Name = "TextBoxY6"
        Me.TextBoxY6.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxY6.TabIndex = 858
        '
        'TextBoxY5
        '
        Me.TextBoxY5.Location = New System.Drawing.Point(701, 384)
        Me.TextBoxY5.Name = "TextBoxY5"
        Me.TextBoxY5.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxY5.TabIndex = 857
        '
        'TextBoxY4
        '
        Me.TextBoxY4.Location = New System.Drawing.Point(701, 365)
        Me.TextBoxY4.Name = "TextBoxY4"
        Me.TextBoxY4.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxY4.TabIndex = 856
        '
        'TextBoxY3
        '
        Me.TextBoxY3.Location = New System.Drawing.Point(701, 345)
        Me.TextBoxY3.Name = "TextBoxY3"
        Me.TextBoxY3.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxY3.TabIndex = 855
        '
        'TextBoxY2
        '
        Me.TextBoxY2.Location = New System.Drawing.Point(701, 324)
        Me.TextBoxY2.Name = "TextBoxY2"
        Me.TextBoxY2.Size = New System.Drawing.Size(26, 21)
        Me.TextBoxY2.TabIndex = 854
        '
        'PictureBoxSpielfeld
        '
        Me.PictureBoxSpielfeld.Location = New System.Drawing.Point(926, 429)
        Me.PictureBoxSpielfeld.Name = "PictureBoxSpielfeld"
        Me.PictureBoxSpielfeld.Size = New System.Drawing.Size(35, 29)
        Me.PictureBoxSpielfeld.TabIndex = 864
        Me.PictureBoxSpielfeld.TabStop = False
        '
        'ButtonLoadFormation
        '
        Me.ButtonLoadFormation.Location = New System.Drawing.Point(687, 613)
        Me.ButtonLoadFormation.Name = "ButtonLoadFormation"
        Me.ButtonLoadFormation.Size = New System.Drawing.Size(95, 23)
        Me.ButtonLoadFormation.TabIndex = 865
        Me.ButtonLoadFormation.Text = "Formation laden"
        Me.ButtonLoadFormation.UseVisualStyleBackColor = True
        '
        'ButtonFormationAuslesen
        '
        Me.ButtonFormationAuslesen.Location = New System.Drawing.Point(687, 641)
        Me.ButtonFormationAuslesen.Name = "ButtonFormationAuslesen"
        Me.ButtonFormationAuslesen.Size = New System.Drawing.Size(108, 23)
        Me.ButtonFormationAuslesen.TabIndex = 866
        Me.ButtonFormationAuslesen.Text = "Formation auslesen"
        Me.ButtonFormationAuslesen.UseVisualStyleBackColor = True
        '
        'ButtonLoadFormationCombobox
        '
        Me.ButtonLoadFormationCombobox.Location = New System.Drawing.Point(687, 556)
        Me.ButtonLoadFormationCombobox.Name = "ButtonLoadFormationCombobox"
        Me.ButtonLoadFormationCombobox.Size = New System.Drawing.Size(152, 23)
        Me.ButtonLoadFormationCombobox.TabIndex = 867
        Me.ButtonLoadFormationCombobox.Text = "Formation Combobox laden"
        Me.ButtonLoadFormationCombobox.UseVisualStyleBackColor = True
        '
        'TextBoxShortFK
        '
        Me.TextBoxShortFK.Location = New System.Drawing.Point(784, 68)
        Me.TextBoxShortFK.Name = "TextBoxShortFK"
        Me.TextBoxShortFK.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxShortFK.TabIndex = 868
        '
        'TextBoxLongFK
        '
        Me.TextBoxLongFK.Location = New System.Drawing.Point(784, 95)
        Me.TextBoxLongFK.Name = "TextBoxLongFK"
        Me.TextBoxLongFK.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxLongFK.TabIndex = 869
        '
        'TextBoxFK2
        '
        Me.TextBoxFK2.Location = New System.Drawing.Point(784, 122)
        Me.TextBoxFK2.Name = "TextBoxFK2"
        Me.TextBoxFK2.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxFK2.TabIndex = 870
        '
        'TextBoxCornerL
        '
        Me.TextBoxCornerL.Location = New System.Drawing.Point(784, 149)
        Me.TextBoxCornerL.Name = "TextBoxCornerL"
        Me.TextBoxCornerL.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxCornerL.TabIndex = 871
        '
        'TextBoxCornerR
        '
        Me.TextBoxCornerR.Location = New System.Drawing.Point(784, 176)
        Me.TextBoxCornerR.Name = "TextBoxCornerR"
        Me.TextBoxCornerR.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxCornerR.TabIndex = 872
        '
        'TextBoxPenaltie
        '
        Me.TextBoxPenaltie.Location = New System.Drawing.Point(784, 203)
        Me.TextBoxPenaltie.Name = "TextBoxPenaltie"
        Me.TextBoxPenaltie.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxPenaltie.TabIndex = 873
        '
        'TextBoxCaptain
        '
        Me.TextBoxCaptain.Location = New System.Drawing.Point(784, 230)
        Me.TextBoxCaptain.Name = "TextBoxCaptain"
        Me.TextBoxCaptain.Size = New System.Drawing.Size(37, 21)
        Me.TextBoxCaptain.TabIndex = 874
        '
        'CheckBoxP2
        '
        Me.CheckBoxP2.AutoSize = True
        Me.CheckBoxP2.Location = New System.Drawing.Point(707, 100)
        Me.CheckBoxP2.Name = "CheckBoxP2"
        Me.CheckBoxP2.Size = New System.Drawing.Size(65, 17)
        Me.CheckBoxP2.TabIndex = 876
        Me.CheckBoxP2.Text = "Player 2"
        Me.CheckBoxP2.UseVisualStyleBackColor = True
        '
        'CheckBoxP3
        '
        Me.CheckBoxP3.AutoSize = True
        Me.CheckBoxP3.Location = New System.Drawing.Point(707, 118)
        Me.CheckBoxP3.Name = "CheckBoxP3"
        Me.CheckBoxP3.Size = New System.Drawing.Size(65, 17)
        Me.CheckBoxP3.TabIndex = 877
        Me.CheckBoxP3.Text = "Player 3"
        Me.CheckBoxP3.UseVisualStyleBackColor = True
        '
        'CheckBoxP4
        '
        Me.CheckBoxP4.AutoSize = True
        Me.CheckBoxP4.Location = New System.Drawing.Point(707, 135)
        Me.CheckBoxP4.Name = "CheckBoxP4"
        Me.CheckBoxP4.Size = New System.Drawing.Size(65, 17)
        Me.CheckBoxP4.TabIndex = 878
        Me.CheckBoxP4.Text = "Player 4"
        Me.CheckBoxP4.UseVisualStyleBackColor = True
        '
        'CheckBoxP7
        '
        Me.CheckBoxP7.AutoSize = True
        Me.CheckBoxP7.Location = New System.Drawing.Point(707, 187)
        Me.CheckBoxP7.Name = "CheckBoxP7"
        Me.CheckBoxP7.Size = New System.Drawing.Size(65, 17)
        Me.CheckBoxP7.TabIndex = 881
        Me.CheckBoxP7.Text = "Player 7"
        Me.CheckBoxP7.UseVisualStyleBackColor = True
        '
        'CheckBoxP6
        '
        Me.CheckBoxP6.AutoSize = True
        Me.CheckBoxP6.Location = New System.Drawing.Point(707, 170)
        Me.CheckBoxP6.Name = "CheckBoxP6"
        Me.CheckBoxP6.Size = New System.Drawing.Size(65, 17)
        Me.CheckBoxP6.TabIndex = 880
        Me.CheckBoxP6.Text = "Player 6"
        Me.CheckBoxP6.UseVisualStyleBackColor = True
        '
        'CheckBoxP5
        '
        Me.CheckBoxP5.AutoSize = True
        Me.CheckBoxP5.Location = New System.Drawing.Point(707, 152)
        Me.CheckBoxP5.Name = "CheckBoxP5"
        Me.CheckBoxP5.Size = New System.Drawing.Size(65, 17)
        Me.CheckBoxP5.TabIndex = 879
        Me.CheckBoxP5.Text = "Player 5"
        Me.CheckBoxP5.UseVisualStyleBackColor = True
        '
        'CheckBoxP10
        '
        Me.CheckBoxP10.AutoSize = True
        Me.CheckBoxP10.Location = New System.Drawing.Point(707, 239)
        Me.CheckBoxP10.Name = "CheckBoxP10"
        Me.CheckBoxP10.Size = New System.Drawing.Size(71, 17)
        Me.CheckBoxP10.TabIndex = 884
        Me.CheckBoxP10.Text = "Player 10"
        Me.CheckBoxP10.UseVisualStyleBackColor = True
        '
        'CheckBoxP9
        '
        Me.CheckBoxP9.AutoSize = True
        Me.CheckBoxP9.Location = New System.Drawing.Point(707, 222)
        Me.CheckBoxP9.Name = "CheckBoxP9"
        Me.CheckBoxP9.Size = New System.Drawing.Size(65, 17)
        Me.CheckBoxP9.TabIndex = 883
        Me.CheckBoxP9.Text = "Player 9"
        Me.CheckBoxP9.UseVisualStyleBackColor = True
        '
        'CheckBoxP8
        '
        Me.CheckBoxP8.AutoSize = True
        Me.CheckBoxP8.Location = New System.Drawing.Point(707, 204)
        Me.CheckBoxP8.Name = "CheckBoxP8"
        Me.CheckBoxP8.Size = New System.Drawing.Size(65, 17)
        Me.CheckBoxP8.TabIndex = 882
        Me.CheckBoxP8.Text = "Player 8"
        Me.CheckBoxP8.UseVisualStyleBackColor = True
        '
        'CheckBoxP11
        '
        Me.CheckBoxP11.AutoSize = True
        Me.CheckBoxP11.Location = New System.Drawing.Point(707, 255)
        Me.CheckBoxP11.Name = "CheckBoxP11"
        Me.CheckBoxP11.Size = New System.Drawing.Size(71, 17)
        Me.CheckBoxP11.TabIndex = 885
        Me.CheckBoxP11.Text = "Player 11"
        Me.CheckBoxP11.UseVisualStyleBackColor = True
        '
        'ButtonKoordinatenSchreiben
        '
        Me.ButtonKoordinatenSchreiben.Location = New System.Drawing.Point(687, 528)
        Me.ButtonKoordinatenSchreiben.Name = "ButtonKoordinatenSchreiben"
        Me.ButtonKoordinatenSchreiben.Size = New System.Drawing.Size(127, 23)
        Me.ButtonKoordinatenSchreiben.TabIndex = 886
        Me.ButtonKoordinatenSchreiben.Text = "Koordinaten schreiben"
        Me.ButtonKoordinatenSchreiben.UseVisualStyleBackColor = True
        '
        'CheckBoxLoadFormation
        '
        Me.CheckBoxLoadFormation.AutoSize = True
        Me.CheckBoxLoadFormation.Checked = True
        Me.CheckBoxLoadFormation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxLoadFormation.Location = New System.Drawing.Point(784, 320)
        Me.CheckBoxLoadFormation.Name = "CheckBoxLoadFormation"
        Me.CheckBoxLoadFormation.Size = New System.Drawing.Size(100, 17)
        Me.CheckBoxLoadFormation.TabIndex = 888
        Me.CheckBoxLoadFormation.Text = "Load Formation"
        Me.CheckBoxLoadFormation.UseVisualStyleBackColor = True
        '
        'ButtonLoadFormationCombobox2
        '
        Me.ButtonLoadFormationCombobox2.Location = New System.Drawing.Point(687, 585)
        Me.ButtonLoadFormationCombobox2.Name = "ButtonLoadFormationCombobox2"
        Me.ButtonLoadFormationCombobox2.Size = New System.Drawing.Size(157, 23)
        Me.ButtonLoadFormationCombobox2.TabIndex = 889
        Me.ButtonLoadFormationCombobox2.Text = "Formation Combobox laden 2"
        Me.ButtonLoadFormationCombobox2.UseVisualStyleBackColor = True
        '
        'ListBox442
        '
        Me.ListBox442.FormattingEnabled = True
        Me.ListBox442.Items.AddRange(New Object() {"7", "1", "9", "8", "17", "21", "23", "22", "35", "36"})
        Me.ListBox442.Location = New System.Drawing.Point(664, 66)
        Me.ListBox442.Name = "ListBox442"
        Me.ListBox442.Size = New System.Drawing.Size(36, 17)
        Me.ListBox442.TabIndex = 890
        '
        'ListBox4312
        '
        Me.ListBox4312.FormattingEnabled = True
        Me.ListBox4312.Items.AddRange(New Object() {"7", "1", "9", "8", "12", "21", "17", "26", "40", "36"})
        Me.ListBox4312.Location = New System.Drawing.Point(664, 86)
        Me.ListBox4312.Name = "ListBox4312"
        Me.ListBox4312.Size = New System.Drawing.Size(36, 17)
        Me.ListBox4312.TabIndex = 891
        '
        'ListBox4231
        '
        Me.ListBox4231.FormattingEnabled = True
        Me.ListBox4231.Items.AddRange(New Object() {"7", "1", "9", "8", "14", "10", "23", "22", "26", "38"})
        Me.ListBox4231.Location = New System.Drawing.Point(664, 106)
        Me.ListBox4231.Name = "ListBox4231"
        Me.ListBox4231.Size = New System.Drawing.Size(36, 17)
        Me.ListBox4231.TabIndex = 892
        '
        'ListBox4213
        '
        Me.ListBox4213.FormattingEnabled = True
        Me.ListBox4213.Items.AddRange(New Object() {"7", "1", "9", "8", "14", "10", "26", "30", "29", "38"})
        Me.ListBox4213.Location = New System.Drawing.Point(664, 125)
        Me.ListBox4213.Name = "ListBox4213"
        Me.ListBox4213.Size = New System.Drawing.Size(36, 17)
        Me.ListBox4213.TabIndex = 893
        '
        'ListBox4321
        '
        Me.ListBox4321.FormattingEnabled = True
        Me.ListBox4321.Items.AddRange(New Object() {"7", "1", "9", "8", "12", "21", "17", "23", "22", "38"})
        Me.ListBox4321.Location = New System.Drawing.Point(664, 144)
        Me.ListBox4321.Name = "ListBox4321"
        Me.ListBox4321.Size = New System.Drawing.Size(36, 17)
        Me.ListBox4321.TabIndex = 894
        '
        'ListBox4123
        '
        Me.ListBox4123.FormattingEnabled = True
        Me.ListBox4123.Items.AddRange(New Object() {"7", "1", "9", "8", "12", "28", "24", "30", "29", "38"})
        Me.ListBox4123.Location = New System.Drawing.Point(664, 163)
        Me.ListBox4123.Name = "ListBox4123"
        Me.ListBox4123.Size = New System.Drawing.Size(36, 17)
        Me.ListBox4123.TabIndex = 895
        '
        'ListBox433
        '
        Me.ListBox433.FormattingEnabled = True
        Me.ListBox433.Items.AddRange(New Object() {"7", "1", "9", "8", "21", "19", "17", "30", "29", "38"})
        Me.ListBox433.Location = New System.Drawing.Point(664, 181)
        Me.ListBox433.Name = "ListBox433"
        Me.ListBox433.Size = New System.Drawing.Size(36, 17)
        Me.ListBox433.TabIndex = 896
        '
    End Sub

End Class
