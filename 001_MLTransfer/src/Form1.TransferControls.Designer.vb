Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ListBoxAnzahlPlayer.Items.AddRange(New Object() {"30", "61", "92", "123", "154", "185", "216", "247", "278", "309", "340", "371", "402", "433", "464", "495", "526", "557", "588", "619", "650", "681", "712", "743", "774", "805", "836", "867", "898", "929", "960", "991", "1022", "1053", "1084", "1115", "1146", "1177", "1208", "1239", "1270", "1301", "1332", "1363", "1394", "1425", "1456", "1487", "1518", "1549", "1580", "1611", "1642", "1673", "1704", "1735", "1766", "1797", "1828", "1859", "1890", "1921", "1952", "1983", "2014", "2045", "2076", "2107", "2138", "2169", "2200", "2231", "2262", "2293", "2324", "2355", "2386", "2417", "2448", "2479", "2510", "2541", "2572", "2603", "2634", "2665", "2696", "2727", "2758", "2789", "2820", "2851", "2882", "2913", "2944", "2975", "3006", "3037", "3068", "3099", "3130", "3161", "3192", "3223", "3254", "3285", "3316", "3347", "3378", "3409", "3440", "3471", "3502", "3533", "3564", "3595", "3626", "3657", "3688", "3719", "3750", "3781", "3812", "3843", "3874", "3905", "3936", "3967", "3998", "4029", "4060", "4091", "4122", "4153", "4184", "4215", "4246", "4277", "4308", "4339", "4370", "4401", "4432", "4463", "4494", "4525", "4556", "4587", "4618", "4649", "4680", "4711", "4742", "4773", "4804", "4835", "4866", "4897", "4928", "4959", "4990", "5021", "5052", "5083", "5114", "5145", "5176", "5207", "5238", "5269", "5300", "5331", "5362", "5393", "5424", "5455", "5486", "5517", "5548", "5579", "5610", "5641", "5672", "5703", "5734", "5765", "5796", "5827", "5858", "5889", "5920", "5951", "5982", "6013", "6044", "6075", "6106", "6137", "6168", "6199", "6230", "6261", "6292", "6323", "6354", "6385", "6416", "6447", "6478", "6509", "6540", "6571", "6602", "6633", "6664", "6695", "6726", "6757", "6788", "6819", "6850", "6881", "6912", "6943", "6974", "7005", "7036", "7067", "7098", "7129", "7160", "7191", "7222", "7253", "7284", "7315", "7346", "7377", "7408", "7439", "7470", "7501", "7532", "7563", "7594", "7625", "7656", "7687", "7718", "7749", "7780", "7811", "7842", "7873", "7904", "7935", "7966", "7997", "8028", "8059", "8090", "8121", "8152", "8183", "8214", "8245", "8276", "8307", "8338", "8369", "8400", "8431", "8462", "8493", "8524", "8555", "8586", "8617", "8648", "8679", "8710", "8741", "8772", "8803", "8834", "8865", "8896", "8927", "8958", "8989", "9020", "9051", "9082", "9113", "9144", "9175", "9206", "9237", "9268", "9299", "9330", "9361", "9392", "9423", "9454", "9485", "9516", "9547", "9578", "9609", "9640", "9671", "9702", "9733", "9764", "9795", "9826", "9857", "9888", "9919", "9950", "9981", "10012", "10043", "10074", "10105", "10136", "10167", "10198", "10229", "10260", "10291", "10322", "10353", "10384", "10415", "10446", "10477", "10508", "10539", "10570", "10601", "10632", "10663", "10694", "10725", "10756", "10787", "10818", "10849", "10880", "10911", "10942", "10973", "11004", "11035", "11066", "11097", "11128", "11159", "11190", "11221", "11252", "11283", "11314", "11345", "11376", "11407", "11438", "11469"})
        Me.ListBoxAnzahlPlayer.Location = New System.Drawing.Point(1126, 30)
        Me.ListBoxAnzahlPlayer.Name = "ListBoxAnzahlPlayer"
        Me.ListBoxAnzahlPlayer.Size = New System.Drawing.Size(42, 43)
        Me.ListBoxAnzahlPlayer.TabIndex = 364
        Me.ListBoxAnzahlPlayer1.FormattingEnabled = True
        Me.ListBoxAnzahlPlayer1.Items.AddRange(New Object() {"30", "61", "92", "123", "154", "185", "216", "247", "278", "309", "340", "371", "402", "433", "464", "495", "526", "557", "588", "619", "650", "681", "712", "743", "774", "805", "836", "867", "898", "929", "960", "991", "1022", "1053", "1084", "1115", "1146", "1177", "1208", "1239", "1270", "1301", "1332", "1363", "1394", "1425", "1456", "1487", "1518", "1549", "1580", "1611", "1642", "1673", "1704", "1735", "1766", "1797", "1828", "1859", "1890", "1921", "1952", "1983", "2014", "2045", "2076", "2107", "2138", "2169", "2200", "2231", "2262", "2293", "2324", "2355", "2386", "2417", "2448", "2479", "2510", "2541", "2572", "2603", "2634", "2665", "2696", "2727", "2758", "2789", "2820", "2851", "2882", "2913", "2944", "2975", "3006", "3037", "3068", "3099", "3130", "3161", "3192", "3223", "3254", "3285", "3316", "3347", "3378", "3409", "3440", "3471", "3502", "3533", "3564", "3595", "3626", "3657", "3688", "3719", "3750", "3781", "3812", "3843", "3874", "3905", "3936", "3967", "3998", "4029", "4060", "4091", "4122", "4153", "4184", "4215", "4246", "4277", "4308", "4339", "4370", "4401", "4432", "4463", "4494", "4525", "4556", "4587", "4618", "4649", "4680", "4711", "4742", "4773", "4804", "4835", "4866", "4897", "4928", "4959", "4990", "5021", "5052", "5083", "5114", "5145", "5176", "5207", "5238", "5269", "5300", "5331", "5362", "5393", "5424", "5455", "5486", "5517", "5548", "5579", "5610", "5641", "5672", "5703", "5734", "5765", "5796", "5827", "5858", "5889", "5920", "5951", "5982", "6013", "6044", "6075", "6106", "6137", "6168", "6199", "6230", "6261", "6292", "6323", "6354", "6385", "6416", "6447", "6478", "6509", "6540", "6571", "6602", "6633", "6664", "6695", "6726", "6757", "6788", "6819", "6850", "6881", "6912", "6943", "6974", "7005", "7036", "7067", "7098", "7129", "7160", "7191", "7222", "7253", "7284", "7315", "7346", "7377", "7408", "7439", "7470", "7501", "7532", "7563", "7594", "7625", "7656", "7687", "7718", "7749", "7780", "7811", "7842", "7873", "7904", "7935", "7966", "7997", "8028", "8059", "8090", "8121", "8152", "8183", "8214", "8245", "8276", "8307", "8338", "8369", "8400", "8431", "8462", "8493", "8524", "8555", "8586", "8617", "8648", "8679", "8710", "8741", "8772", "8803", "8834", "8865", "8896", "8927", "8958", "8989", "9020", "9051", "9082", "9113", "9144", "9175", "9206", "9237", "9268", "9299", "9330", "9361", "9392", "9423", "9454", "9485", "9516", "9547", "9578", "9609", "9640", "9671", "9702", "9733", "9764", "9795", "9826", "9857", "9888", "9919", "9950", "9981", "10012", "10043", "10074", "10105", "10136", "10167", "10198", "10229", "10260", "10291", "10322", "10353", "10384", "10415", "10446", "10477", "10508", "10539", "10570", "10601", "10632", "10663", "10694", "10725", "10756", "10787", "10818", "10849", "10880", "10911", "10942", "10973", "11004", "11035", "11066", "11097", "11128", "11159", "11190", "11221", "11252", "11283", "11314", "11345", "11376", "11407", "11438", "11469"})
        Me.ListBoxAnzahlPlayer1.Location = New System.Drawing.Point(1126, 79)
        Me.ListBoxAnzahlPlayer1.Name = "ListBoxAnzahlPlayer1"
        Me.ListBoxAnzahlPlayer1.Size = New System.Drawing.Size(42, 56)
        Me.ListBoxAnzahlPlayer1.TabIndex = 367
        Me.ListBoxSteps.FormattingEnabled = True
        Me.ListBoxSteps.Items.AddRange(New Object() {"0", "31", "62", "93", "124", "155", "186", "217", "248", "279", "310", "341", "372", "403", "434", "465", "496", "527", "558", "589", "620", "651", "682", "713", "744", "775", "806", "837", "868", "899", "930", "961", "992", "1023", "1054", "1085", "1116", "1147", "1178", "1209", "1240", "1271", "1302", "1333", "1364", "1395", "1426", "1457", "1488", "1519", "1550", "1581", "1612", "1643", "1674", "1705", "1736", "1767", "1798", "1829", "1860", "1891", "1922", "1953", "1984", "2015", "2046", "2077", "2108", "2139", "2170", "2201", "2232", "2263", "2294", "2325", "2356", "2387", "2418", "2449", "2480", "2511", "2542", "2573", "2604", "2635", "2666", "2697", "2728", "2759", "2790", "2821", "2852", "2883", "2914", "2945", "2976", "3007", "3038", "3069", "3100", "3131", "3162", "3193", "3224", "3255", "3286", "3317", "3348", "3379", "3410", "3441", "3472", "3503", "3534", "3565", "3596", "3627", "3658", "3689", "3720", "3751", "3782", "3813", "3844", "3875", "3906", "3937", "3968", "3999", "4030", "4061", "4092", "4123", "4154", "4185", "4216", "4247", "4278", "4309", "4340", "4371", "4402", "4433", "4464", "4495", "4526", "4557", "4588", "4619", "4650", "4681", "4712", "4743", "4774", "4805", "4836", "4867", "4898", "4929", "4960", "4991", "5022", "5053", "5084", "5115", "5146", "5177", "5208", "5239", "5270", "5301", "5332", "5363", "5394", "5425", "5456", "5487", "5518", "5549", "5580", "5611", "5642", "5673", "5704", "5735", "5766", "5797", "5828", "5859", "5890", "5921", "5952", "5983", "6014", "6045", "6076", "6107", "6138", "6169", "6200", "6231", "6262", "6293", "6324", "6355", "6386", "6417", "6448", "6479", "6510", "6541", "6572", "6603", "6634", "6665", "6696", "6727", "6758", "6789", "6820", "6851", "6882", "6913", "6944", "6975", "7006", "7037", "7068", "7099", "7130", "7161", "7192", "7223", "7254", "7285", "7316", "7347", "7378", "7409", "7440", "7471", "7502", "7533", "7564", "7595", "7626", "7657", "7688", "7719", "7750", "7781", "7812", "7843", "7874", "7905", "7936", "7967", "7998", "8029", "8060", "8091", "8122", "8153", "8184", "8215", "8246", "8277", "8308", "8339", "8370", "8401", "8432", "8463", "8494", "8525", "8556", "8587", "8618", "8649", "8680", "8711", "8742", "8773", "8804", "8835", "8866", "8897", "8928", "8959", "8990", "9021", "9052", "9083", "9114", "9145", "9176", "9207", "9238", "9269", "9300", "9331", "9362", "9393", "9424", "9455", "9486", "9517", "9548", "9579", "9610", "9641", "9672", "9703", "9734", "9765", "9796", "9827", "9858", "9889", "9920", "9951", "9982", "10013", "10044", "10075", "10106", "10137", "10168", "10199", "10230", "10261", "10292", "10323", "10354", "10385", "10416", "10447", "10478", "10509", "10540", "10571", "10602", "10633", "10664", "10695", "10726", "10757", "10788", "10819", "10850", "10881", "10912", "10943", "10974", "11005", "11036", "11067", "11098", "11129", "11160", "11191", "11222", "11253", "11284", "11315", "11346", "11377", "11408", "11439"})
        Me.ListBoxSteps.Location = New System.Drawing.Point(1066, 31)
        Me.ListBoxSteps.Name = "ListBoxSteps"
        Me.ListBoxSteps.Size = New System.Drawing.Size(51, 43)
        Me.ListBoxSteps.TabIndex = 363
        Me.ListBoxSteps1.FormattingEnabled = True
        Me.ListBoxSteps1.Items.AddRange(New Object() {"0", "31", "62", "93", "124", "155", "186", "217", "248", "279", "310", "341", "372", "403", "434", "465", "496", "527", "558", "589", "620", "651", "682", "713", "744", "775", "806", "837", "868", "899", "930", "961", "992", "1023", "1054", "1085", "1116", "1147", "1178", "1209", "1240", "1271", "1302", "1333", "1364", "1395", "1426", "1457", "1488", "1519", "1550", "1581", "1612", "1643", "1674", "1705", "1736", "1767", "1798", "1829", "1860", "1891", "1922", "1953", "1984", "2015", "2046", "2077", "2108", "2139", "2170", "2201", "2232", "2263", "2294", "2325", "2356", "2387", "2418", "2449", "2480", "2511", "2542", "2573", "2604", "2635", "2666", "2697", "2728", "2759", "2790", "2821", "2852", "2883", "2914", "2945", "2976", "3007", "3038", "3069", "3100", "3131", "3162", "3193", "3224", "3255", "3286", "3317", "3348", "3379", "3410", "3441", "3472", "3503", "3534", "3565", "3596", "3627", "3658", "3689", "3720", "3751", "3782", "3813", "3844", "3875", "3906", "3937", "3968", "3999", "4030", "4061", "4092", "4123", "4154", "4185", "4216", "4247", "4278", "4309", "4340", "4371", "4402", "4433", "4464", "4495", "4526", "4557", "4588", "4619", "4650", "4681", "4712", "4743", "4774", "4805", "4836", "4867", "4898", "4929", "4960", "4991", "5022", "5053", "5084", "5115", "5146", "5177", "5208", "5239", "5270", "5301", "5332", "5363", "5394", "5425", "5456", "5487", "5518", "5549", "5580", "5611", "5642", "5673", "5704", "5735", "5766", "5797", "5828", "5859", "5890", "5921", "5952", "5983", "6014", "6045", "6076", "6107", "6138", "6169", "6200", "6231", "6262", "6293", "6324", "6355", "6386", "6417", "6448", "6479", "6510", "6541", "6572", "6603", "6634", "6665", "6696", "6727", "6758", "6789", "6820", "6851", "6882", "6913", "6944", "6975", "7006", "7037", "7068", "7099", "7130", "7161", "7192", "7223", "7254", "7285", "7316", "7347", "7378", "7409", "7440", "7471", "7502", "7533", "7564", "7595", "7626", "7657", "7688", "7719", "7750", "7781", "7812", "7843", "7874", "7905", "7936", "7967", "7998", "8029", "8060", "8091", "8122", "8153", "8184", "8215", "8246", "8277", "8308", "8339", "8370", "8401", "8432", "8463", "8494", "8525", "8556", "8587", "8618", "8649", "8680", "8711", "8742", "8773", "8804", "8835", "8866", "8897", "8928", "8959", "8990", "9021", "9052", "9083", "9114", "9145", "9176", "9207", "9238", "9269", "9300", "9331", "9362", "9393", "9424", "9455", "9486", "9517", "9548", "9579", "9610", "9641", "9672", "9703", "9734", "9765", "9796", "9827", "9858", "9889", "9920", "9951", "9982", "10013", "10044", "10075", "10106", "10137", "10168", "10199", "10230", "10261", "10292", "10323", "10354", "10385", "10416", "10447", "10478", "10509", "10540", "10571", "10602", "10633", "10664", "10695", "10726", "10757", "10788", "10819", "10850", "10881", "10912", "10943", "10974", "11005", "11036", "11067", "11098", "11129", "11160", "11191", "11222", "11253", "11284", "11315", "11346", "11377", "11408", "11439"})
        Me.ListBoxSteps1.Location = New System.Drawing.Point(1066, 79)
        Me.ListBoxSteps1.Name = "ListBoxSteps1"
        Me.ListBoxSteps1.Size = New System.Drawing.Size(51, 56)
        Me.ListBoxSteps1.TabIndex = 366
        Me.ListBoxPlayerID.FormattingEnabled = True
        Me.ListBoxPlayerID.Location = New System.Drawing.Point(1236, 413)
        Me.ListBoxPlayerID.Name = "ListBoxPlayerID"
        Me.ListBoxPlayerID.Size = New System.Drawing.Size(129, 17)
        Me.ListBoxPlayerID.TabIndex = 362
        Me.TextBoxTeamIndex.Enabled = False
        Me.TextBoxTeamIndex.Location = New System.Drawing.Point(1323, 105)
        Me.TextBoxTeamIndex.Name = "TextBoxTeamIndex"
        Me.TextBoxTeamIndex.Size = New System.Drawing.Size(45, 21)
        Me.TextBoxTeamIndex.TabIndex = 382
        Me.textBoxTeamID.Enabled = False
        Me.textBoxTeamID.Location = New System.Drawing.Point(1323, 78)
        Me.textBoxTeamID.Name = "textBoxTeamID"
        Me.textBoxTeamID.Size = New System.Drawing.Size(45, 21)
        Me.textBoxTeamID.TabIndex = 381
        Me.TextBoxPfad.Location = New System.Drawing.Point(1289, 262)
        Me.TextBoxPfad.Name = "TextBoxPfad"
        Me.TextBoxPfad.Size = New System.Drawing.Size(57, 21)
        Me.TextBoxPfad.TabIndex = 383
        Me.ComboBoxeigenesTeam.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxeigenesTeam.Enabled = False
        Me.ComboBoxeigenesTeam.FormattingEnabled = True
        Me.ComboBoxeigenesTeam.Location = New System.Drawing.Point(348, 12)
        Me.ComboBoxeigenesTeam.Name = "ComboBoxeigenesTeam"
        Me.ComboBoxeigenesTeam.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxeigenesTeam.TabIndex = 384
        Me.ListBoxPlayerTeams.FormattingEnabled = True
        Me.ListBoxPlayerTeams.Location = New System.Drawing.Point(1268, 195)
        Me.ListBoxPlayerTeams.Name = "ListBoxPlayerTeams"
        Me.ListBoxPlayerTeams.Size = New System.Drawing.Size(77, 17)
        Me.ListBoxPlayerTeams.TabIndex = 386
        Me.ComboBoxTeams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTeams.FormattingEnabled = True
        Me.ComboBoxTeams.Location = New System.Drawing.Point(1268, 174)
        Me.ComboBoxTeams.Name = "ComboBoxTeams"
        Me.ComboBoxTeams.Size = New System.Drawing.Size(77, 21)
        Me.ComboBoxTeams.TabIndex = 385
        Me.ListBoxMLPlayer.BackColor = System.Drawing.SystemColors.Menu
        Me.ListBoxMLPlayer.FormattingEnabled = True
        Me.ListBoxMLPlayer.Location = New System.Drawing.Point(348, 35)
        Me.ListBoxMLPlayer.Name = "ListBoxMLPlayer"
        Me.ListBoxMLPlayer.Size = New System.Drawing.Size(180, 407)
        Me.ListBoxMLPlayer.TabIndex = 387
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 529)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(567, 22)
        Me.StatusStrip1.TabIndex = 388
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel1.Text = "v1.1"
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(169, 17)
        Me.ToolStripStatusLabel2.Text = "Copyright © 2012 by TomReiner"
        Me.TextBoxPfadML.Location = New System.Drawing.Point(1292, 297)
        Me.TextBoxPfadML.Name = "TextBoxPfadML"
        Me.TextBoxPfadML.Size = New System.Drawing.Size(53, 21)
        Me.TextBoxPfadML.TabIndex = 389
        Me.ListBoxMLTeam.FormattingEnabled = True
        Me.ListBoxMLTeam.Location = New System.Drawing.Point(1215, 132)
        Me.ListBoxMLTeam.Name = "ListBoxMLTeam"
        Me.ListBoxMLTeam.Size = New System.Drawing.Size(130, 17)
        Me.ListBoxMLTeam.TabIndex = 390
        Me.GroupBoxOptionen.Location = New System.Drawing.Point(1248, 266)
        Me.GroupBoxOptionen.Name = "GroupBoxOptionen"
        Me.GroupBoxOptionen.Size = New System.Drawing.Size(30, 52)
        Me.GroupBoxOptionen.TabIndex = 391
        Me.GroupBoxOptionen.TabStop = False
        Me.ListBoxOffsetTransfer.FormattingEnabled = True
        Me.ListBoxOffsetTransfer.Items.AddRange(New Object() {"2176", "2404", "2632", "2860", "3088", "3316", "3544", "3772", "4000", "4228", "4456", "4684", "4912", "5140", "5368", "5596", "5824", "6052", "6280", "6508", "6736", "6964", "7192", "7420", "7648", "7876", "8104", "8332", "8560", "8788", "9016"})
        Me.ListBoxOffsetTransfer.Location = New System.Drawing.Point(1021, 504)
        Me.ListBoxOffsetTransfer.Name = "ListBoxOffsetTransfer"
        Me.ListBoxOffsetTransfer.Size = New System.Drawing.Size(117, 17)
        Me.ListBoxOffsetTransfer.TabIndex = 393
        Me.ListBoxOffsetAuslesen.FormattingEnabled = True
        Me.ListBoxOffsetAuslesen.Location = New System.Drawing.Point(1248, 366)
        Me.ListBoxOffsetAuslesen.Name = "ListBoxOffsetAuslesen"
        Me.ListBoxOffsetAuslesen.Size = New System.Drawing.Size(117, 17)
        Me.ListBoxOffsetAuslesen.TabIndex = 394
        Me.TextBoxNextOffset.Location = New System.Drawing.Point(1215, 174)
        Me.TextBoxNextOffset.Name = "TextBoxNextOffset"
        Me.TextBoxNextOffset.Size = New System.Drawing.Size(35, 21)
        Me.TextBoxNextOffset.TabIndex = 396
        Me.ListBoxOffset.FormattingEnabled = True
        Me.ListBoxOffset.Location = New System.Drawing.Point(1229, 330)
        Me.ListBoxOffset.Name = "ListBoxOffset"
        Me.ListBoxOffset.Size = New System.Drawing.Size(136, 17)
        Me.ListBoxOffset.TabIndex = 397
        Me.TextBoxFormel.Location = New System.Drawing.Point(1216, 201)
        Me.TextBoxFormel.Name = "TextBoxFormel"
        Me.TextBoxFormel.Size = New System.Drawing.Size(34, 21)
        Me.TextBoxFormel.TabIndex = 398
        Me.ButtonRemove.Location = New System.Drawing.Point(201, 299)
        Me.ButtonRemove.Name = "ButtonRemove"
        Me.ButtonRemove.Size = New System.Drawing.Size(138, 26)
        Me.ButtonRemove.TabIndex = 399
        Me.ButtonRemove.Text = "Remove Player ->"
        Me.ButtonRemove.UseVisualStyleBackColor = True
        Me.ButtonOverride.Location = New System.Drawing.Point(201, 331)
        Me.ButtonOverride.Name = "ButtonOverride"
        Me.ButtonOverride.Size = New System.Drawing.Size(138, 26)
        Me.ButtonOverride.TabIndex = 400
        Me.ButtonOverride.Text = "<- Override Player ->"
        Me.ButtonOverride.UseVisualStyleBackColor = True
        Me.ButtonAddPLayer.Location = New System.Drawing.Point(201, 363)
        Me.ButtonAddPLayer.Name = "ButtonAddPLayer"
        Me.ButtonAddPLayer.Size = New System.Drawing.Size(138, 26)
        Me.ButtonAddPLayer.TabIndex = 401
        Me.ButtonAddPLayer.Text = "<- Add Player ->"
        Me.ButtonAddPLayer.UseVisualStyleBackColor = True
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label4.Location = New System.Drawing.Point(210, 186)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 65)
        Me.Label4.TabIndex = 402
        Me.Label4.Text = "big thanks to rivoli22" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Master fieldmarshal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Master k!Ng@ and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Master Bruno, Toma and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PaulBrenner"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(218, 251)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(100, 13)
        Me.LinkLabel1.TabIndex = 403
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.fan-forum.example"
        Me.LabelMLTFTeam.AutoSize = True
        Me.LabelMLTFTeam.ForeColor = System.Drawing.Color.Firebrick
        Me.LabelMLTFTeam.Location = New System.Drawing.Point(35, 445)
        Me.LabelMLTFTeam.Name = "LabelMLTFTeam"
        Me.LabelMLTFTeam.Size = New System.Drawing.Size(135, 13)
        Me.LabelMLTFTeam.TabIndex = 406
        Me.LabelMLTFTeam.Text = "Teams / Player to Transfer"
        Me.LabelMLTeamLoad.AutoSize = True
        Me.LabelMLTeamLoad.ForeColor = System.Drawing.Color.Firebrick
        Me.LabelMLTeamLoad.Location = New System.Drawing.Point(374, 445)
        Me.LabelMLTeamLoad.Name = "LabelMLTeamLoad"
        Me.LabelMLTeamLoad.Size = New System.Drawing.Size(132, 13)
        Me.LabelMLTeamLoad.TabIndex = 405
        Me.LabelMLTeamLoad.Text = "你的大師聯賽球隊"
        Me.RadioButtonSearchID.AutoSize = True
        Me.RadioButtonSearchID.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadioButtonSearchID.Location = New System.Drawing.Point(221, 103)
        Me.RadioButtonSearchID.Name = "RadioButtonSearchID"
        Me.RadioButtonSearchID.Size = New System.Drawing.Size(97, 17)
        Me.RadioButtonSearchID.TabIndex = 407
        Me.RadioButtonSearchID.TabStop = True
        Me.RadioButtonSearchID.Text = "search by ID´s"
        Me.RadioButtonSearchID.UseVisualStyleBackColor = True
        Me.ListBoxAufstellungInsert.FormattingEnabled = True
        Me.ListBoxAufstellungInsert.Location = New System.Drawing.Point(1040, 448)
        Me.ListBoxAufstellungInsert.Name = "ListBoxAufstellungInsert"
        Me.ListBoxAufstellungInsert.Size = New System.Drawing.Size(162, 17)
        Me.ListBoxAufstellungInsert.TabIndex = 408
        Me.Button1.Location = New System.Drawing.Point(1035, 400)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(133, 29)
        Me.Button1.TabIndex = 409
        Me.Button1.Text = "auslesen und schreiben"
        Me.Button1.UseVisualStyleBackColor = True
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(8, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(550, 491)
        Me.TabControl1.TabIndex = 421
        Me.TabPage1.Controls.Add(Me.ComboBoxTransferTeams1)
        Me.TabPage1.Controls.Add(Me.ListBoxteamTransfer1)
        Me.TabPage1.Controls.Add(Me.ListBoxPlayer)
        Me.TabPage1.Controls.Add(Me.ListBoxMLPlayer)
        Me.TabPage1.Controls.Add(Me.ComboBoxeigenesTeam)
        Me.TabPage1.Controls.Add(Me.ButtonRemove)
        Me.TabPage1.Controls.Add(Me.ButtonOverride)
        Me.TabPage1.Controls.Add(Me.RadioButtonnachTeams)
        Me.TabPage1.Controls.Add(Me.TextBoxSuche)
        Me.TabPage1.Controls.Add(Me.ButtonAddPLayer)
        Me.TabPage1.Controls.Add(Me.RadioButtonPlayerSuche)
        Me.TabPage1.Controls.Add(Me.LinkLabel1)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.LabelMLTeamLoad)
        Me.TabPage1.Controls.Add(Me.LabelMLTFTeam)
        Me.TabPage1.Controls.Add(Me.RadioButtonSearchID)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(542, 465)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "轉會"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage2.Controls.Add(Me.CheckBoxDirectFormationEdit)
        Me.TabPage2.Controls.Add(Me.ButtonRunter)
        Me.TabPage2.Controls.Add(Me.ButtonSaveFormation)
        Me.TabPage2.Controls.Add(Me.GroupBoxFormationsSettings)
        Me.TabPage2.Controls.Add(Me.ButtonHoch)
        Me.TabPage2.Controls.Add(Me.Panel9)
        Me.TabPage2.Controls.Add(Me.ListViewPlayerFormation)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(542, 465)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Formation"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.CheckBoxDirectFormationEdit.AutoSize = True
        Me.CheckBoxDirectFormationEdit.Location = New System.Drawing.Point(252, 413)
        Me.CheckBoxDirectFormationEdit.Name = "CheckBoxDirectFormationEdit"
        Me.CheckBoxDirectFormationEdit.Size = New System.Drawing.Size(154, 17)
        Me.CheckBoxDirectFormationEdit.TabIndex = 722
        Me.CheckBoxDirectFormationEdit.Text = "direct Formation editing ..."
        Me.CheckBoxDirectFormationEdit.UseVisualStyleBackColor = True
        Me.ButtonRunter.Image = CType(resources.GetObject("ButtonRunter.Image"), System.Drawing.Image)
        Me.ButtonRunter.Location = New System.Drawing.Point(204, 318)
        Me.ButtonRunter.Name = "ButtonRunter"
        Me.ButtonRunter.Size = New System.Drawing.Size(35, 44)
        Me.ButtonRunter.TabIndex = 4
        Me.ButtonRunter.UseVisualStyleBackColor = True
        Me.ButtonSaveFormation.Location = New System.Drawing.Point(249, 434)
        Me.ButtonSaveFormation.Name = "ButtonSaveFormation"
        Me.ButtonSaveFormation.Size = New System.Drawing.Size(276, 24)
        Me.ButtonSaveFormation.TabIndex = 5
        Me.ButtonSaveFormation.Text = "save LineUp ...."
        Me.ButtonSaveFormation.UseVisualStyleBackColor = True
        Me.GroupBoxFormationsSettings.Controls.Add(Me.PictureBoxSaveTactic4)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.PictureBoxSaveTactic3)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.PictureBoxSaveTactic2)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.PictureBoxSaveTactic1)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.Label14)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.Label13)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.Label12)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.Label11)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.Label10)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.Label9)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.Label8)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.ComboBoxCaptain)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.ComboBoxPenaltie)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.ComboBoxCornerR)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.ComboBoxCornerL)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.ComboBoxFK2)
    End Sub

End Class
