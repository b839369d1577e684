Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.GroupBoxFormationsSettings.Controls.Add(Me.ComboBoxLongFK)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.ComboBoxShortFK)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.RadioButtonEditTactics4)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.RadioButtonEditTactics3)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.RadioButtonEditTactics1)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.RadioButtonEditTactics2)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.ComboBoxTactics4)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.ComboBoxTactics3)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.ComboBoxTactics2)
        Me.GroupBoxFormationsSettings.Controls.Add(Me.ComboBoxTactics1)
        Me.GroupBoxFormationsSettings.Location = New System.Drawing.Point(204, 8)
        Me.GroupBoxFormationsSettings.Name = "GroupBoxFormationsSettings"
        Me.GroupBoxFormationsSettings.Size = New System.Drawing.Size(321, 206)
        Me.GroupBoxFormationsSettings.TabIndex = 0
        Me.GroupBoxFormationsSettings.TabStop = False
        Me.GroupBoxFormationsSettings.Text = "Formations"
        '
        'PictureBoxSaveTactic4
        '
        Me.PictureBoxSaveTactic4.BackgroundImage = CType(resources.GetObject("PictureBoxSaveTactic4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxSaveTactic4.Location = New System.Drawing.Point(104, 182)
        Me.PictureBoxSaveTactic4.Name = "PictureBoxSaveTactic4"
        Me.PictureBoxSaveTactic4.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxSaveTactic4.TabIndex = 30
        Me.PictureBoxSaveTactic4.TabStop = False
        Me.PictureBoxSaveTactic4.Visible = False
        '
        'PictureBoxSaveTactic3
        '
        Me.PictureBoxSaveTactic3.BackgroundImage = CType(resources.GetObject("PictureBoxSaveTactic3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxSaveTactic3.Location = New System.Drawing.Point(104, 135)
        Me.PictureBoxSaveTactic3.Name = "PictureBoxSaveTactic3"
        Me.PictureBoxSaveTactic3.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxSaveTactic3.TabIndex = 29
        Me.PictureBoxSaveTactic3.TabStop = False
        Me.PictureBoxSaveTactic3.Visible = False
        '
        'PictureBoxSaveTactic2
        '
        Me.PictureBoxSaveTactic2.BackgroundImage = CType(resources.GetObject("PictureBoxSaveTactic2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxSaveTactic2.Location = New System.Drawing.Point(104, 89)
        Me.PictureBoxSaveTactic2.Name = "PictureBoxSaveTactic2"
        Me.PictureBoxSaveTactic2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxSaveTactic2.TabIndex = 28
        Me.PictureBoxSaveTactic2.TabStop = False
        Me.PictureBoxSaveTactic2.Visible = False
        '
        'PictureBoxSaveTactic1
        '
        Me.PictureBoxSaveTactic1.BackgroundImage = CType(resources.GetObject("PictureBoxSaveTactic1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxSaveTactic1.Location = New System.Drawing.Point(104, 41)
        Me.PictureBoxSaveTactic1.Name = "PictureBoxSaveTactic1"
        Me.PictureBoxSaveTactic1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxSaveTactic1.TabIndex = 27
        Me.PictureBoxSaveTactic1.TabStop = False
        Me.PictureBoxSaveTactic1.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(142, 181)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 13)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Captain:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(142, 154)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 13)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Penalties:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(142, 127)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Corner R:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(142, 100)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 13)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Corner L:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(142, 73)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 13)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "FK 2:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(142, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Long FK:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(142, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(52, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Short FK:"
        '
        'ComboBoxCaptain
        '
        Me.ComboBoxCaptain.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCaptain.FormattingEnabled = True
        Me.ComboBoxCaptain.Location = New System.Drawing.Point(200, 178)
        Me.ComboBoxCaptain.Name = "ComboBoxCaptain"
        Me.ComboBoxCaptain.Size = New System.Drawing.Size(109, 21)
        Me.ComboBoxCaptain.TabIndex = 19
        '
        'ComboBoxPenaltie
        '
        Me.ComboBoxPenaltie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPenaltie.FormattingEnabled = True
        Me.ComboBoxPenaltie.Location = New System.Drawing.Point(200, 151)
        Me.ComboBoxPenaltie.Name = "ComboBoxPenaltie"
        Me.ComboBoxPenaltie.Size = New System.Drawing.Size(109, 21)
        Me.ComboBoxPenaltie.TabIndex = 18
        '
        'ComboBoxCornerR
        '
        Me.ComboBoxCornerR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCornerR.FormattingEnabled = True
        Me.ComboBoxCornerR.Location = New System.Drawing.Point(200, 124)
        Me.ComboBoxCornerR.Name = "ComboBoxCornerR"
        Me.ComboBoxCornerR.Size = New System.Drawing.Size(109, 21)
        Me.ComboBoxCornerR.TabIndex = 17
        '
        'ComboBoxCornerL
        '
        Me.ComboBoxCornerL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCornerL.FormattingEnabled = True
        Me.ComboBoxCornerL.Location = New System.Drawing.Point(200, 97)
        Me.ComboBoxCornerL.Name = "ComboBoxCornerL"
        Me.ComboBoxCornerL.Size = New System.Drawing.Size(109, 21)
        Me.ComboBoxCornerL.TabIndex = 16
        '
        'ComboBoxFK2
        '
        Me.ComboBoxFK2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxFK2.FormattingEnabled = True
        Me.ComboBoxFK2.Location = New System.Drawing.Point(200, 70)
        Me.ComboBoxFK2.Name = "ComboBoxFK2"
        Me.ComboBoxFK2.Size = New System.Drawing.Size(109, 21)
        Me.ComboBoxFK2.TabIndex = 15
        '
        'ComboBoxLongFK
        '
        Me.ComboBoxLongFK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLongFK.FormattingEnabled = True
        Me.ComboBoxLongFK.Location = New System.Drawing.Point(200, 43)
        Me.ComboBoxLongFK.Name = "ComboBoxLongFK"
        Me.ComboBoxLongFK.Size = New System.Drawing.Size(109, 21)
        Me.ComboBoxLongFK.TabIndex = 14
        '
        'ComboBoxShortFK
        '
        Me.ComboBoxShortFK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxShortFK.FormattingEnabled = True
        Me.ComboBoxShortFK.Location = New System.Drawing.Point(200, 16)
        Me.ComboBoxShortFK.Name = "ComboBoxShortFK"
        Me.ComboBoxShortFK.Size = New System.Drawing.Size(109, 21)
        Me.ComboBoxShortFK.TabIndex = 13
        '
        'RadioButtonEditTactics4
        '
        Me.RadioButtonEditTactics4.AutoSize = True
        Me.RadioButtonEditTactics4.Location = New System.Drawing.Point(16, 184)
        Me.RadioButtonEditTactics4.Name = "RadioButtonEditTactics4"
        Me.RadioButtonEditTactics4.Size = New System.Drawing.Size(88, 17)
        Me.RadioButtonEditTactics4.TabIndex = 12
        Me.RadioButtonEditTactics4.TabStop = True
        Me.RadioButtonEditTactics4.Text = "edit Tactics 4"
        Me.RadioButtonEditTactics4.UseVisualStyleBackColor = True
        '
        'RadioButtonEditTactics3
        '
        Me.RadioButtonEditTactics3.AutoSize = True
        Me.RadioButtonEditTactics3.Location = New System.Drawing.Point(16, 137)
        Me.RadioButtonEditTactics3.Name = "RadioButtonEditTactics3"
        Me.RadioButtonEditTactics3.Size = New System.Drawing.Size(88, 17)
        Me.RadioButtonEditTactics3.TabIndex = 11
        Me.RadioButtonEditTactics3.TabStop = True
        Me.RadioButtonEditTactics3.Text = "edit Tactics 3"
        Me.RadioButtonEditTactics3.UseVisualStyleBackColor = True
        '
        'RadioButtonEditTactics1
        '
        Me.RadioButtonEditTactics1.AutoSize = True
        Me.RadioButtonEditTactics1.Location = New System.Drawing.Point(16, 42)
        Me.RadioButtonEditTactics1.Name = "RadioButtonEditTactics1"
        Me.RadioButtonEditTactics1.Size = New System.Drawing.Size(88, 17)
        Me.RadioButtonEditTactics1.TabIndex = 10
        Me.RadioButtonEditTactics1.TabStop = True
        Me.RadioButtonEditTactics1.Text = "edit Tactics 1"
        Me.RadioButtonEditTactics1.UseVisualStyleBackColor = True
        '
        'RadioButtonEditTactics2
        '
        Me.RadioButtonEditTactics2.AutoSize = True
        Me.RadioButtonEditTactics2.Location = New System.Drawing.Point(16, 90)
        Me.RadioButtonEditTactics2.Name = "RadioButtonEditTactics2"
        Me.RadioButtonEditTactics2.Size = New System.Drawing.Size(88, 17)
        Me.RadioButtonEditTactics2.TabIndex = 9
        Me.RadioButtonEditTactics2.TabStop = True
        Me.RadioButtonEditTactics2.Text = "edit Tactics 2"
        Me.RadioButtonEditTactics2.UseVisualStyleBackColor = True
        '
        'ComboBoxTactics4
        '
        Me.ComboBoxTactics4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTactics4.FormattingEnabled = True
        Me.ComboBoxTactics4.Items.AddRange(New Object() {"4 - 4 - 2", "4 - 3 - 1 - 2", "4 - 2 - 3 - 1", "4 - 2 - 1 - 3", "4 - 3 - 2 - 1", "4 - 1 - 2 - 3", "4 - 3 - 3", "3 - 2 - 3 - 2", "3 - 1 - 4 - 2", "3 - 2 - 2 - 3", "5 - 2 - 2 - 1"})
        Me.ComboBoxTactics4.Location = New System.Drawing.Point(16, 158)
        Me.ComboBoxTactics4.Name = "ComboBoxTactics4"
        Me.ComboBoxTactics4.Size = New System.Drawing.Size(107, 21)
        Me.ComboBoxTactics4.TabIndex = 6
        '
        'ComboBoxTactics3
        '
        Me.ComboBoxTactics3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTactics3.FormattingEnabled = True
        Me.ComboBoxTactics3.Items.AddRange(New Object() {"4 - 4 - 2", "4 - 3 - 1 - 2", "4 - 2 - 3 - 1", "4 - 2 - 1 - 3", "4 - 3 - 2 - 1", "4 - 1 - 2 - 3", "4 - 3 - 3", "3 - 2 - 3 - 2", "3 - 1 - 4 - 2", "3 - 2 - 2 - 3", "5 - 2 - 2 - 1"})
        Me.ComboBoxTactics3.Location = New System.Drawing.Point(16, 111)
        Me.ComboBoxTactics3.Name = "ComboBoxTactics3"
        Me.ComboBoxTactics3.Size = New System.Drawing.Size(107, 21)
        Me.ComboBoxTactics3.TabIndex = 4
        '
        'ComboBoxTactics2
        '
        Me.ComboBoxTactics2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTactics2.FormattingEnabled = True
        Me.ComboBoxTactics2.Items.AddRange(New Object() {"4 - 4 - 2", "4 - 3 - 1 - 2", "4 - 2 - 3 - 1", "4 - 2 - 1 - 3", "4 - 3 - 2 - 1", "4 - 1 - 2 - 3", "4 - 3 - 3", "3 - 2 - 3 - 2", "3 - 1 - 4 - 2", "3 - 2 - 2 - 3", "5 - 2 - 2 - 1"})
        Me.ComboBoxTactics2.Location = New System.Drawing.Point(16, 65)
        Me.ComboBoxTactics2.Name = "ComboBoxTactics2"
        Me.ComboBoxTactics2.Size = New System.Drawing.Size(107, 21)
        Me.ComboBoxTactics2.TabIndex = 2
        '
        'ComboBoxTactics1
        '
        Me.ComboBoxTactics1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTactics1.FormattingEnabled = True
        Me.ComboBoxTactics1.Items.AddRange(New Object() {"4 - 4 - 2", "4 - 3 - 1 - 2", "4 - 2 - 3 - 1", "4 - 2 - 1 - 3", "4 - 3 - 2 - 1", "4 - 1 - 2 - 3", "4 - 3 - 3", "3 - 2 - 3 - 2", "3 - 1 - 4 - 2", "3 - 2 - 2 - 3", "5 - 2 - 2 - 1"})
        Me.ComboBoxTactics1.Location = New System.Drawing.Point(16, 17)
        Me.ComboBoxTactics1.Name = "ComboBoxTactics1"
        Me.ComboBoxTactics1.Size = New System.Drawing.Size(107, 21)
        Me.ComboBoxTactics1.TabIndex = 0
        '
        'ButtonHoch
        '
        Me.ButtonHoch.Image = CType(resources.GetObject("ButtonHoch.Image"), System.Drawing.Image)
        Me.ButtonHoch.Location = New System.Drawing.Point(204, 268)
        Me.ButtonHoch.Name = "ButtonHoch"
        Me.ButtonHoch.Size = New System.Drawing.Size(35, 44)
        Me.ButtonHoch.TabIndex = 3
        Me.ButtonHoch.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel9.BackgroundImage = CType(resources.GetObject("Panel9.BackgroundImage"), System.Drawing.Image)
        Me.Panel9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel9.Controls.Add(Me.Player4)
        Me.Panel9.Controls.Add(Me.PP4)
        Me.Panel9.Controls.Add(Me.Player5)
        Me.Panel9.Controls.Add(Me.PP5)
        Me.Panel9.Controls.Add(Me.Player3)
        Me.Panel9.Controls.Add(Me.Player2)
        Me.Panel9.Controls.Add(Me.Player1)
        Me.Panel9.Controls.Add(Me.PP2)
        Me.Panel9.Controls.Add(Me.PP3)
        Me.Panel9.Controls.Add(Me.Player7)
        Me.Panel9.Controls.Add(Me.Player8)
        Me.Panel9.Controls.Add(Me.PP7)
        Me.Panel9.Controls.Add(Me.Player6)
        Me.Panel9.Controls.Add(Me.PP8)
        Me.Panel9.Controls.Add(Me.Player9)
        Me.Panel9.Controls.Add(Me.PP6)
        Me.Panel9.Controls.Add(Me.Player10)
        Me.Panel9.Controls.Add(Me.PP9)
        Me.Panel9.Controls.Add(Me.Player11)
        Me.Panel9.Controls.Add(Me.PP10)
        Me.Panel9.Controls.Add(Me.PP11)
        Me.Panel9.Enabled = False
        Me.Panel9.Location = New System.Drawing.Point(250, 220)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(276, 188)
        Me.Panel9.TabIndex = 721
        '
        'Player4
        '
        Me.Player4.BackColor = System.Drawing.Color.Transparent
        Me.Player4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Player4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Player4.Location = New System.Drawing.Point(53, 152)
        Me.Player4.Name = "Player4"
        Me.Player4.Size = New System.Drawing.Size(16, 16)
        Me.Player4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Player4.TabIndex = 660
        Me.Player4.TabStop = False
        '
        'PP4
        '
        Me.PP4.BackColor = System.Drawing.Color.Red
        Me.PP4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PP4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PP4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PP4.Location = New System.Drawing.Point(64, 161)
        Me.PP4.Name = "PP4"
        Me.PP4.Size = New System.Drawing.Size(4, 4)
        Me.PP4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PP4.TabIndex = 659
        Me.PP4.TabStop = False
        '
        'Player5
        '
        Me.Player5.BackColor = System.Drawing.Color.Transparent
        Me.Player5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Player5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Player5.Location = New System.Drawing.Point(53, 21)
        Me.Player5.Name = "Player5"
        Me.Player5.Size = New System.Drawing.Size(16, 16)
        Me.Player5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Player5.TabIndex = 657
        Me.Player5.TabStop = False
        '
        'PP5
        '
        Me.PP5.BackColor = System.Drawing.Color.Red
        Me.PP5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PP5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PP5.Location = New System.Drawing.Point(61, 28)
        Me.PP5.Name = "PP5"
        Me.PP5.Size = New System.Drawing.Size(4, 4)
        Me.PP5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PP5.TabIndex = 656
        Me.PP5.TabStop = False
        '
        'Player3
        '
        Me.Player3.BackColor = System.Drawing.Color.Transparent
        Me.Player3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Player3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Player3.Location = New System.Drawing.Point(43, 65)
        Me.Player3.Name = "Player3"
        Me.Player3.Size = New System.Drawing.Size(16, 16)
        Me.Player3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Player3.TabIndex = 637
        Me.Player3.TabStop = False
        '
        'Player2
        '
        Me.Player2.BackColor = System.Drawing.Color.Transparent
        Me.Player2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Player2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Player2.Location = New System.Drawing.Point(43, 105)
        Me.Player2.Name = "Player2"
        Me.Player2.Size = New System.Drawing.Size(16, 16)
        Me.Player2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Player2.TabIndex = 635
        Me.Player2.TabStop = False
        '
        'Player1
        '
        Me.Player1.BackColor = System.Drawing.Color.Transparent
        Me.Player1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Player1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Player1.Location = New System.Drawing.Point(9, 88)
        Me.Player1.Name = "Player1"
        Me.Player1.Size = New System.Drawing.Size(16, 16)
        Me.Player1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Player1.TabIndex = 636
        Me.Player1.TabStop = False
        '
        'PP2
        '
        Me.PP2.BackColor = System.Drawing.Color.Red
        Me.PP2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PP2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PP2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PP2.Location = New System.Drawing.Point(47, 113)
        Me.PP2.Name = "PP2"
        Me.PP2.Size = New System.Drawing.Size(4, 4)
        Me.PP2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PP2.TabIndex = 646
        Me.PP2.TabStop = False
        '
        'PP3
        '
        Me.PP3.BackColor = System.Drawing.Color.Red
        Me.PP3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PP3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PP3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PP3.Location = New System.Drawing.Point(53, 71)
        Me.PP3.Name = "PP3"
        Me.PP3.Size = New System.Drawing.Size(4, 4)
        Me.PP3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PP3.TabIndex = 647
        Me.PP3.TabStop = False
        '
        'Player7
        '
        Me.Player7.BackColor = System.Drawing.Color.Transparent
        Me.Player7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Player7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Player7.Location = New System.Drawing.Point(94, 59)
        Me.Player7.Name = "Player7"
        Me.Player7.Size = New System.Drawing.Size(16, 16)
        Me.Player7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Player7.TabIndex = 641
        Me.Player7.TabStop = False
        '
        'Player8
        '
        Me.Player8.BackColor = System.Drawing.Color.Transparent
        Me.Player8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Player8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Player8.Location = New System.Drawing.Point(167, 146)
        Me.Player8.Name = "Player8"
        Me.Player8.Size = New System.Drawing.Size(16, 16)
        Me.Player8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Player8.TabIndex = 642
        Me.Player8.TabStop = False
        '
        'PP7
        '
        Me.PP7.BackColor = System.Drawing.Color.Red
        Me.PP7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PP7.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PP7.Location = New System.Drawing.Point(98, 67)
        Me.PP7.Name = "PP7"
        Me.PP7.Size = New System.Drawing.Size(4, 4)
        Me.PP7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PP7.TabIndex = 651
        Me.PP7.TabStop = False
        '
        'Player6
        '
        Me.Player6.BackColor = System.Drawing.Color.Transparent
        Me.Player6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Player6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Player6.Location = New System.Drawing.Point(94, 113)
        Me.Player6.Name = "Player6"
        Me.Player6.Size = New System.Drawing.Size(16, 16)
        Me.Player6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Player6.TabIndex = 640
        Me.Player6.TabStop = False
        '
        'PP8
        '
        Me.PP8.BackColor = System.Drawing.Color.Red
        Me.PP8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PP8.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PP8.Location = New System.Drawing.Point(176, 154)
        Me.PP8.Name = "PP8"
        Me.PP8.Size = New System.Drawing.Size(4, 4)
        Me.PP8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PP8.TabIndex = 652
        Me.PP8.TabStop = False
        '
        'Player9
        '
        Me.Player9.BackColor = System.Drawing.Color.Transparent
        Me.Player9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Player9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Player9.Location = New System.Drawing.Point(167, 28)
        Me.Player9.Name = "Player9"
        Me.Player9.Size = New System.Drawing.Size(16, 16)
        Me.Player9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Player9.TabIndex = 643
        Me.Player9.TabStop = False
        '
        'PP6
        '
        Me.PP6.BackColor = System.Drawing.Color.Red
        Me.PP6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PP6.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PP6.Location = New System.Drawing.Point(103, 121)
        Me.PP6.Name = "PP6"
        Me.PP6.Size = New System.Drawing.Size(4, 4)
        Me.PP6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PP6.TabIndex = 650
        Me.PP6.TabStop = False
        '
        'Player10
        '
        Me.Player10.BackColor = System.Drawing.Color.Transparent
        Me.Player10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Player10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Player10.Location = New System.Drawing.Point(181, 88)
        Me.Player10.Name = "Player10"
        Me.Player10.Size = New System.Drawing.Size(16, 16)
        Me.Player10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Player10.TabIndex = 644
        Me.Player10.TabStop = False
        '
        'PP9
        '
        Me.PP9.BackColor = System.Drawing.Color.Red
        Me.PP9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PP9.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PP9.Location = New System.Drawing.Point(175, 36)
        Me.PP9.Name = "PP9"
        Me.PP9.Size = New System.Drawing.Size(4, 4)
        Me.PP9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PP9.TabIndex = 653
        Me.PP9.TabStop = False
        '
        'Player11
        '
        Me.Player11.BackColor = System.Drawing.Color.Transparent
        Me.Player11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Player11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Player11.Location = New System.Drawing.Point(248, 88)
        Me.Player11.Name = "Player11"
        Me.Player11.Size = New System.Drawing.Size(16, 16)
        Me.Player11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Player11.TabIndex = 645
        Me.Player11.TabStop = False
        '
        'PP10
        '
        Me.PP10.BackColor = System.Drawing.Color.Red
        Me.PP10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PP10.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PP10.Location = New System.Drawing.Point(189, 96)
        Me.PP10.Name = "PP10"
        Me.PP10.Size = New System.Drawing.Size(4, 4)
        Me.PP10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PP10.TabIndex = 654
        Me.PP10.TabStop = False
        '
        'PP11
        '
        Me.PP11.BackColor = System.Drawing.Color.Red
        Me.PP11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PP11.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PP11.Location = New System.Drawing.Point(255, 96)
        Me.PP11.Name = "PP11"
        Me.PP11.Size = New System.Drawing.Size(4, 4)
        Me.PP11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PP11.TabIndex = 655
        Me.PP11.TabStop = False
        '
        'ListViewPlayerFormation
        '
        Me.ListViewPlayerFormation.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ListViewPlayerFormation.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListViewPlayerFormation.FullRowSelect = True
        Me.ListViewPlayerFormation.GridLines = True
        Me.ListViewPlayerFormation.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewPlayerFormation.HideSelection = False
        Me.ListViewPlayerFormation.Location = New System.Drawing.Point(6, 14)
        Me.ListViewPlayerFormation.MultiSelect = False
        Me.ListViewPlayerFormation.Name = "ListViewPlayerFormation"
        Me.ListViewPlayerFormation.Size = New System.Drawing.Size(187, 444)
        Me.ListViewPlayerFormation.TabIndex = 458
        Me.ListViewPlayerFormation.UseCompatibleStateImageBehavior = False
        Me.ListViewPlayerFormation.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Player"
        Me.ColumnHeader1.Width = 110
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "POS"
        Me.ColumnHeader2.Width = 50
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(850, 71)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 462
        Me.Label7.Text = "Positionen:"
        '
        'ComboBoxPOSZusatz
        '
        Me.ComboBoxPOSZusatz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPOSZusatz.FormattingEnabled = True
        Me.ComboBoxPOSZusatz.Items.AddRange(New Object() {"CF", "SS", "LWF", "RWF", "AMF", "LMF", "RMF", "CMF", "DMF", "LB", "RB", "CB", "SW", "GK"})
        Me.ComboBoxPOSZusatz.Location = New System.Drawing.Point(916, 68)
        Me.ComboBoxPOSZusatz.Name = "ComboBoxPOSZusatz"
        Me.ComboBoxPOSZusatz.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxPOSZusatz.TabIndex = 461
        '
        'PictureBoxCF
        '
        Me.PictureBoxCF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxCF.Location = New System.Drawing.Point(912, 381)
        Me.PictureBoxCF.Name = "PictureBoxCF"
        Me.PictureBoxCF.Size = New System.Drawing.Size(28, 15)
        Me.PictureBoxCF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxCF.TabIndex = 472
        Me.PictureBoxCF.TabStop = False
        '
        'PictureBoxSS
        '
        Me.PictureBoxSS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxSS.Location = New System.Drawing.Point(878, 383)
        Me.PictureBoxSS.Name = "PictureBoxSS"
        Me.PictureBoxSS.Size = New System.Drawing.Size(28, 15)
        Me.PictureBoxSS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxSS.TabIndex = 471
        Me.PictureBoxSS.TabStop = False
        '
        'PictureBoxRMF
        '
        Me.PictureBoxRMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxRMF.Location = New System.Drawing.Point(878, 404)
        Me.PictureBoxRMF.Name = "PictureBoxRMF"
        Me.PictureBoxRMF.Size = New System.Drawing.Size(28, 15)
        Me.PictureBoxRMF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxRMF.TabIndex = 470
        Me.PictureBoxRMF.TabStop = False
        '
        'PictureBoxLMF
        '
        Me.PictureBoxLMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxLMF.Location = New System.Drawing.Point(842, 383)
        Me.PictureBoxLMF.Name = "PictureBoxLMF"
        Me.PictureBoxLMF.Size = New System.Drawing.Size(28, 15)
        Me.PictureBoxLMF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxLMF.TabIndex = 469
        Me.PictureBoxLMF.TabStop = False
        '
        'PictureBoxCMF
        '
        Me.PictureBoxCMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxCMF.Location = New System.Drawing.Point(842, 404)
        Me.PictureBoxCMF.Name = "PictureBoxCMF"
        Me.PictureBoxCMF.Size = New System.Drawing.Size(28, 15)
        Me.PictureBoxCMF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxCMF.TabIndex = 468
        Me.PictureBoxCMF.TabStop = False
        '
        'PictureBoxDMF
        '
        Me.PictureBoxDMF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxDMF.Location = New System.Drawing.Point(876, 446)
        Me.PictureBoxDMF.Name = "PictureBoxDMF"
        Me.PictureBoxDMF.Size = New System.Drawing.Size(28, 15)
        Me.PictureBoxDMF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxDMF.TabIndex = 467
        Me.PictureBoxDMF.TabStop = False
        '
        'PictureBoxRB
        '
        Me.PictureBoxRB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxRB.Location = New System.Drawing.Point(878, 425)
        Me.PictureBoxRB.Name = "PictureBoxRB"
        Me.PictureBoxRB.Size = New System.Drawing.Size(28, 15)
        Me.PictureBoxRB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxRB.TabIndex = 466
        Me.PictureBoxRB.TabStop = False
        '
        'PictureBoxLB
        '
        Me.PictureBoxLB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxLB.Location = New System.Drawing.Point(842, 424)
        Me.PictureBoxLB.Name = "PictureBoxLB"
        Me.PictureBoxLB.Size = New System.Drawing.Size(28, 15)
        Me.PictureBoxLB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxLB.TabIndex = 465
        Me.PictureBoxLB.TabStop = False
        '
        'PictureBoxCBR
        '
        Me.PictureBoxCBR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxCBR.Location = New System.Drawing.Point(876, 467)
        Me.PictureBoxCBR.Name = "PictureBoxCBR"
        Me.PictureBoxCBR.Size = New System.Drawing.Size(28, 15)
        Me.PictureBoxCBR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxCBR.TabIndex = 464
        Me.PictureBoxCBR.TabStop = False
        '
        'PictureBoxCBL
        '
        Me.PictureBoxCBL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxCBL.Location = New System.Drawing.Point(842, 446)
        Me.PictureBoxCBL.Name = "PictureBoxCBL"
        Me.PictureBoxCBL.Size = New System.Drawing.Size(28, 15)
        Me.PictureBoxCBL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxCBL.TabIndex = 460
        Me.PictureBoxCBL.TabStop = False
        '
        'PictureBoxGK
        '
        Me.PictureBoxGK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxGK.Location = New System.Drawing.Point(842, 467)
        Me.PictureBoxGK.Name = "PictureBoxGK"
        Me.PictureBoxGK.Size = New System.Drawing.Size(28, 15)
        Me.PictureBoxGK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxGK.TabIndex = 459
        Me.PictureBoxGK.TabStop = False
        '
        'ListBoxPlayerFormation
        '
        Me.ListBoxPlayerFormation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxPlayerFormation.FormattingEnabled = True
        Me.ListBoxPlayerFormation.Location = New System.Drawing.Point(1218, 436)
        Me.ListBoxPlayerFormation.Name = "ListBoxPlayerFormation"
        Me.ListBoxPlayerFormation.Size = New System.Drawing.Size(155, 17)
        Me.ListBoxPlayerFormation.TabIndex = 2
        '
        'TextBoxFormationTactics1
        '
        Me.TextBoxFormationTactics1.Location = New System.Drawing.Point(819, 344)
        Me.TextBoxFormationTactics1.Name = "TextBoxFormationTactics1"
        Me.TextBoxFormationTactics1.Size = New System.Drawing.Size(61, 21)
        Me.TextBoxFormationTactics1.TabIndex = 433
        '
        'TextBoxFormationTactics2
        '
        Me.TextBoxFormationTactics2.Location = New System.Drawing.Point(900, 344)
        Me.TextBoxFormationTactics2.Name = "TextBoxFormationTactics2"
        Me.TextBoxFormationTactics2.Size = New System.Drawing.Size(61, 21)
        Me.TextBoxFormationTactics2.TabIndex = 434
        '
        'TextBoxFormationTactics3
        '
        Me.TextBoxFormationTactics3.Location = New System.Drawing.Point(1040, 474)
        Me.TextBoxFormationTactics3.Name = "TextBoxFormationTactics3"
        Me.TextBoxFormationTactics3.Size = New System.Drawing.Size(61, 21)
        Me.TextBoxFormationTactics3.TabIndex = 435
        '
        'TextBoxFormationTactics4
        '
        Me.TextBoxFormationTactics4.Location = New System.Drawing.Point(1107, 474)
        Me.TextBoxFormationTactics4.Name = "TextBoxFormationTactics4"
        Me.TextBoxFormationTactics4.Size = New System.Drawing.Size(61, 21)
        Me.TextBoxFormationTactics4.TabIndex = 436
        '
        'ListBoxRegPOS
        '
        Me.ListBoxRegPOS.FormattingEnabled = True
        Me.ListBoxRegPOS.Location = New System.Drawing.Point(1221, 151)
        Me.ListBoxRegPOS.Name = "ListBoxRegPOS"
        Me.ListBoxRegPOS.Size = New System.Drawing.Size(107, 17)
        Me.ListBoxRegPOS.TabIndex = 439
        '
        'ListBoxRegPOSFormation
        '
        Me.ListBoxRegPOSFormation.FormattingEnabled = True
        Me.ListBoxRegPOSFormation.Location = New System.Drawing.Point(1222, 221)
        Me.ListBoxRegPOSFormation.Name = "ListBoxRegPOSFormation"
        Me.ListBoxRegPOSFormation.Size = New System.Drawing.Size(124, 17)
        Me.ListBoxRegPOSFormation.TabIndex = 453
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'ListBoxOffsetsUebertrag
        '
        Me.ListBoxOffsetsUebertrag.FormattingEnabled = True
        Me.ListBoxOffsetsUebertrag.Location = New System.Drawing.Point(1215, 466)
        Me.ListBoxOffsetsUebertrag.Name = "ListBoxOffsetsUebertrag"
        Me.ListBoxOffsetsUebertrag.Size = New System.Drawing.Size(144, 17)
        Me.ListBoxOffsetsUebertrag.TabIndex = 474
        '
        'CheckBoxReload
        '
        Me.CheckBoxReload.AutoSize = True
        Me.CheckBoxReload.Location = New System.Drawing.Point(1349, 155)
        Me.CheckBoxReload.Name = "CheckBoxReload"
        Me.CheckBoxReload.Size = New System.Drawing.Size(59, 17)
        Me.CheckBoxReload.TabIndex = 475
        Me.CheckBoxReload.Text = "Reload"
        Me.CheckBoxReload.UseVisualStyleBackColor = True
        '
        'TextBoxPOSreg
        '
        Me.TextBoxPOSreg.Location = New System.Drawing.Point(784, 255)
        Me.TextBoxPOSreg.Name = "TextBoxPOSreg"
        Me.TextBoxPOSreg.Size = New System.Drawing.Size(58, 21)
        Me.TextBoxPOSreg.TabIndex = 476
        '
        'Nehmer
        '
        Me.Nehmer.AutoSize = True
        Me.Nehmer.Location = New System.Drawing.Point(1018, 150)
        Me.Nehmer.Name = "Nehmer"
        Me.Nehmer.Size = New System.Drawing.Size(19, 13)
        Me.Nehmer.TabIndex = 807
        Me.Nehmer.Text = "..."
        '
        'Geber
        '
        Me.Geber.AutoSize = True
        Me.Geber.Location = New System.Drawing.Point(921, 150)
        Me.Geber.Name = "Geber"
        Me.Geber.Size = New System.Drawing.Size(19, 13)
        Me.Geber.TabIndex = 806
        Me.Geber.Text = "..."
        '
        'C1
        '
        Me.C1.AutoSize = True
        Me.C1.Location = New System.Drawing.Point(944, 150)
        Me.C1.Name = "C1"
        Me.C1.Size = New System.Drawing.Size(19, 13)
        Me.C1.TabIndex = 805
        Me.C1.Text = "..."
        '
        'C2
        '
        Me.C2.AutoSize = True
        Me.C2.Location = New System.Drawing.Point(995, 150)
        Me.C2.Name = "C2"
        Me.C2.Size = New System.Drawing.Size(19, 13)
        Me.C2.TabIndex = 804
        Me.C2.Text = "..."
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(965, 150)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(31, 13)
        Me.Label199.TabIndex = 803
        Me.Label199.Text = "<=>"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(661, 309)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(13, 13)
        Me.Label35.TabIndex = 802
        Me.Label35.Text = "X"
        '
        'X6
        '
        Me.X6.FormattingEnabled = True
        Me.X6.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47"})
        Me.X6.Location = New System.Drawing.Point(650, 401)
        Me.X6.Name = "X6"
        Me.X6.Size = New System.Drawing.Size(36, 21)
        Me.X6.TabIndex = 790
        '
        'X5
        '
        Me.X5.FormattingEnabled = True
        Me.X5.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47"})
        Me.X5.Location = New System.Drawing.Point(650, 383)
        Me.X5.Name = "X5"
        Me.X5.Size = New System.Drawing.Size(36, 21)
        Me.X5.TabIndex = 788
        '
        'Y4
        '
        Me.Y4.FormattingEnabled = True
        Me.Y4.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98"})
        Me.Y4.Location = New System.Drawing.Point(729, 363)
        Me.Y4.Name = "Y4"
        Me.Y4.Size = New System.Drawing.Size(36, 21)
        Me.Y4.TabIndex = 787
        '
        'Y5
        '
        Me.Y5.FormattingEnabled = True
        Me.Y5.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98"})
        Me.Y5.Location = New System.Drawing.Point(729, 383)
        Me.Y5.Name = "Y5"
        Me.Y5.Size = New System.Drawing.Size(36, 21)
        Me.Y5.TabIndex = 789
        '
        'X4
        '
        Me.X4.FormattingEnabled = True
        Me.X4.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47"})
        Me.X4.Location = New System.Drawing.Point(650, 363)
        Me.X4.Name = "X4"
        Me.X4.Size = New System.Drawing.Size(36, 21)
        Me.X4.TabIndex = 786
        '
        'Y3
        '
        Me.Y3.FormattingEnabled = True
        Me.Y3.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98"})
        Me.Y3.Location = New System.Drawing.Point(729, 344)
        Me.Y3.Name = "Y3"
        Me.Y3.Size = New System.Drawing.Size(36, 21)
        Me.Y3.TabIndex = 785
        '
        'Y6
        '
        Me.Y6.FormattingEnabled = True
        Me.Y6.Items.AddRange(New Object() {"6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98"})
        Me.Y6.Location = New System.Drawing.Point(729, 401)
        Me.Y6.Name = "Y6"
        Me.Y6.Size = New System.Drawing.Size(36, 21)
        Me.Y6.TabIndex = 791
        '
        'X3
        '
        Me.X3.FormattingEnabled = True
    End Sub

End Class
