Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'ListBox3232
        '
        Me.ListBox3232.FormattingEnabled = True
        Me.ListBox3232.Items.AddRange(New Object() {"7", "3", "1", "14", "10", "23", "22", "26", "40", "36"})
        Me.ListBox3232.Location = New System.Drawing.Point(664, 199)
        Me.ListBox3232.Name = "ListBox3232"
        Me.ListBox3232.Size = New System.Drawing.Size(36, 17)
        Me.ListBox3232.TabIndex = 897
        '
        'ListBox3142
        '
        Me.ListBox3142.FormattingEnabled = True
        Me.ListBox3142.Items.AddRange(New Object() {"7", "3", "1", "12", "23", "22", "28", "24", "40", "36"})
        Me.ListBox3142.Location = New System.Drawing.Point(664, 217)
        Me.ListBox3142.Name = "ListBox3142"
        Me.ListBox3142.Size = New System.Drawing.Size(36, 17)
        Me.ListBox3142.TabIndex = 898
        '
        'ListBox3223
        '
        Me.ListBox3223.FormattingEnabled = True
        Me.ListBox3223.Items.AddRange(New Object() {"7", "3", "1", "21", "17", "23", "22", "30", "29", "38"})
        Me.ListBox3223.Location = New System.Drawing.Point(664, 235)
        Me.ListBox3223.Name = "ListBox3223"
        Me.ListBox3223.Size = New System.Drawing.Size(36, 17)
        Me.ListBox3223.TabIndex = 899
        '
        'ListBox5221
        '
        Me.ListBox5221.FormattingEnabled = True
        Me.ListBox5221.Items.AddRange(New Object() {"7", "3", "1", "9", "8", "14", "10", "23", "22", "38"})
        Me.ListBox5221.Location = New System.Drawing.Point(664, 254)
        Me.ListBox5221.Name = "ListBox5221"
        Me.ListBox5221.Size = New System.Drawing.Size(36, 17)
        Me.ListBox5221.TabIndex = 900
        '
        'CheckBoxTactic1
        '
        Me.CheckBoxTactic1.AutoSize = True
        Me.CheckBoxTactic1.Location = New System.Drawing.Point(595, 86)
        Me.CheckBoxTactic1.Name = "CheckBoxTactic1"
        Me.CheckBoxTactic1.Size = New System.Drawing.Size(63, 17)
        Me.CheckBoxTactic1.TabIndex = 901
        Me.CheckBoxTactic1.Text = "Tactic 1"
        Me.CheckBoxTactic1.UseVisualStyleBackColor = True
        '
        'CheckBoxTactic2
        '
        Me.CheckBoxTactic2.AutoSize = True
        Me.CheckBoxTactic2.Location = New System.Drawing.Point(595, 109)
        Me.CheckBoxTactic2.Name = "CheckBoxTactic2"
        Me.CheckBoxTactic2.Size = New System.Drawing.Size(63, 17)
        Me.CheckBoxTactic2.TabIndex = 902
        Me.CheckBoxTactic2.Text = "Tactic 2"
        Me.CheckBoxTactic2.UseVisualStyleBackColor = True
        '
        'CheckBoxTactic3
        '
        Me.CheckBoxTactic3.AutoSize = True
        Me.CheckBoxTactic3.Location = New System.Drawing.Point(595, 132)
        Me.CheckBoxTactic3.Name = "CheckBoxTactic3"
        Me.CheckBoxTactic3.Size = New System.Drawing.Size(63, 17)
        Me.CheckBoxTactic3.TabIndex = 903
        Me.CheckBoxTactic3.Text = "Tactic 3"
        Me.CheckBoxTactic3.UseVisualStyleBackColor = True
        '
        'CheckBoxTactic4
        '
        Me.CheckBoxTactic4.AutoSize = True
        Me.CheckBoxTactic4.Location = New System.Drawing.Point(595, 155)
        Me.CheckBoxTactic4.Name = "CheckBoxTactic4"
        Me.CheckBoxTactic4.Size = New System.Drawing.Size(63, 17)
        Me.CheckBoxTactic4.TabIndex = 904
        Me.CheckBoxTactic4.Text = "Tactic 4"
        Me.CheckBoxTactic4.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(1389, 334)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(84, 199)
        Me.ListBox1.TabIndex = 905
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(567, 551)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.CheckBoxTactic4)
        Me.Controls.Add(Me.CheckBoxTactic3)
        Me.Controls.Add(Me.CheckBoxTactic2)
        Me.Controls.Add(Me.CheckBoxTactic1)
        Me.Controls.Add(Me.ListBox5221)
        Me.Controls.Add(Me.ListBox3223)
        Me.Controls.Add(Me.ListBox3142)
        Me.Controls.Add(Me.ListBox3232)
        Me.Controls.Add(Me.ListBox433)
        Me.Controls.Add(Me.ListBox4123)
        Me.Controls.Add(Me.ListBox4321)
        Me.Controls.Add(Me.ListBox4213)
        Me.Controls.Add(Me.ListBox4231)
        Me.Controls.Add(Me.ListBox4312)
        Me.Controls.Add(Me.ListBox442)
        Me.Controls.Add(Me.ButtonLoadFormationCombobox2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CheckBoxLoadFormation)
        Me.Controls.Add(Me.ButtonKoordinatenSchreiben)
        Me.Controls.Add(Me.CheckBoxP11)
        Me.Controls.Add(Me.CheckBoxP10)
        Me.Controls.Add(Me.CheckBoxP9)
        Me.Controls.Add(Me.ComboBoxPOSZusatz)
        Me.Controls.Add(Me.CheckBoxP8)
        Me.Controls.Add(Me.CheckBoxP7)
        Me.Controls.Add(Me.CheckBoxP6)
        Me.Controls.Add(Me.CheckBoxP5)
        Me.Controls.Add(Me.CheckBoxP4)
        Me.Controls.Add(Me.CheckBoxP3)
        Me.Controls.Add(Me.CheckBoxP2)
        Me.Controls.Add(Me.TextBoxCaptain)
        Me.Controls.Add(Me.TextBoxPenaltie)
        Me.Controls.Add(Me.TextBoxCornerR)
        Me.Controls.Add(Me.TextBoxCornerL)
        Me.Controls.Add(Me.TextBoxFK2)
        Me.Controls.Add(Me.TextBoxLongFK)
        Me.Controls.Add(Me.TextBoxShortFK)
        Me.Controls.Add(Me.ButtonLoadFormationCombobox)
        Me.Controls.Add(Me.ButtonFormationAuslesen)
        Me.Controls.Add(Me.ButtonLoadFormation)
        Me.Controls.Add(Me.PictureBoxSpielfeld)
        Me.Controls.Add(Me.TextBoxY11)
        Me.Controls.Add(Me.TextBoxY10)
        Me.Controls.Add(Me.TextBoxY9)
        Me.Controls.Add(Me.TextBoxY8)
        Me.Controls.Add(Me.TextBoxY7)
        Me.Controls.Add(Me.TextBoxY6)
        Me.Controls.Add(Me.L1)
        Me.Controls.Add(Me.L2)
        Me.Controls.Add(Me.TextBoxY5)
        Me.Controls.Add(Me.L3)
        Me.Controls.Add(Me.PictureBoxLB)
        Me.Controls.Add(Me.L4)
        Me.Controls.Add(Me.TextBoxY4)
        Me.Controls.Add(Me.L5)
        Me.Controls.Add(Me.TextBoxY3)
        Me.Controls.Add(Me.L6)
        Me.Controls.Add(Me.TextBoxY2)
        Me.Controls.Add(Me.L7)
        Me.Controls.Add(Me.TextBoxX11)
        Me.Controls.Add(Me.L8)
        Me.Controls.Add(Me.TextBoxX10)
        Me.Controls.Add(Me.L9)
        Me.Controls.Add(Me.TextBoxX9)
        Me.Controls.Add(Me.L10)
        Me.Controls.Add(Me.TextBoxX8)
        Me.Controls.Add(Me.L11)
        Me.Controls.Add(Me.TextBoxX7)
        Me.Controls.Add(Me.TextBoxX6)
        Me.Controls.Add(Me.TextBoxX5)
        Me.Controls.Add(Me.TextBoxX4)
        Me.Controls.Add(Me.TextBoxX3)
        Me.Controls.Add(Me.TextBoxX2)
        Me.Controls.Add(Me.Label198)
        Me.Controls.Add(Me.Label196)
        Me.Controls.Add(Me.L32)
        Me.Controls.Add(Me.L31)
        Me.Controls.Add(Me.L30)
        Me.Controls.Add(Me.L29)
        Me.Controls.Add(Me.L28)
        Me.Controls.Add(Me.L27)
        Me.Controls.Add(Me.L26)
        Me.Controls.Add(Me.L25)
        Me.Controls.Add(Me.L24)
        Me.Controls.Add(Me.L23)
        Me.Controls.Add(Me.L22)
        Me.Controls.Add(Me.L21)
        Me.Controls.Add(Me.L20)
        Me.Controls.Add(Me.L19)
        Me.Controls.Add(Me.L18)
        Me.Controls.Add(Me.L17)
        Me.Controls.Add(Me.L16)
        Me.Controls.Add(Me.L15)
        Me.Controls.Add(Me.L14)
        Me.Controls.Add(Me.L13)
        Me.Controls.Add(Me.L12)
        Me.Controls.Add(Me.Nehmer)
        Me.Controls.Add(Me.Geber)
        Me.Controls.Add(Me.C1)
        Me.Controls.Add(Me.C2)
        Me.Controls.Add(Me.Label199)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.X6)
        Me.Controls.Add(Me.X5)
        Me.Controls.Add(Me.Y4)
        Me.Controls.Add(Me.Y5)
        Me.Controls.Add(Me.X4)
        Me.Controls.Add(Me.Y3)
        Me.Controls.Add(Me.Y6)
        Me.Controls.Add(Me.X3)
        Me.Controls.Add(Me.Y11)
        Me.Controls.Add(Me.X7)
        Me.Controls.Add(Me.Y2)
        Me.Controls.Add(Me.X11)
        Me.Controls.Add(Me.Y7)
        Me.Controls.Add(Me.Y10)
        Me.Controls.Add(Me.X2)
        Me.Controls.Add(Me.X10)
        Me.Controls.Add(Me.X8)
        Me.Controls.Add(Me.Y9)
        Me.Controls.Add(Me.Formation)
        Me.Controls.Add(Me.X9)
        Me.Controls.Add(Me.Y8)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.TextBoxPOSreg)
        Me.Controls.Add(Me.PictureBoxCF)
        Me.Controls.Add(Me.CheckBoxReload)
        Me.Controls.Add(Me.ListBoxOffsetsUebertrag)
        Me.Controls.Add(Me.TextBoxFormationTactics4)
        Me.Controls.Add(Me.PictureBoxSS)
        Me.Controls.Add(Me.TextBoxFormationTactics3)
        Me.Controls.Add(Me.PictureBoxRMF)
        Me.Controls.Add(Me.TextBoxFormationTactics2)
        Me.Controls.Add(Me.PictureBoxLMF)
        Me.Controls.Add(Me.TextBoxFormationTactics1)
        Me.Controls.Add(Me.PictureBoxCMF)
        Me.Controls.Add(Me.ListBoxRegPOS)
        Me.Controls.Add(Me.PictureBoxDMF)
        Me.Controls.Add(Me.PictureBoxRB)
        Me.Controls.Add(Me.ListBoxPlayerFormation)
        Me.Controls.Add(Me.PictureBoxCBR)
        Me.Controls.Add(Me.ListBoxRegPOSFormation)
        Me.Controls.Add(Me.PictureBoxCBL)
        Me.Controls.Add(Me.PictureBoxGK)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ListBoxAufstellungInsert)
        Me.Controls.Add(Me.TextBoxFormel)
        Me.Controls.Add(Me.TextBoxNextOffset)
        Me.Controls.Add(Me.GroupBoxOptionen)
        Me.Controls.Add(Me.ListBoxMLTeam)
        Me.Controls.Add(Me.ListBoxOffset)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ListBoxOffsetAuslesen)
        Me.Controls.Add(Me.TextBoxPfadML)
        Me.Controls.Add(Me.ListBoxPlayerTeams)
        Me.Controls.Add(Me.ComboBoxTeams)
        Me.Controls.Add(Me.TextBoxTeamIndex)
        Me.Controls.Add(Me.TextBoxPfad)
        Me.Controls.Add(Me.textBoxTeamID)
        Me.Controls.Add(Me.ListBoxTeamOF)
        Me.Controls.Add(Me.ListBoxPlayerSuche)
        Me.Controls.Add(Me.ListBoxTeamIndex)
        Me.Controls.Add(Me.ListBoxOffsetTransfer)
        Me.Controls.Add(Me.ListBoxPlayerschreiben2)
        Me.Controls.Add(Me.TextBoxOffset)
        Me.Controls.Add(Me.ListBoxPlayerschreiben)
        Me.Controls.Add(Me.ListBoxtransferoffset)
        Me.Controls.Add(Me.ListBoxtransferoffset2)
        Me.Controls.Add(Me.ListBoxTeamShort)
        Me.Controls.Add(Me.ListBoxPlayerIDTransfer)
        Me.Controls.Add(Me.ListBoxTeamID)
        Me.Controls.Add(Me.ListBoxPlayer2)
        Me.Controls.Add(Me.ListBoxAnzahlTeams)
        Me.Controls.Add(Me.ListBoxAnzahlTeams1)
        Me.Controls.Add(Me.ListBoxAnzahlPlayer)
        Me.Controls.Add(Me.ListBoxAnzahlPlayer1)
        Me.Controls.Add(Me.ListBoxSteps)
        Me.Controls.Add(Me.ListBoxSteps1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ListBoxPlayerID)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PES 2013 - Master League / Team Data Transfer"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBoxFormationsSettings.ResumeLayout(False)
        Me.GroupBoxFormationsSettings.PerformLayout()
        CType(Me.PictureBoxSaveTactic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSaveTactic3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSaveTactic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSaveTactic1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        CType(Me.Player4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PP4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Player5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PP5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Player3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Player2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Player1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PP2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Player7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Player8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PP7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Player6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PP8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Player9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PP6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Player10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PP9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Player11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PP10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PP11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRMF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLMF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCMF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDMF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCBR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCBL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxGK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSpielfeld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
        ldr.FormResourceLoader.load_resources(Me)
        ldr.ExtraResourceLoader.load_resources(Me)

    End Sub

End Class
