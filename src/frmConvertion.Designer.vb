Partial Class frmConvertion
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConvertion))
        Me.pCP = New System.Windows.Forms.Panel
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.chkRTF = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.gbUtilities = New System.Windows.Forms.GroupBox
        Me.txtUtilities = New System.Windows.Forms.TextBox
        Me.L5 = New System.Windows.Forms.LinkLabel
        Me.L4 = New System.Windows.Forms.LinkLabel
        Me.L3 = New System.Windows.Forms.LinkLabel
        Me.L2 = New System.Windows.Forms.LinkLabel
        Me.L1 = New System.Windows.Forms.LinkLabel
        Me.gbFonts = New System.Windows.Forms.GroupBox
        Me.cToSZ = New System.Windows.Forms.ComboBox
        Me.cFromSZ = New System.Windows.Forms.ComboBox
        Me.bReset = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cTo = New System.Windows.Forms.ComboBox
        Me.cFrom = New System.Windows.Forms.ComboBox
        Me.Convertion = New System.Windows.Forms.Button
        Me.xMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SpellCheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThesaurusesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EnglishToPunjabiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PunjabiToEnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PunjabiDictionaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.gbHelp = New System.Windows.Forms.GroupBox
        Me.rtfHelp = New System.Windows.Forms.RichTextBox
        Me.pCP.SuspendLayout()
        Me.gbUtilities.SuspendLayout()
        Me.gbFonts.SuspendLayout()
        Me.xMenu.SuspendLayout()
        Me.gbHelp.SuspendLayout()
        Me.SuspendLayout()
        '
        'pCP
        '
        Me.pCP.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.pCP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pCP.Controls.Add(Me.Button4)
        Me.pCP.Controls.Add(Me.Button3)
        Me.pCP.Controls.Add(Me.Button2)
        Me.pCP.Controls.Add(Me.chkRTF)
        Me.pCP.Controls.Add(Me.Button1)
        Me.pCP.Controls.Add(Me.gbUtilities)
        Me.pCP.Controls.Add(Me.gbFonts)
        Me.pCP.Location = New System.Drawing.Point(0, 0)
        Me.pCP.Name = "pCP"
        Me.pCP.Size = New System.Drawing.Size(209, 593)
        Me.pCP.TabIndex = 0
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(105, 185)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(93, 29)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Exit / ਬਾਹਰ"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(7, 185)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(98, 29)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "Help / ਸਹਾਇਤਾ"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(6, 136)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(193, 48)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Gurmukhi to Urdu/Shahmukhi by J. Example Author"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'chkRTF
        '
        Me.chkRTF.AutoSize = True
        Me.chkRTF.Location = New System.Drawing.Point(13, 554)
        Me.chkRTF.Name = "chkRTF"
        Me.chkRTF.Size = New System.Drawing.Size(141, 17)
        Me.chkRTF.TabIndex = 12
        Me.chkRTF.Text = "Convert Target text to rtf"
        Me.chkRTF.UseVisualStyleBackColor = True
        Me.chkRTF.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(13, 577)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(58, 26)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Ed"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'gbUtilities
        '
        Me.gbUtilities.Controls.Add(Me.txtUtilities)
        Me.gbUtilities.Controls.Add(Me.L5)
        Me.gbUtilities.Controls.Add(Me.L4)
        Me.gbUtilities.Controls.Add(Me.L3)
        Me.gbUtilities.Controls.Add(Me.L2)
        Me.gbUtilities.Controls.Add(Me.L1)
        Me.gbUtilities.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbUtilities.ForeColor = System.Drawing.Color.Black
        Me.gbUtilities.Location = New System.Drawing.Point(6, 217)
        Me.gbUtilities.Name = "gbUtilities"
        Me.gbUtilities.Size = New System.Drawing.Size(198, 335)
        Me.gbUtilities.TabIndex = 11
        Me.gbUtilities.TabStop = False
        Me.gbUtilities.Text = "Utilities"
        '
        'txtUtilities
        '
        Me.txtUtilities.BackColor = System.Drawing.Color.White
        Me.txtUtilities.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUtilities.Location = New System.Drawing.Point(7, 134)
        Me.txtUtilities.MaxLength = 3600
        Me.txtUtilities.Multiline = True
        Me.txtUtilities.Name = "txtUtilities"
        Me.txtUtilities.ReadOnly = True
        Me.txtUtilities.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtUtilities.Size = New System.Drawing.Size(184, 193)
        Me.txtUtilities.TabIndex = 14
        '
        'L5
        '
        Me.L5.ActiveLinkColor = System.Drawing.Color.Black
        Me.L5.AutoSize = True
        Me.L5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L5.LinkColor = System.Drawing.Color.Black
        Me.L5.Location = New System.Drawing.Point(35, 107)
        Me.L5.Name = "L5"
        Me.L5.Size = New System.Drawing.Size(120, 18)
        Me.L5.TabIndex = 13
        Me.L5.TabStop = True
        Me.L5.Text = "Punjabi Dictionary"
        Me.L5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L5.VisitedLinkColor = System.Drawing.Color.Black
        '
        'L4
        '
        Me.L4.ActiveLinkColor = System.Drawing.Color.Black
        Me.L4.AutoSize = True
        Me.L4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L4.LinkColor = System.Drawing.Color.Black
        Me.L4.Location = New System.Drawing.Point(36, 84)
        Me.L4.Name = "L4"
        Me.L4.Size = New System.Drawing.Size(118, 18)
        Me.L4.TabIndex = 12
        Me.L4.TabStop = True
        Me.L4.Text = "Punjabi to English"
        Me.L4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L4.VisitedLinkColor = System.Drawing.Color.Black
        '
        'L3
        '
        Me.L3.ActiveLinkColor = System.Drawing.Color.Black
        Me.L3.AutoSize = True
        Me.L3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3.LinkColor = System.Drawing.Color.Black
        Me.L3.Location = New System.Drawing.Point(36, 63)
        Me.L3.Name = "L3"
        Me.L3.Size = New System.Drawing.Size(118, 18)
        Me.L3.TabIndex = 11
        Me.L3.TabStop = True
        Me.L3.Text = "English to Punjabi"
        Me.L3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L3.VisitedLinkColor = System.Drawing.Color.Black
        '
        'L2
        '
        Me.L2.ActiveLinkColor = System.Drawing.Color.Black
        Me.L2.AutoSize = True
        Me.L2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2.LinkColor = System.Drawing.Color.Black
        Me.L2.Location = New System.Drawing.Point(35, 40)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(121, 18)
        Me.L2.TabIndex = 10
        Me.L2.TabStop = True
        Me.L2.Text = "Punjabi Thesaurus"
        Me.L2.VisitedLinkColor = System.Drawing.Color.Black
        '
        'L1
        '
        Me.L1.ActiveLinkColor = System.Drawing.Color.Black
        Me.L1.AutoSize = True
        Me.L1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.LinkColor = System.Drawing.Color.Black
        Me.L1.Location = New System.Drawing.Point(31, 18)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(129, 18)
        Me.L1.TabIndex = 9
        Me.L1.TabStop = True
        Me.L1.Text = "Punjabi Spell Check"
        Me.L1.VisitedLinkColor = System.Drawing.Color.Black
        '
        'gbFonts
        '
        Me.gbFonts.Controls.Add(Me.cToSZ)
        Me.gbFonts.Controls.Add(Me.cFromSZ)
        Me.gbFonts.Controls.Add(Me.bReset)
        Me.gbFonts.Controls.Add(Me.Label2)
        Me.gbFonts.Controls.Add(Me.Label1)
        Me.gbFonts.Controls.Add(Me.cTo)
        Me.gbFonts.Controls.Add(Me.cFrom)
        Me.gbFonts.Controls.Add(Me.Convertion)
        Me.gbFonts.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbFonts.ForeColor = System.Drawing.Color.Black
        Me.gbFonts.Location = New System.Drawing.Point(4, 8)
        Me.gbFonts.Name = "gbFonts"
        Me.gbFonts.Size = New System.Drawing.Size(200, 117)
        Me.gbFonts.TabIndex = 2
        Me.gbFonts.TabStop = False
        Me.gbFonts.Text = "Select Fonts"
        '
        'cToSZ
        '
        Me.cToSZ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cToSZ.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cToSZ.ForeColor = System.Drawing.Color.Black
        Me.cToSZ.FormattingEnabled = True
        Me.cToSZ.Items.AddRange(New Object() {"12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36"})
        Me.cToSZ.Location = New System.Drawing.Point(149, 54)
        Me.cToSZ.Name = "cToSZ"
        Me.cToSZ.Size = New System.Drawing.Size(44, 23)
        Me.cToSZ.Sorted = True
        Me.cToSZ.TabIndex = 3
        '
        'cFromSZ
        '
        Me.cFromSZ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cFromSZ.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cFromSZ.ForeColor = System.Drawing.Color.Black
        Me.cFromSZ.FormattingEnabled = True
        Me.cFromSZ.Items.AddRange(New Object() {"12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36"})
        Me.cFromSZ.Location = New System.Drawing.Point(149, 22)
        Me.cFromSZ.Name = "cFromSZ"
        Me.cFromSZ.Size = New System.Drawing.Size(44, 23)
        Me.cFromSZ.Sorted = True
        Me.cFromSZ.TabIndex = 1
        '
        'bReset
        '
        Me.bReset.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bReset.ForeColor = System.Drawing.Color.Black
        Me.bReset.Location = New System.Drawing.Point(123, 87)
        Me.bReset.Name = "bReset"
        Me.bReset.Size = New System.Drawing.Size(70, 26)
        Me.bReset.TabIndex = 5
        Me.bReset.Text = "Reset"
        Me.bReset.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Target"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 15)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Source"
        '
        'cTo
        '
        Me.cTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cTo.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cTo.ForeColor = System.Drawing.Color.Black
        Me.cTo.FormattingEnabled = True
        Me.cTo.Items.AddRange(New Object() {"AnmolLipi", "Asees", "DRChatrikWeb", "GurbaniAkhar", "GuruGranthLipi", "Satluj", "Unicode"})
        Me.cTo.Location = New System.Drawing.Point(50, 54)
        Me.cTo.Name = "cTo"
        Me.cTo.Size = New System.Drawing.Size(97, 23)
        Me.cTo.Sorted = True
        Me.cTo.TabIndex = 2
        '
        'cFrom
        '
        Me.cFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cFrom.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cFrom.ForeColor = System.Drawing.Color.Black
        Me.cFrom.FormattingEnabled = True
        Me.cFrom.Items.AddRange(New Object() {"AnmolLipi", "Asees", "DRChatrikWeb", "GurbaniAkhar", "GuruGranthLipi", "Satluj", "Unicode"})
        Me.cFrom.Location = New System.Drawing.Point(50, 22)
        Me.cFrom.Name = "cFrom"
        Me.cFrom.Size = New System.Drawing.Size(97, 23)
        Me.cFrom.Sorted = True
        Me.cFrom.TabIndex = 0
        '
        'Convertion
        '
        Me.Convertion.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Convertion.ForeColor = System.Drawing.Color.Black
        Me.Convertion.Location = New System.Drawing.Point(50, 87)
        Me.Convertion.Name = "Convertion"
        Me.Convertion.Size = New System.Drawing.Size(72, 26)
        Me.Convertion.TabIndex = 4
        Me.Convertion.Text = "Start"
        Me.Convertion.UseVisualStyleBackColor = True
        '
        'xMenu
        '
        Me.xMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpellCheckToolStripMenuItem, Me.ThesaurusesToolStripMenuItem, Me.EnglishToPunjabiToolStripMenuItem, Me.PunjabiToEnglishToolStripMenuItem, Me.PunjabiDictionaryToolStripMenuItem})
        Me.xMenu.Name = "xMenu"
        Me.xMenu.Size = New System.Drawing.Size(162, 114)
        '
        'SpellCheckToolStripMenuItem
        '
        Me.SpellCheckToolStripMenuItem.Name = "SpellCheckToolStripMenuItem"
        Me.SpellCheckToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SpellCheckToolStripMenuItem.Text = "Spell Check"
        '
        'ThesaurusesToolStripMenuItem
        '
        Me.ThesaurusesToolStripMenuItem.Name = "ThesaurusesToolStripMenuItem"
        Me.ThesaurusesToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ThesaurusesToolStripMenuItem.Text = "Thesaurus"
        '
        'EnglishToPunjabiToolStripMenuItem
        '
        Me.EnglishToPunjabiToolStripMenuItem.Name = "EnglishToPunjabiToolStripMenuItem"
        Me.EnglishToPunjabiToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.EnglishToPunjabiToolStripMenuItem.Text = "English to Punjabi "
        '
        'PunjabiToEnglishToolStripMenuItem
        '
        Me.PunjabiToEnglishToolStripMenuItem.Name = "PunjabiToEnglishToolStripMenuItem"
        Me.PunjabiToEnglishToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.PunjabiToEnglishToolStripMenuItem.Text = "Punjabi to English"
        '
        'PunjabiDictionaryToolStripMenuItem
        '
        Me.PunjabiDictionaryToolStripMenuItem.Name = "PunjabiDictionaryToolStripMenuItem"
        Me.PunjabiDictionaryToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.PunjabiDictionaryToolStripMenuItem.Text = "Punjabi Dictionary"
        '
        'gbHelp
        '
        Me.gbHelp.BackColor = System.Drawing.Color.White
        Me.gbHelp.Controls.Add(Me.rtfHelp)
        Me.gbHelp.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbHelp.ForeColor = System.Drawing.Color.Black
        Me.gbHelp.Location = New System.Drawing.Point(630, 67)
        Me.gbHelp.Name = "gbHelp"
        Me.gbHelp.Size = New System.Drawing.Size(448, 302)
        Me.gbHelp.TabIndex = 12
        Me.gbHelp.TabStop = False
        Me.gbHelp.Text = "Help Northwind Studio"
        Me.gbHelp.Visible = False
        '
        'rtfHelp
        '
        Me.rtfHelp.BackColor = System.Drawing.Color.White
        Me.rtfHelp.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtfHelp.Location = New System.Drawing.Point(6, 30)
        Me.rtfHelp.Name = "rtfHelp"
        Me.rtfHelp.ReadOnly = True
        Me.rtfHelp.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtfHelp.Size = New System.Drawing.Size(269, 95)
        Me.rtfHelp.TabIndex = 4
        Me.rtfHelp.Text = ""
        '
        'frmConvertion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(862, 605)
        Me.ControlBox = False
        Me.Controls.Add(Me.pCP)
        Me.Controls.Add(Me.gbHelp)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmConvertion"
        Me.Text = "Northwind Studio"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pCP.ResumeLayout(False)
        Me.pCP.PerformLayout()
        Me.gbUtilities.ResumeLayout(False)
        Me.gbUtilities.PerformLayout()
        Me.gbFonts.ResumeLayout(False)
        Me.gbFonts.PerformLayout()
        Me.xMenu.ResumeLayout(False)
        Me.gbHelp.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pCP As System.Windows.Forms.Panel
    Friend WithEvents gbFonts As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cTo As System.Windows.Forms.ComboBox
    Friend WithEvents cFrom As System.Windows.Forms.ComboBox
    Friend WithEvents Convertion As System.Windows.Forms.Button
    Friend WithEvents bReset As System.Windows.Forms.Button
    Friend WithEvents gbUtilities As System.Windows.Forms.GroupBox
End Class
