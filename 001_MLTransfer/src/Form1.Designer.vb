Partial Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.RadioButtonPlayerSuche = New System.Windows.Forms.RadioButton()
        Me.RadioButtonnachTeams = New System.Windows.Forms.RadioButton()
        Me.ListBoxteamTransfer1 = New System.Windows.Forms.ListBox()
        Me.TextBoxSuche = New System.Windows.Forms.TextBox()
        Me.ComboBoxTransferTeams1 = New System.Windows.Forms.ComboBox()
        Me.ListBoxPlayer = New System.Windows.Forms.ListBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadmeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListBoxTeamOF = New System.Windows.Forms.ListBox()
        Me.ListBoxPlayerSuche = New System.Windows.Forms.ListBox()
        Me.ListBoxTeamIndex = New System.Windows.Forms.ListBox()
        Me.TextBoxOffset = New System.Windows.Forms.TextBox()
        Me.ListBoxPlayerschreiben2 = New System.Windows.Forms.ListBox()
        Me.ListBoxPlayerschreiben = New System.Windows.Forms.ListBox()
        Me.ListBoxtransferoffset = New System.Windows.Forms.ListBox()
        Me.ListBoxtransferoffset2 = New System.Windows.Forms.ListBox()
        Me.ListBoxTeamShort = New System.Windows.Forms.ListBox()
        Me.ListBoxPlayerIDTransfer = New System.Windows.Forms.ListBox()
        Me.ListBoxTeamID = New System.Windows.Forms.ListBox()
        Me.ListBoxPlayer2 = New System.Windows.Forms.ListBox()
        Me.ListBoxAnzahlTeams = New System.Windows.Forms.ListBox()
        Me.ListBoxAnzahlTeams1 = New System.Windows.Forms.ListBox()
        Me.ListBoxAnzahlPlayer = New System.Windows.Forms.ListBox()
        Me.ListBoxAnzahlPlayer1 = New System.Windows.Forms.ListBox()
        Me.ListBoxSteps = New System.Windows.Forms.ListBox()
        Me.ListBoxSteps1 = New System.Windows.Forms.ListBox()
        Me.ListBoxPlayerID = New System.Windows.Forms.ListBox()
        Me.TextBoxTeamIndex = New System.Windows.Forms.TextBox()
        Me.textBoxTeamID = New System.Windows.Forms.TextBox()
        Me.TextBoxPfad = New System.Windows.Forms.TextBox()
        Me.ComboBoxeigenesTeam = New System.Windows.Forms.ComboBox()
        Me.ListBoxPlayerTeams = New System.Windows.Forms.ListBox()
        Me.ComboBoxTeams = New System.Windows.Forms.ComboBox()
        Me.ListBoxMLPlayer = New System.Windows.Forms.ListBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TextBoxPfadML = New System.Windows.Forms.TextBox()
        Me.ListBoxMLTeam = New System.Windows.Forms.ListBox()
        Me.GroupBoxOptionen = New System.Windows.Forms.GroupBox()
        Me.ListBoxOffsetTransfer = New System.Windows.Forms.ListBox()
        Me.ListBoxOffsetAuslesen = New System.Windows.Forms.ListBox()
        Me.TextBoxNextOffset = New System.Windows.Forms.TextBox()
        Me.ListBoxOffset = New System.Windows.Forms.ListBox()
        Me.TextBoxFormel = New System.Windows.Forms.TextBox()
        Me.ButtonRemove = New System.Windows.Forms.Button()
        Me.ButtonOverride = New System.Windows.Forms.Button()
        Me.ButtonAddPLayer = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LabelMLTFTeam = New System.Windows.Forms.Label()
        Me.LabelMLTeamLoad = New System.Windows.Forms.Label()
        Me.RadioButtonSearchID = New System.Windows.Forms.RadioButton()
        Me.ListBoxAufstellungInsert = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.CheckBoxDirectFormationEdit = New System.Windows.Forms.CheckBox()
        Me.ButtonRunter = New System.Windows.Forms.Button()
        Me.ButtonSaveFormation = New System.Windows.Forms.Button()
        Me.GroupBoxFormationsSettings = New System.Windows.Forms.GroupBox()
        Me.PictureBoxSaveTactic4 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSaveTactic3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSaveTactic2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSaveTactic1 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBoxCaptain = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPenaltie = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCornerR = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCornerL = New System.Windows.Forms.ComboBox()
        Me.ComboBoxFK2 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxLongFK = New System.Windows.Forms.ComboBox()
        Me.ComboBoxShortFK = New System.Windows.Forms.ComboBox()
        Me.RadioButtonEditTactics4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonEditTactics3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonEditTactics1 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonEditTactics2 = New System.Windows.Forms.RadioButton()
        Me.ComboBoxTactics4 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxTactics3 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxTactics2 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxTactics1 = New System.Windows.Forms.ComboBox()
        Me.ButtonHoch = New System.Windows.Forms.Button()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Player4 = New System.Windows.Forms.PictureBox()
        Me.PP4 = New System.Windows.Forms.PictureBox()
        Me.Player5 = New System.Windows.Forms.PictureBox()
        Me.PP5 = New System.Windows.Forms.PictureBox()
        Me.Player3 = New System.Windows.Forms.PictureBox()
        Me.Player2 = New System.Windows.Forms.PictureBox()
        Me.Player1 = New System.Windows.Forms.PictureBox()
        Me.PP2 = New System.Windows.Forms.PictureBox()
        Me.PP3 = New System.Windows.Forms.PictureBox()
        Me.Player7 = New System.Windows.Forms.PictureBox()
        Me.Player8 = New System.Windows.Forms.PictureBox()
        Me.PP7 = New System.Windows.Forms.PictureBox()
        Me.Player6 = New System.Windows.Forms.PictureBox()
        Me.PP8 = New System.Windows.Forms.PictureBox()
        Me.Player9 = New System.Windows.Forms.PictureBox()
        Me.PP6 = New System.Windows.Forms.PictureBox()
        Me.Player10 = New System.Windows.Forms.PictureBox()
        Me.PP9 = New System.Windows.Forms.PictureBox()
        Me.Player11 = New System.Windows.Forms.PictureBox()
        Me.PP10 = New System.Windows.Forms.PictureBox()
        Me.PP11 = New System.Windows.Forms.PictureBox()
        Me.ListViewPlayerFormation = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBoxPOSZusatz = New System.Windows.Forms.ComboBox()
        Me.PictureBoxCF = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSS = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRMF = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLMF = New System.Windows.Forms.PictureBox()
        Me.PictureBoxCMF = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDMF = New System.Windows.Forms.PictureBox()
        Me.PictureBoxRB = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLB = New System.Windows.Forms.PictureBox()
        Me.PictureBoxCBR = New System.Windows.Forms.PictureBox()
        Me.PictureBoxCBL = New System.Windows.Forms.PictureBox()
        Me.PictureBoxGK = New System.Windows.Forms.PictureBox()
        Me.ListBoxPlayerFormation = New System.Windows.Forms.ListBox()
        Me.TextBoxFormationTactics1 = New System.Windows.Forms.TextBox()
        Me.TextBoxFormationTactics2 = New System.Windows.Forms.TextBox()
        Me.TextBoxFormationTactics3 = New System.Windows.Forms.TextBox()
        Me.TextBoxFormationTactics4 = New System.Windows.Forms.TextBox()
        Me.ListBoxRegPOS = New System.Windows.Forms.ListBox()
        Me.ListBoxRegPOSFormation = New System.Windows.Forms.ListBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ListBoxOffsetsUebertrag = New System.Windows.Forms.ListBox()
        Me.CheckBoxReload = New System.Windows.Forms.CheckBox()
        Me.TextBoxPOSreg = New System.Windows.Forms.TextBox()
        Me.Nehmer = New System.Windows.Forms.Label()
        Me.Geber = New System.Windows.Forms.Label()
        Me.C1 = New System.Windows.Forms.Label()
        Me.C2 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.X6 = New System.Windows.Forms.ComboBox()
        Me.X5 = New System.Windows.Forms.ComboBox()
        Me.Y4 = New System.Windows.Forms.ComboBox()
        Me.Y5 = New System.Windows.Forms.ComboBox()
        Me.X4 = New System.Windows.Forms.ComboBox()
        Me.Y3 = New System.Windows.Forms.ComboBox()
        Me.Y6 = New System.Windows.Forms.ComboBox()
        Me.X3 = New System.Windows.Forms.ComboBox()
        Me.Y11 = New System.Windows.Forms.ComboBox()
        Me.X7 = New System.Windows.Forms.ComboBox()
        Me.Y2 = New System.Windows.Forms.ComboBox()
        Me.X11 = New System.Windows.Forms.ComboBox()
        Me.Y7 = New System.Windows.Forms.ComboBox()
        Me.Y10 = New System.Windows.Forms.ComboBox()
        Me.X2 = New System.Windows.Forms.ComboBox()
        Me.X10 = New System.Windows.Forms.ComboBox()
        Me.X8 = New System.Windows.Forms.ComboBox()
        Me.Y9 = New System.Windows.Forms.ComboBox()
        Me.Formation = New System.Windows.Forms.ComboBox()
        Me.X9 = New System.Windows.Forms.ComboBox()
        Me.Y8 = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.L32 = New System.Windows.Forms.Label()
        Me.L31 = New System.Windows.Forms.Label()
        Me.L30 = New System.Windows.Forms.Label()
        Me.L29 = New System.Windows.Forms.Label()
        Me.L28 = New System.Windows.Forms.Label()
        Me.L27 = New System.Windows.Forms.Label()
        Me.L26 = New System.Windows.Forms.Label()
        Me.L25 = New System.Windows.Forms.Label()
        Me.L24 = New System.Windows.Forms.Label()
        Me.L23 = New System.Windows.Forms.Label()
        Me.L22 = New System.Windows.Forms.Label()
        Me.L21 = New System.Windows.Forms.Label()
        Me.L20 = New System.Windows.Forms.Label()
        Me.L19 = New System.Windows.Forms.Label()
        Me.L18 = New System.Windows.Forms.Label()
        Me.L17 = New System.Windows.Forms.Label()
        Me.L16 = New System.Windows.Forms.Label()
        Me.L15 = New System.Windows.Forms.Label()
        Me.L14 = New System.Windows.Forms.Label()
        Me.L13 = New System.Windows.Forms.Label()
        Me.L12 = New System.Windows.Forms.Label()
        Me.L11 = New System.Windows.Forms.Label()
        Me.L10 = New System.Windows.Forms.Label()
        Me.L9 = New System.Windows.Forms.Label()
        Me.L8 = New System.Windows.Forms.Label()
        Me.L7 = New System.Windows.Forms.Label()
        Me.L6 = New System.Windows.Forms.Label()
        Me.L5 = New System.Windows.Forms.Label()
        Me.L4 = New System.Windows.Forms.Label()
        Me.L3 = New System.Windows.Forms.Label()
        Me.L2 = New System.Windows.Forms.Label()
        Me.L1 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.TextBoxX2 = New System.Windows.Forms.TextBox()
        Me.TextBoxX3 = New System.Windows.Forms.TextBox()
        Me.TextBoxX5 = New System.Windows.Forms.TextBox()
        Me.TextBoxX4 = New System.Windows.Forms.TextBox()
        Me.TextBoxX7 = New System.Windows.Forms.TextBox()
        Me.TextBoxX6 = New System.Windows.Forms.TextBox()
        Me.TextBoxX9 = New System.Windows.Forms.TextBox()
        Me.TextBoxX8 = New System.Windows.Forms.TextBox()
        Me.TextBoxX11 = New System.Windows.Forms.TextBox()
        Me.TextBoxX10 = New System.Windows.Forms.TextBox()
        Me.TextBoxY11 = New System.Windows.Forms.TextBox()
        Me.TextBoxY10 = New System.Windows.Forms.TextBox()
        Me.TextBoxY9 = New System.Windows.Forms.TextBox()
        Me.TextBoxY8 = New System.Windows.Forms.TextBox()
        Me.TextBoxY7 = New System.Windows.Forms.TextBox()
        Me.TextBoxY6 = New System.Windows.Forms.TextBox()
        Me.TextBoxY5 = New System.Windows.Forms.TextBox()
        Me.TextBoxY4 = New System.Windows.Forms.TextBox()
        Me.TextBoxY3 = New System.Windows.Forms.TextBox()
        Me.TextBoxY2 = New System.Windows.Forms.TextBox()
        Me.PictureBoxSpielfeld = New System.Windows.Forms.PictureBox()
        Me.ButtonLoadFormation = New System.Windows.Forms.Button()
        Me.ButtonFormationAuslesen = New System.Windows.Forms.Button()
        Me.ButtonLoadFormationCombobox = New System.Windows.Forms.Button()
        Me.TextBoxShortFK = New System.Windows.Forms.TextBox()
        Me.TextBoxLongFK = New System.Windows.Forms.TextBox()
        Me.TextBoxFK2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCornerL = New System.Windows.Forms.TextBox()
        Me.TextBoxCornerR = New System.Windows.Forms.TextBox()
        Me.TextBoxPenaltie = New System.Windows.Forms.TextBox()
        Me.TextBoxCaptain = New System.Windows.Forms.TextBox()
        Me.CheckBoxP2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxP3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxP4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxP7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxP6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxP5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxP10 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxP9 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxP8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxP11 = New System.Windows.Forms.CheckBox()
        Me.ButtonKoordinatenSchreiben = New System.Windows.Forms.Button()
        Me.CheckBoxLoadFormation = New System.Windows.Forms.CheckBox()
        Me.ButtonLoadFormationCombobox2 = New System.Windows.Forms.Button()
        Me.ListBox442 = New System.Windows.Forms.ListBox()
        Me.ListBox4312 = New System.Windows.Forms.ListBox()
        Me.ListBox4231 = New System.Windows.Forms.ListBox()
        Me.ListBox4213 = New System.Windows.Forms.ListBox()
        Me.ListBox4321 = New System.Windows.Forms.ListBox()
        Me.ListBox4123 = New System.Windows.Forms.ListBox()
        Me.ListBox433 = New System.Windows.Forms.ListBox()
        Me.ListBox3232 = New System.Windows.Forms.ListBox()
        Me.ListBox3142 = New System.Windows.Forms.ListBox()
        Me.ListBox3223 = New System.Windows.Forms.ListBox()
        Me.ListBox5221 = New System.Windows.Forms.ListBox()
        Me.CheckBoxTactic1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTactic2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTactic3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTactic4 = New System.Windows.Forms.CheckBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBoxFormationsSettings.SuspendLayout()
        CType(Me.PictureBoxSaveTactic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSaveTactic3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSaveTactic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSaveTactic1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.Player4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PP4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Player5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PP5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Player3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Player2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Player1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PP2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Player7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Player8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PP7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Player6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PP8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Player9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PP6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Player10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PP9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Player11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PP10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PP11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRMF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLMF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCMF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDMF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCBR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCBL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxGK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSpielfeld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadioButtonPlayerSuche
        '
        Me.RadioButtonPlayerSuche.AutoSize = True
        Me.RadioButtonPlayerSuche.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadioButtonPlayerSuche.Location = New System.Drawing.Point(221, 80)
        Me.RadioButtonPlayerSuche.Name = "RadioButtonPlayerSuche"
        Me.RadioButtonPlayerSuche.Size = New System.Drawing.Size(95, 17)
        Me.RadioButtonPlayerSuche.TabIndex = 33
        Me.RadioButtonPlayerSuche.TabStop = True
        Me.RadioButtonPlayerSuche.Text = "search Players"
        Me.RadioButtonPlayerSuche.UseVisualStyleBackColor = True
        '
        'RadioButtonnachTeams
        '
        Me.RadioButtonnachTeams.AutoSize = True
        Me.RadioButtonnachTeams.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.RadioButtonnachTeams.Location = New System.Drawing.Point(221, 126)
        Me.RadioButtonnachTeams.Name = "RadioButtonnachTeams"
        Me.RadioButtonnachTeams.Size = New System.Drawing.Size(105, 17)
        Me.RadioButtonnachTeams.TabIndex = 32
        Me.RadioButtonnachTeams.TabStop = True
        Me.RadioButtonnachTeams.Text = "sorted by Teams"
        Me.RadioButtonnachTeams.UseVisualStyleBackColor = True
        '
        'ListBoxteamTransfer1
        '
        Me.ListBoxteamTransfer1.BackColor = System.Drawing.SystemColors.Menu
        Me.ListBoxteamTransfer1.FormattingEnabled = True
        Me.ListBoxteamTransfer1.Location = New System.Drawing.Point(14, 35)
        Me.ListBoxteamTransfer1.Name = "ListBoxteamTransfer1"
        Me.ListBoxteamTransfer1.Size = New System.Drawing.Size(180, 407)
        Me.ListBoxteamTransfer1.TabIndex = 30
        '
        'TextBoxSuche
        '
        Me.TextBoxSuche.Location = New System.Drawing.Point(201, 55)
        Me.TextBoxSuche.Name = "TextBoxSuche"
        Me.TextBoxSuche.Size = New System.Drawing.Size(138, 21)
        Me.TextBoxSuche.TabIndex = 31
        '
        'ComboBoxTransferTeams1
        '
        Me.ComboBoxTransferTeams1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTransferTeams1.FormattingEnabled = True
        Me.ComboBoxTransferTeams1.Location = New System.Drawing.Point(14, 12)
        Me.ComboBoxTransferTeams1.Name = "ComboBoxTransferTeams1"
        Me.ComboBoxTransferTeams1.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxTransferTeams1.TabIndex = 35
        '
        'ListBoxPlayer
        '
        Me.ListBoxPlayer.BackColor = System.Drawing.SystemColors.Menu
        Me.ListBoxPlayer.FormattingEnabled = True
        Me.ListBoxPlayer.Location = New System.Drawing.Point(14, 35)
        Me.ListBoxPlayer.Name = "ListBoxPlayer"
        Me.ListBoxPlayer.Size = New System.Drawing.Size(180, 407)
        Me.ListBoxPlayer.TabIndex = 34
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem, Me.ReadmeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(567, 24)
        Me.MenuStrip1.TabIndex = 36
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.ToolStripSeparator1, Me.CloseToolStripMenuItem})
        Me.MenuToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.MenuToolStripMenuItem.Text = "Menu"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.OpenToolStripMenuItem.Text = "open ..."
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.SaveToolStripMenuItem.Text = "save ..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(115, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = CType(resources.GetObject("CloseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.CloseToolStripMenuItem.Text = "close"
        '
        'ReadmeToolStripMenuItem
        '
        Me.ReadmeToolStripMenuItem.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadmeToolStripMenuItem.Image = CType(resources.GetObject("ReadmeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReadmeToolStripMenuItem.Name = "ReadmeToolStripMenuItem"
        Me.ReadmeToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.ReadmeToolStripMenuItem.Text = "Readme"
        '
        'ListBoxTeamOF
        '
        Me.ListBoxTeamOF.FormattingEnabled = True
        Me.ListBoxTeamOF.Location = New System.Drawing.Point(1221, 30)
        Me.ListBoxTeamOF.Name = "ListBoxTeamOF"
        Me.ListBoxTeamOF.Size = New System.Drawing.Size(153, 30)
        Me.ListBoxTeamOF.TabIndex = 380
        '
        'ListBoxPlayerSuche
        '
        Me.ListBoxPlayerSuche.FormattingEnabled = True
        Me.ListBoxPlayerSuche.Location = New System.Drawing.Point(1086, 372)
        Me.ListBoxPlayerSuche.Name = "ListBoxPlayerSuche"
        Me.ListBoxPlayerSuche.Size = New System.Drawing.Size(116, 17)
        Me.ListBoxPlayerSuche.TabIndex = 379
        '
        'ListBoxTeamIndex
        '
        Me.ListBoxTeamIndex.FormattingEnabled = True
        Me.ListBoxTeamIndex.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120", "121", "122", "123", "124", "125", "126", "127", "128", "129", "130", "131", "132", "133", "134", "135", "136", "137", "138", "139", "140", "141", "142", "143", "144", "145", "146", "147", "148", "149", "150", "151", "152", "153", "154", "155", "156", "157", "158", "159", "160", "161", "162", "163", "164", "165", "166", "167", "168", "169", "170", "171", "172", "173", "174", "175", "176", "177", "178", "179", "180", "181", "182", "183", "184", "185", "186", "187", "188", "189", "190", "191", "192", "193", "194", "195", "196", "197", "198", "199", "200", "201", "202", "203", "204", "205", "206", "207", "208", "209", "210", "211", "212", "213", "214", "215", "216", "217", "218", "219", "220", "221", "222", "223", "224", "225", "226", "227", "228", "229", "230", "231", "232", "233", "234", "235", "236", "237", "238", "239", "240", "241", "242", "243", "244", "245", "246", "247", "248", "249", "250", "251", "252", "253", "254", "255", "256", "257", "258", "259", "260", "261", "262", "263", "264", "265", "266", "267", "268", "269", "270", "271", "272", "273", "274", "275", "276", "277", "278", "279", "280", "281", "282", "283", "284", "285", "286", "287", "288", "289", "290", "291", "292", "293", "294", "295", "296", "297", "298", "299", "300", "301", "302", "303", "304", "305", "306", "307", "308", "309", "310", "311", "312", "313", "314", "315", "316", "317", "318", "319", "320", "321", "322", "323", "324", "325", "326", "327", "328", "329", "330", "331", "332", "333", "334", "335", "336", "337", "338", "339", "340", "341", "342", "343", "344", "345", "346", "347", "348", "349", "350", "351", "352", "353", "354", "355", "356", "357", "358", "359", "360", "361", "362", "363", "364", "365", "366", "367", "368", "369"})
        Me.ListBoxTeamIndex.Location = New System.Drawing.Point(1106, 206)
        Me.ListBoxTeamIndex.Name = "ListBoxTeamIndex"
        Me.ListBoxTeamIndex.Size = New System.Drawing.Size(96, 17)
        Me.ListBoxTeamIndex.TabIndex = 378
        '
        'TextBoxOffset
        '
        Me.TextBoxOffset.Location = New System.Drawing.Point(1236, 78)
        Me.TextBoxOffset.Name = "TextBoxOffset"
        Me.TextBoxOffset.Size = New System.Drawing.Size(55, 21)
        Me.TextBoxOffset.TabIndex = 377
        Me.TextBoxOffset.Text = "2773288"
        '
        'ListBoxPlayerschreiben2
        '
        Me.ListBoxPlayerschreiben2.FormattingEnabled = True
        Me.ListBoxPlayerschreiben2.Location = New System.Drawing.Point(1079, 324)
        Me.ListBoxPlayerschreiben2.Name = "ListBoxPlayerschreiben2"
        Me.ListBoxPlayerschreiben2.Size = New System.Drawing.Size(123, 17)
        Me.ListBoxPlayerschreiben2.TabIndex = 376
        '
        'ListBoxPlayerschreiben
        '
        Me.ListBoxPlayerschreiben.FormattingEnabled = True
        Me.ListBoxPlayerschreiben.Location = New System.Drawing.Point(1079, 301)
        Me.ListBoxPlayerschreiben.Name = "ListBoxPlayerschreiben"
        Me.ListBoxPlayerschreiben.Size = New System.Drawing.Size(123, 17)
        Me.ListBoxPlayerschreiben.TabIndex = 374
        '
        'ListBoxtransferoffset
        '
        Me.ListBoxtransferoffset.FormattingEnabled = True
        Me.ListBoxtransferoffset.Location = New System.Drawing.Point(1088, 255)
        Me.ListBoxtransferoffset.Name = "ListBoxtransferoffset"
        Me.ListBoxtransferoffset.Size = New System.Drawing.Size(114, 17)
        Me.ListBoxtransferoffset.TabIndex = 373
        '
        'ListBoxtransferoffset2
        '
        Me.ListBoxtransferoffset2.FormattingEnabled = True
        Me.ListBoxtransferoffset2.Location = New System.Drawing.Point(1088, 278)
        Me.ListBoxtransferoffset2.Name = "ListBoxtransferoffset2"
        Me.ListBoxtransferoffset2.Size = New System.Drawing.Size(114, 17)
        Me.ListBoxtransferoffset2.TabIndex = 375
        '
        'ListBoxTeamShort
        '
        Me.ListBoxTeamShort.FormattingEnabled = True
        Me.ListBoxTeamShort.Location = New System.Drawing.Point(1106, 347)
        Me.ListBoxTeamShort.Name = "ListBoxTeamShort"
        Me.ListBoxTeamShort.Size = New System.Drawing.Size(96, 17)
        Me.ListBoxTeamShort.TabIndex = 371
        '
        'ListBoxPlayerIDTransfer
        '
        Me.ListBoxPlayerIDTransfer.FormattingEnabled = True
        Me.ListBoxPlayerIDTransfer.Location = New System.Drawing.Point(1079, 232)
        Me.ListBoxPlayerIDTransfer.Name = "ListBoxPlayerIDTransfer"
        Me.ListBoxPlayerIDTransfer.Size = New System.Drawing.Size(123, 17)
        Me.ListBoxPlayerIDTransfer.TabIndex = 372
        '
        'ListBoxTeamID
        '
        Me.ListBoxTeamID.FormattingEnabled = True
        Me.ListBoxTeamID.Location = New System.Drawing.Point(1106, 183)
        Me.ListBoxTeamID.Name = "ListBoxTeamID"
        Me.ListBoxTeamID.Size = New System.Drawing.Size(96, 17)
        Me.ListBoxTeamID.TabIndex = 370
        '
        'ListBoxPlayer2
        '
        Me.ListBoxPlayer2.FormattingEnabled = True
        Me.ListBoxPlayer2.Location = New System.Drawing.Point(1090, 155)
        Me.ListBoxPlayer2.Name = "ListBoxPlayer2"
        Me.ListBoxPlayer2.Size = New System.Drawing.Size(112, 17)
        Me.ListBoxPlayer2.TabIndex = 369
        '
        'ListBoxAnzahlTeams
        '
        Me.ListBoxAnzahlTeams.FormattingEnabled = True
        Me.ListBoxAnzahlTeams.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120", "121", "122", "123", "124", "125", "126", "127", "128", "129", "130", "131", "132", "133", "134", "135", "136", "137", "138", "139", "140", "141", "142", "143", "144", "145", "146", "147", "148", "149", "150", "151", "152", "153", "154", "155", "156", "157", "158", "159", "160", "161", "162", "163", "164", "165", "166", "167", "168", "169", "170", "171", "172", "173", "174", "175", "176", "177", "178", "179", "180", "181", "182", "183", "184", "185", "186", "187", "188", "189", "190", "191", "192", "193", "194", "195", "196", "197", "198", "199", "200", "201", "202", "203", "204", "205", "206", "207", "208", "209", "210", "211", "212", "213", "214", "215", "216", "217", "218", "219", "220", "221", "222", "223", "224", "225", "226", "227", "228", "229", "230", "231", "232", "233", "234", "235", "236", "237", "238", "239", "240", "241", "242", "243", "244", "245", "246", "247", "248", "249", "250", "251", "252", "253", "254", "255", "256", "257", "258", "259", "260", "261", "262", "263", "264", "265", "266", "267", "268", "269", "270", "271", "272", "273", "274", "275", "276", "277", "278", "279", "280", "281", "282", "283", "284", "285", "286", "287", "288", "289", "290", "291", "292", "293", "294", "295", "296", "297", "298", "299", "300", "301", "302", "303", "304", "305", "306", "307", "308", "309", "310", "311", "312", "313", "314", "315", "316", "317", "318", "319", "320", "321", "322", "323", "324", "325", "326", "327", "328", "329", "330", "331", "332", "333", "334", "335", "336", "337", "338", "339", "340", "341", "342", "343", "344", "345", "346", "347", "348", "349", "350", "351", "352", "353", "354", "355", "356", "357", "358", "359", "360", "361", "362", "363", "364", "365", "366", "367", "368", "369"})
        Me.ListBoxAnzahlTeams.Location = New System.Drawing.Point(1176, 30)
        Me.ListBoxAnzahlTeams.Name = "ListBoxAnzahlTeams"
        Me.ListBoxAnzahlTeams.Size = New System.Drawing.Size(33, 43)
        Me.ListBoxAnzahlTeams.TabIndex = 365
        '
        'ListBoxAnzahlTeams1
        '
        Me.ListBoxAnzahlTeams1.FormattingEnabled = True
        Me.ListBoxAnzahlTeams1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120", "121", "122", "123", "124", "125", "126", "127", "128", "129", "130", "131", "132", "133", "134", "135", "136", "137", "138", "139", "140", "141", "142", "143", "144", "145", "146", "147", "148", "149", "150", "151", "152", "153", "154", "155", "156", "157", "158", "159", "160", "161", "162", "163", "164", "165", "166", "167", "168", "169", "170", "171", "172", "173", "174", "175", "176", "177", "178", "179", "180", "181", "182", "183", "184", "185", "186", "187", "188", "189", "190", "191", "192", "193", "194", "195", "196", "197", "198", "199", "200", "201", "202", "203", "204", "205", "206", "207", "208", "209", "210", "211", "212", "213", "214", "215", "216", "217", "218", "219", "220", "221", "222", "223", "224", "225", "226", "227", "228", "229", "230", "231", "232", "233", "234", "235", "236", "237", "238", "239", "240", "241", "242", "243", "244", "245", "246", "247", "248", "249", "250", "251", "252", "253", "254", "255", "256", "257", "258", "259", "260", "261", "262", "263", "264", "265", "266", "267", "268", "269", "270", "271", "272", "273", "274", "275", "276", "277", "278", "279", "280", "281", "282", "283", "284", "285", "286", "287", "288", "289", "290", "291", "292", "293", "294", "295", "296", "297", "298", "299", "300", "301", "302", "303", "304", "305", "306", "307", "308", "309", "310", "311", "312", "313", "314", "315", "316", "317", "318", "319", "320", "321", "322", "323", "324", "325", "326", "327", "328", "329", "330", "331", "332", "333", "334", "335", "336", "337", "338", "339", "340", "341", "342", "343", "344", "345", "346", "347", "348", "349", "350", "351", "352", "353", "354", "355", "356", "357", "358", "359", "360", "361", "362", "363", "364", "365", "366", "367", "368", "369"})
        Me.ListBoxAnzahlTeams1.Location = New System.Drawing.Point(1176, 79)
        Me.ListBoxAnzahlTeams1.Name = "ListBoxAnzahlTeams1"
        Me.ListBoxAnzahlTeams1.Size = New System.Drawing.Size(33, 56)
        Me.ListBoxAnzahlTeams1.TabIndex = 368
        '
        'ListBoxAnzahlPlayer
        '
        Me.ListBoxAnzahlPlayer.FormattingEnabled = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

    End Class
