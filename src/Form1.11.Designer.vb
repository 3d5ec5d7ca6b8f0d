Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart14()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.RB_Essaie_Ab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Essaie_Ab.AutoSize = True
        Me.RB_Essaie_Ab.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Essaie_Ab.ForeColor = System.Drawing.Color.Gray
        Me.RB_Essaie_Ab.Location = New System.Drawing.Point(18, 55)
        Me.RB_Essaie_Ab.Name = "RB_Essaie_Ab"
        Me.RB_Essaie_Ab.Size = New System.Drawing.Size(124, 24)
        Me.RB_Essaie_Ab.TabIndex = 334
        Me.RB_Essaie_Ab.TabStop = True
        Me.RB_Essaie_Ab.Text = "Essai gratuit"
        Me.RB_Essaie_Ab.UseVisualStyleBackColor = True
        '
        'RB_Journalier_Ab
        '
        Me.RB_Journalier_Ab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Journalier_Ab.AutoSize = True
        Me.RB_Journalier_Ab.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Journalier_Ab.ForeColor = System.Drawing.Color.Gray
        Me.RB_Journalier_Ab.Location = New System.Drawing.Point(244, 55)
        Me.RB_Journalier_Ab.Name = "RB_Journalier_Ab"
        Me.RB_Journalier_Ab.Size = New System.Drawing.Size(104, 24)
        Me.RB_Journalier_Ab.TabIndex = 334
        Me.RB_Journalier_Ab.TabStop = True
        Me.RB_Journalier_Ab.Text = "Journalier"
        Me.RB_Journalier_Ab.UseVisualStyleBackColor = True
        '
        'RB_Annuel_Ab
        '
        Me.RB_Annuel_Ab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Annuel_Ab.AutoSize = True
        Me.RB_Annuel_Ab.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Annuel_Ab.ForeColor = System.Drawing.Color.Gray
        Me.RB_Annuel_Ab.Location = New System.Drawing.Point(245, 89)
        Me.RB_Annuel_Ab.Name = "RB_Annuel_Ab"
        Me.RB_Annuel_Ab.Size = New System.Drawing.Size(81, 24)
        Me.RB_Annuel_Ab.TabIndex = 335
        Me.RB_Annuel_Ab.TabStop = True
        Me.RB_Annuel_Ab.Text = "Annuel"
        Me.RB_Annuel_Ab.UseVisualStyleBackColor = True
        '
        'RB_Mensuel_Ab
        '
        Me.RB_Mensuel_Ab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Mensuel_Ab.AutoSize = True
        Me.RB_Mensuel_Ab.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Mensuel_Ab.ForeColor = System.Drawing.Color.Gray
        Me.RB_Mensuel_Ab.Location = New System.Drawing.Point(18, 89)
        Me.RB_Mensuel_Ab.Name = "RB_Mensuel_Ab"
        Me.RB_Mensuel_Ab.Size = New System.Drawing.Size(93, 24)
        Me.RB_Mensuel_Ab.TabIndex = 335
        Me.RB_Mensuel_Ab.TabStop = True
        Me.RB_Mensuel_Ab.Text = "Mensuel"
        Me.RB_Mensuel_Ab.UseVisualStyleBackColor = True
        '
        'Guna2ImageButton33
        '
        Me.Guna2ImageButton33.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton33.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton33.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton33.Image = My.Resources.Resources.add__3_
        Me.Guna2ImageButton33.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton33.ImageRotate = 0!
        Me.Guna2ImageButton33.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton33.Location = New System.Drawing.Point(329, 12)
        Me.Guna2ImageButton33.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton33.Name = "Guna2ImageButton33"
        Me.Guna2ImageButton33.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton33.Size = New System.Drawing.Size(51, 37)
        Me.Guna2ImageButton33.TabIndex = 333
        '
        'Label77
        '
        Me.Label77.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label77.Location = New System.Drawing.Point(806, 230)
        Me.Label77.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(178, 20)
        Me.Label77.TabIndex = 113
        Me.Label77.Text = "Type d'abonn. en cours"
        '
        'Label78
        '
        Me.Label78.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label78.Location = New System.Drawing.Point(807, 300)
        Me.Label78.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(54, 20)
        Me.Label78.TabIndex = 113
        Me.Label78.Tag = " "
        Me.Label78.Text = "Durée"
        '
        'Label70
        '
        Me.Label70.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label70.Location = New System.Drawing.Point(806, 162)
        Me.Label70.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(51, 20)
        Me.Label70.TabIndex = 114
        Me.Label70.Text = "E-mail"
        '
        'txtidbar_Ab
        '
        Me.txtidbar_Ab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtidbar_Ab.AutoSize = True
        Me.txtidbar_Ab.BackColor = System.Drawing.Color.Transparent
        Me.txtidbar_Ab.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidbar_Ab.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.txtidbar_Ab.Location = New System.Drawing.Point(939, 84)
        Me.txtidbar_Ab.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txtidbar_Ab.Name = "txtidbar_Ab"
        Me.txtidbar_Ab.Size = New System.Drawing.Size(76, 20)
        Me.txtidbar_Ab.TabIndex = 114
        Me.txtidbar_Ab.Text = "idbar_Ab"
        Me.txtidbar_Ab.Visible = False
        '
        'txtType_Ab_EnCours
        '
        Me.txtType_Ab_EnCours.AcceptsTab = True
        Me.txtType_Ab_EnCours.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtType_Ab_EnCours.BorderColor = System.Drawing.Color.SlateGray
        Me.txtType_Ab_EnCours.BorderRadius = 6
        Me.txtType_Ab_EnCours.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtType_Ab_EnCours.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtType_Ab_EnCours.DefaultText = ""
        Me.txtType_Ab_EnCours.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtType_Ab_EnCours.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtType_Ab_EnCours.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtType_Ab_EnCours.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtType_Ab_EnCours.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtType_Ab_EnCours.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtType_Ab_EnCours.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtType_Ab_EnCours.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtType_Ab_EnCours.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtType_Ab_EnCours.Location = New System.Drawing.Point(809, 254)
        Me.txtType_Ab_EnCours.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtType_Ab_EnCours.Name = "txtType_Ab_EnCours"
        Me.txtType_Ab_EnCours.PlaceholderText = ""
        Me.txtType_Ab_EnCours.ReadOnly = True
        Me.txtType_Ab_EnCours.SelectedText = ""
        Me.txtType_Ab_EnCours.Size = New System.Drawing.Size(397, 38)
        Me.txtType_Ab_EnCours.TabIndex = 111
        '
        'txtDurree_Ab_Encours
        '
        Me.txtDurree_Ab_Encours.AcceptsTab = True
        Me.txtDurree_Ab_Encours.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDurree_Ab_Encours.BorderColor = System.Drawing.Color.SlateGray
        Me.txtDurree_Ab_Encours.BorderRadius = 6
        Me.txtDurree_Ab_Encours.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtDurree_Ab_Encours.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDurree_Ab_Encours.DefaultText = ""
        Me.txtDurree_Ab_Encours.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtDurree_Ab_Encours.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtDurree_Ab_Encours.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDurree_Ab_Encours.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtDurree_Ab_Encours.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtDurree_Ab_Encours.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDurree_Ab_Encours.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtDurree_Ab_Encours.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtDurree_Ab_Encours.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtDurree_Ab_Encours.Location = New System.Drawing.Point(810, 322)
        Me.txtDurree_Ab_Encours.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtDurree_Ab_Encours.Name = "txtDurree_Ab_Encours"
        Me.txtDurree_Ab_Encours.PlaceholderText = ""
        Me.txtDurree_Ab_Encours.ReadOnly = True
        Me.txtDurree_Ab_Encours.SelectedText = ""
        Me.txtDurree_Ab_Encours.Size = New System.Drawing.Size(211, 38)
        Me.txtDurree_Ab_Encours.TabIndex = 111
        '
        'txtEmail_Ab
        '
        Me.txtEmail_Ab.AcceptsTab = True
        Me.txtEmail_Ab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmail_Ab.BorderColor = System.Drawing.Color.SlateGray
        Me.txtEmail_Ab.BorderRadius = 6
        Me.txtEmail_Ab.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtEmail_Ab.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmail_Ab.DefaultText = ""
        Me.txtEmail_Ab.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtEmail_Ab.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtEmail_Ab.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtEmail_Ab.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtEmail_Ab.Enabled = False
        Me.txtEmail_Ab.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtEmail_Ab.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEmail_Ab.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtEmail_Ab.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtEmail_Ab.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEmail_Ab.Location = New System.Drawing.Point(809, 186)
        Me.txtEmail_Ab.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtEmail_Ab.Name = "txtEmail_Ab"
        Me.txtEmail_Ab.PlaceholderText = ""
        Me.txtEmail_Ab.SelectedText = ""
        Me.txtEmail_Ab.Size = New System.Drawing.Size(397, 38)
        Me.txtEmail_Ab.TabIndex = 112
        '
        'Guna2GradientButton8
        '
        Me.Guna2GradientButton8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton8.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton8.BorderRadius = 8
        Me.Guna2GradientButton8.BorderThickness = 2
        Me.Guna2GradientButton8.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton8.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton8.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton8.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton8.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton8.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton8.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton8.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton8.ForeColor = System.Drawing.Color.LightGray
        Me.Guna2GradientButton8.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton8.Image = My.Resources.Resources.back
        Me.Guna2GradientButton8.Location = New System.Drawing.Point(1078, 14)
        Me.Guna2GradientButton8.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton8.Name = "Guna2GradientButton8"
        Me.Guna2GradientButton8.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton8.Size = New System.Drawing.Size(128, 41)
        Me.Guna2GradientButton8.TabIndex = 366
        Me.Guna2GradientButton8.Text = "Annuler"
        '
        'Guna2TextBox13
        '
        Me.Guna2TextBox13.BorderColor = System.Drawing.Color.SlateGray
        Me.Guna2TextBox13.BorderRadius = 6
        Me.Guna2TextBox13.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2TextBox13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2TextBox13.DefaultText = ""
        Me.Guna2TextBox13.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Guna2TextBox13.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Guna2TextBox13.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox13.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox13.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2TextBox13.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox13.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2TextBox13.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox13.IconLeft = My.Resources.Resources.Rech
        Me.Guna2TextBox13.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.Guna2TextBox13.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.Guna2TextBox13.Location = New System.Drawing.Point(11, 17)
        Me.Guna2TextBox13.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Guna2TextBox13.Name = "Guna2TextBox13"
        Me.Guna2TextBox13.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.Guna2TextBox13.PlaceholderText = "Rechercher"
        Me.Guna2TextBox13.SelectedText = ""
        Me.Guna2TextBox13.Size = New System.Drawing.Size(432, 38)
        Me.Guna2TextBox13.TabIndex = 107
        '
        'Guna2ImageButton11
        '
        Me.Guna2ImageButton11.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton11.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton11.Image = My.Resources.Resources.sync1
        Me.Guna2ImageButton11.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton11.ImageRotate = 0!
        Me.Guna2ImageButton11.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton11.Location = New System.Drawing.Point(454, 11)
        Me.Guna2ImageButton11.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton11.Name = "Guna2ImageButton11"
        Me.Guna2ImageButton11.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton11.Size = New System.Drawing.Size(68, 44)
        Me.Guna2ImageButton11.TabIndex = 108
        '
        'T_Configuration
        '
        Me.T_Configuration.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Configuration.Controls.Add(Me.Menu_Config_inno)
        Me.T_Configuration.ImageIndex = 17
        Me.T_Configuration.Location = New System.Drawing.Point(204, 4)
        Me.T_Configuration.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Configuration.Name = "T_Configuration"
        Me.T_Configuration.Size = New System.Drawing.Size(1367, 763)
        Me.T_Configuration.TabIndex = 7
        Me.T_Configuration.Text = "Configuration"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel1.Controls.Add(Me.Guna2CustomGradientPanel5)
        Me.Panel1.Controls.Add(Me.Guna2CustomGradientPanel3)
        Me.Panel1.Controls.Add(Me.Guna2CustomGradientPanel1)
        Me.Panel1.Location = New System.Drawing.Point(52, 89)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1128, 628)
        Me.Panel1.TabIndex = 2
        '
        'Guna2CustomGradientPanel5
        '
        Me.Guna2CustomGradientPanel5.BorderRadius = 20
        Me.Guna2CustomGradientPanel5.Controls.Add(Me.Chart_Avocats_Acc)
        Me.Guna2CustomGradientPanel5.Controls.Add(Me.Guna2GroupBox4)
        Me.Guna2CustomGradientPanel5.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2CustomGradientPanel5.FillColor2 = System.Drawing.Color.SteelBlue
        Me.Guna2CustomGradientPanel5.FillColor3 = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2CustomGradientPanel5.FillColor4 = System.Drawing.Color.Empty
        Me.Guna2CustomGradientPanel5.Location = New System.Drawing.Point(399, 210)
        Me.Guna2CustomGradientPanel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2CustomGradientPanel5.Name = "Guna2CustomGradientPanel5"
        Me.Guna2CustomGradientPanel5.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2CustomGradientPanel5.Size = New System.Drawing.Size(726, 411)
        Me.Guna2CustomGradientPanel5.TabIndex = 0
        '
        'Chart_Avocats_Acc
        '
        Me.Chart_Avocats_Acc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea2.Name = "ChartArea1"
        Me.Chart_Avocats_Acc.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Me.Chart_Avocats_Acc.Legends.Add(Legend2)
        Me.Chart_Avocats_Acc.Location = New System.Drawing.Point(16, 48)
        Me.Chart_Avocats_Acc.Name = "Chart_Avocats_Acc"
        Series2.ChartArea = "ChartArea1"
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.Chart_Avocats_Acc.Series.Add(Series2)
        Me.Chart_Avocats_Acc.Size = New System.Drawing.Size(346, 336)
        Me.Chart_Avocats_Acc.TabIndex = 256
        Me.Chart_Avocats_Acc.Text = "Chart1"
        '
        'Guna2GroupBox4
        '
        Me.Guna2GroupBox4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Guna2GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox4.BorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox4.BorderRadius = 12
        Me.Guna2GroupBox4.Controls.Add(Me.Guna2GradientButton1)
        Me.Guna2GroupBox4.Controls.Add(Me.Lab_nom_user2)
        Me.Guna2GroupBox4.Controls.Add(Me.Guna2GradientButton14)
        Me.Guna2GroupBox4.Controls.Add(Me.Photo_profil_user)
        Me.Guna2GroupBox4.Controls.Add(Me.Lab_profil2)
        Me.Guna2GroupBox4.CustomBorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox4.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2GroupBox4.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox4.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Guna2GroupBox4.ForeColor = System.Drawing.Color.Silver
        Me.Guna2GroupBox4.Location = New System.Drawing.Point(385, 62)
        Me.Guna2GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox4.Name = "Guna2GroupBox4"
        Me.Guna2GroupBox4.Size = New System.Drawing.Size(311, 332)
        Me.Guna2GroupBox4.TabIndex = 255
        Me.Guna2GroupBox4.Text = "Profil d'utilisateur"
        Me.Guna2GroupBox4.TextOffset = New System.Drawing.Point(45, 0)
        '
        'Guna2GradientButton1
        '
        Me.Guna2GradientButton1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton1.BorderRadius = 12
        Me.Guna2GradientButton1.BorderThickness = 2
        Me.Guna2GradientButton1.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton1.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton1.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton1.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton1.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton1.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton1.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton1.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton1.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton1.Location = New System.Drawing.Point(-22, 472)
        Me.Guna2GradientButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton1.Name = "Guna2GradientButton1"
        Me.Guna2GradientButton1.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton1.Size = New System.Drawing.Size(349, 46)
        Me.Guna2GradientButton1.TabIndex = 254
        Me.Guna2GradientButton1.Text = "Quitter"
        '
        'Lab_nom_user2
        '
        Me.Lab_nom_user2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lab_nom_user2.BackColor = System.Drawing.Color.Transparent
        Me.Lab_nom_user2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_nom_user2.ForeColor = System.Drawing.Color.Khaki
        Me.Lab_nom_user2.Location = New System.Drawing.Point(8, 190)
        Me.Lab_nom_user2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_nom_user2.Name = "Lab_nom_user2"
        Me.Lab_nom_user2.Size = New System.Drawing.Size(298, 39)
        Me.Lab_nom_user2.TabIndex = 60
        Me.Lab_nom_user2.Text = "Username"
        Me.Lab_nom_user2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Guna2GradientButton14
        '
        Me.Guna2GradientButton14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Guna2GradientButton14.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton14.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton14.BorderRadius = 12
        Me.Guna2GradientButton14.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton14.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton14.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton14.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton14.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton14.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton14.FillColor2 = System.Drawing.Color.SteelBlue
        Me.Guna2GradientButton14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GradientButton14.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton14.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton14.Location = New System.Drawing.Point(59, 265)
        Me.Guna2GradientButton14.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton14.Name = "Guna2GradientButton14"
        Me.Guna2GradientButton14.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton14.Size = New System.Drawing.Size(204, 32)
        Me.Guna2GradientButton14.TabIndex = 58
        Me.Guna2GradientButton14.Text = "Déconnecter"
        '
        'Photo_profil_user
        '
        Me.Photo_profil_user.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Photo_profil_user.BackColor = System.Drawing.Color.Transparent
        Me.Photo_profil_user.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Photo_profil_user.FillColor = System.Drawing.Color.Transparent
        Me.Photo_profil_user.Image = My.Resources.Resources.add_user
        Me.Photo_profil_user.ImageRotate = 0!
        Me.Photo_profil_user.Location = New System.Drawing.Point(98, 62)
        Me.Photo_profil_user.Margin = New System.Windows.Forms.Padding(2)
        Me.Photo_profil_user.Name = "Photo_profil_user"
        Me.Photo_profil_user.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Photo_profil_user.Size = New System.Drawing.Size(115, 115)
        Me.Photo_profil_user.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Photo_profil_user.TabIndex = 59
        Me.Photo_profil_user.TabStop = False
        '
        'Lab_profil2
        '
        Me.Lab_profil2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lab_profil2.BackColor = System.Drawing.Color.Transparent
        Me.Lab_profil2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_profil2.ForeColor = System.Drawing.Color.Gainsboro
        Me.Lab_profil2.Location = New System.Drawing.Point(8, 230)
        Me.Lab_profil2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_profil2.Name = "Lab_profil2"
        Me.Lab_profil2.Size = New System.Drawing.Size(296, 31)
        Me.Lab_profil2.TabIndex = 57
        Me.Lab_profil2.Text = "Admin"
        Me.Lab_profil2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Guna2CustomGradientPanel3
        '
        Me.Guna2CustomGradientPanel3.BorderRadius = 12
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.Pic_Qr)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.PictureBox6)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.Guna2CustomGradientPanel6)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.PictureBox5)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.PictureBox3)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.Guna2CustomGradientPanel2)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.lblFUtil)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.lblHUtil)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.PictureBox9)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.PictureBox10)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.lblFGlobal)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.lblFListe)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.lblTavocats)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.lblFTableau)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.lblHGlobal)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.lblHListe)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.lblHTableau)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.PictureBox12)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.PictureBox11)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.PictureBox8)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.PictureBox7)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.PictureBox2)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.PictureBox1)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.Label141)
        Me.Guna2CustomGradientPanel3.Controls.Add(Me.Guna2CustomGradientPanel4)
        Me.Guna2CustomGradientPanel3.FillColor4 = System.Drawing.Color.DarkSlateGray
        Me.Guna2CustomGradientPanel3.Location = New System.Drawing.Point(6, 2)
        Me.Guna2CustomGradientPanel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2CustomGradientPanel3.Name = "Guna2CustomGradientPanel3"
        Me.Guna2CustomGradientPanel3.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2CustomGradientPanel3.Size = New System.Drawing.Size(1119, 180)
        Me.Guna2CustomGradientPanel3.TabIndex = 0
        '
        'Pic_Qr
        '
        Me.Pic_Qr.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Pic_Qr.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Qr.Location = New System.Drawing.Point(690, 103)
        Me.Pic_Qr.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_Qr.Name = "Pic_Qr"
        Me.Pic_Qr.Size = New System.Drawing.Size(85, 73)
        Me.Pic_Qr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Qr.TabIndex = 330
        Me.Pic_Qr.TabStop = False
        Me.Pic_Qr.Visible = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = My.Resources.Resources.management
        Me.PictureBox6.Location = New System.Drawing.Point(1014, 67)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(44, 42)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 193
        Me.PictureBox6.TabStop = False
        '
        'Guna2CustomGradientPanel6
        '
        Me.Guna2CustomGradientPanel6.BackColor = System.Drawing.Color.Transparent
        Me.Guna2CustomGradientPanel6.BorderRadius = 10
        Me.Guna2CustomGradientPanel6.Controls.Add(Me.Label142)
        Me.Guna2CustomGradientPanel6.Controls.Add(Me.lblTUtil)
        Me.Guna2CustomGradientPanel6.Location = New System.Drawing.Point(775, 73)
        Me.Guna2CustomGradientPanel6.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2CustomGradientPanel6.Name = "Guna2CustomGradientPanel6"
        Me.Guna2CustomGradientPanel6.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2CustomGradientPanel6.Size = New System.Drawing.Size(260, 30)
        Me.Guna2CustomGradientPanel6.TabIndex = 192
        '
        'Label142
        '
        Me.Label142.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label142.BackColor = System.Drawing.Color.Transparent
        Me.Label142.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label142.Font = New System.Drawing.Font("Century Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.Black
        Me.Label142.Location = New System.Drawing.Point(14, 4)
        Me.Label142.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(107, 23)
        Me.Label142.TabIndex = 2
        Me.Label142.Text = "Utilisateurs"
        '
        'lblTUtil
        '
        Me.lblTUtil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTUtil.AutoSize = True
        Me.lblTUtil.BackColor = System.Drawing.Color.Transparent
        Me.lblTUtil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTUtil.Font = New System.Drawing.Font("Century Gothic", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTUtil.ForeColor = System.Drawing.Color.Black
        Me.lblTUtil.Location = New System.Drawing.Point(125, 5)
        Me.lblTUtil.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTUtil.Name = "lblTUtil"
        Me.lblTUtil.Size = New System.Drawing.Size(28, 19)
        Me.lblTUtil.TabIndex = 186
        Me.lblTUtil.Text = "- -"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = My.Resources.Resources.legal_document
        Me.PictureBox5.Location = New System.Drawing.Point(656, 67)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(44, 42)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 192
        Me.PictureBox5.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Resources.lawbook
        Me.PictureBox3.Location = New System.Drawing.Point(307, 69)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(44, 42)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 185
        Me.PictureBox3.TabStop = False
        '
        'Guna2CustomGradientPanel2
        '
        Me.Guna2CustomGradientPanel2.BackColor = System.Drawing.Color.Transparent
        Me.Guna2CustomGradientPanel2.BorderRadius = 10
        Me.Guna2CustomGradientPanel2.Controls.Add(Me.Label143)
        Me.Guna2CustomGradientPanel2.Controls.Add(Me.lblTTableau)
        Me.Guna2CustomGradientPanel2.FillColor = System.Drawing.Color.DarkSeaGreen
        Me.Guna2CustomGradientPanel2.FillColor2 = System.Drawing.Color.DarkSeaGreen
        Me.Guna2CustomGradientPanel2.FillColor3 = System.Drawing.Color.DarkSeaGreen
        Me.Guna2CustomGradientPanel2.FillColor4 = System.Drawing.Color.DarkSeaGreen
        Me.Guna2CustomGradientPanel2.Location = New System.Drawing.Point(60, 73)
        Me.Guna2CustomGradientPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2CustomGradientPanel2.Name = "Guna2CustomGradientPanel2"
        Me.Guna2CustomGradientPanel2.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2CustomGradientPanel2.Size = New System.Drawing.Size(260, 30)
        Me.Guna2CustomGradientPanel2.TabIndex = 2
        '
        'Label143
        '
        Me.Label143.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label143.Font = New System.Drawing.Font("Century Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.ForeColor = System.Drawing.Color.Black
        Me.Label143.Location = New System.Drawing.Point(14, 4)
        Me.Label143.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(124, 23)
        Me.Label143.TabIndex = 2
        Me.Label143.Text = " Au tableau"
        '
        'lblTTableau
        '
        Me.lblTTableau.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTTableau.AutoSize = True
        Me.lblTTableau.BackColor = System.Drawing.Color.Transparent
        Me.lblTTableau.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTTableau.Font = New System.Drawing.Font("Century Gothic", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTTableau.ForeColor = System.Drawing.Color.Black
        Me.lblTTableau.Location = New System.Drawing.Point(144, 5)
        Me.lblTTableau.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTTableau.Name = "lblTTableau"
        Me.lblTTableau.Size = New System.Drawing.Size(28, 19)
        Me.lblTTableau.TabIndex = 186
        Me.lblTTableau.Text = "- -"
        '
        'lblFUtil
        '
        Me.lblFUtil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFUtil.AutoSize = True
        Me.lblFUtil.BackColor = System.Drawing.Color.Transparent
        Me.lblFUtil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFUtil.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFUtil.ForeColor = System.Drawing.Color.Red
        Me.lblFUtil.Location = New System.Drawing.Point(978, 113)
        Me.lblFUtil.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFUtil.Name = "lblFUtil"
        Me.lblFUtil.Size = New System.Drawing.Size(23, 20)
        Me.lblFUtil.TabIndex = 189
        Me.lblFUtil.Text = "- -"
        '
        'lblHUtil
        '
        Me.lblHUtil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHUtil.AutoSize = True
        Me.lblHUtil.BackColor = System.Drawing.Color.Transparent
        Me.lblHUtil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblHUtil.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHUtil.ForeColor = System.Drawing.Color.Red
        Me.lblHUtil.Location = New System.Drawing.Point(859, 113)
        Me.lblHUtil.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblHUtil.Name = "lblHUtil"
        Me.lblHUtil.Size = New System.Drawing.Size(23, 20)
        Me.lblHUtil.TabIndex = 190
        Me.lblHUtil.Text = "- -"
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.Image = My.Resources.Resources.lawyer__3_
        Me.PictureBox9.Location = New System.Drawing.Point(957, 118)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabIndex = 187
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.Image = My.Resources.Resources.lawyer__2_
        Me.PictureBox10.Location = New System.Drawing.Point(838, 118)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox10.TabIndex = 188
        Me.PictureBox10.TabStop = False
        '
        'lblFGlobal
        '
        Me.lblFGlobal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFGlobal.AutoSize = True
        Me.lblFGlobal.BackColor = System.Drawing.Color.Transparent
        Me.lblFGlobal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFGlobal.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFGlobal.ForeColor = System.Drawing.Color.Red
        Me.lblFGlobal.Location = New System.Drawing.Point(1037, 9)
        Me.lblFGlobal.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFGlobal.Name = "lblFGlobal"
        Me.lblFGlobal.Size = New System.Drawing.Size(23, 20)
        Me.lblFGlobal.TabIndex = 186
        Me.lblFGlobal.Text = "- -"
        '
        'lblFListe
        '
        Me.lblFListe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFListe.AutoSize = True
        Me.lblFListe.BackColor = System.Drawing.Color.Transparent
        Me.lblFListe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFListe.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFListe.ForeColor = System.Drawing.Color.Red
        Me.lblFListe.Location = New System.Drawing.Point(616, 113)
        Me.lblFListe.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFListe.Name = "lblFListe"
        Me.lblFListe.Size = New System.Drawing.Size(23, 20)
        Me.lblFListe.TabIndex = 186
        Me.lblFListe.Text = "- -"
        '
        'lblTavocats
        '
        Me.lblTavocats.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTavocats.AutoSize = True
        Me.lblTavocats.BackColor = System.Drawing.Color.Transparent
        Me.lblTavocats.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTavocats.Font = New System.Drawing.Font("Century Gothic", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTavocats.ForeColor = System.Drawing.Color.Red
        Me.lblTavocats.Location = New System.Drawing.Point(365, 15)
        Me.lblTavocats.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTavocats.Name = "lblTavocats"
        Me.lblTavocats.Size = New System.Drawing.Size(40, 29)
        Me.lblTavocats.TabIndex = 186
        Me.lblTavocats.Text = "- -"
        '
        'lblFTableau
        '
        Me.lblFTableau.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFTableau.AutoSize = True
        Me.lblFTableau.BackColor = System.Drawing.Color.Transparent
        Me.lblFTableau.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblFTableau.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFTableau.ForeColor = System.Drawing.Color.Red
        Me.lblFTableau.Location = New System.Drawing.Point(261, 113)
        Me.lblFTableau.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFTableau.Name = "lblFTableau"
        Me.lblFTableau.Size = New System.Drawing.Size(23, 20)
        Me.lblFTableau.TabIndex = 186
        Me.lblFTableau.Text = "- -"
        '
        'lblHGlobal
        '
        Me.lblHGlobal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHGlobal.AutoSize = True
        Me.lblHGlobal.BackColor = System.Drawing.Color.Transparent
        Me.lblHGlobal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblHGlobal.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHGlobal.ForeColor = System.Drawing.Color.Red
        Me.lblHGlobal.Location = New System.Drawing.Point(918, 9)
        Me.lblHGlobal.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblHGlobal.Name = "lblHGlobal"
        Me.lblHGlobal.Size = New System.Drawing.Size(23, 20)
        Me.lblHGlobal.TabIndex = 186
        Me.lblHGlobal.Text = "- -"
        '
        'lblHListe
        '
        Me.lblHListe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHListe.AutoSize = True
        Me.lblHListe.BackColor = System.Drawing.Color.Transparent
        Me.lblHListe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblHListe.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHListe.ForeColor = System.Drawing.Color.Red
        Me.lblHListe.Location = New System.Drawing.Point(497, 113)
        Me.lblHListe.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblHListe.Name = "lblHListe"
        Me.lblHListe.Size = New System.Drawing.Size(23, 20)
        Me.lblHListe.TabIndex = 186
        Me.lblHListe.Text = "- -"
        '
        'lblHTableau
        '
        Me.lblHTableau.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHTableau.AutoSize = True
        Me.lblHTableau.BackColor = System.Drawing.Color.Transparent
        Me.lblHTableau.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblHTableau.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHTableau.ForeColor = System.Drawing.Color.Red
        Me.lblHTableau.Location = New System.Drawing.Point(142, 113)
        Me.lblHTableau.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblHTableau.Name = "lblHTableau"
        Me.lblHTableau.Size = New System.Drawing.Size(23, 20)
        Me.lblHTableau.TabIndex = 186
        Me.lblHTableau.Text = "- -"
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.Image = My.Resources.Resources.lawyer__3_
        Me.PictureBox12.Location = New System.Drawing.Point(1018, 14)
        Me.PictureBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(20, 31)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox12.TabIndex = 185
        Me.PictureBox12.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.Image = My.Resources.Resources.lawyer__2_
        Me.PictureBox11.Location = New System.Drawing.Point(899, 14)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(20, 31)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox11.TabIndex = 185
        Me.PictureBox11.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Image = My.Resources.Resources.lawyer__3_
        Me.PictureBox8.Location = New System.Drawing.Point(595, 118)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.TabIndex = 185
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.Image = My.Resources.Resources.lawyer__2_
        Me.PictureBox7.Location = New System.Drawing.Point(476, 118)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 185
        Me.PictureBox7.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources.lawyer__3_
        Me.PictureBox2.Location = New System.Drawing.Point(240, 118)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 185
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.lawyer__2_
        Me.PictureBox1.Location = New System.Drawing.Point(121, 118)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(28, 28)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 185
        Me.PictureBox1.TabStop = False
        '
        'Label141
        '
        Me.Label141.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label141.AutoSize = True
        Me.Label141.BackColor = System.Drawing.Color.Transparent
        Me.Label141.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label141.Font = New System.Drawing.Font("Century Gothic", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.Black
        Me.Label141.Location = New System.Drawing.Point(43, 14)
        Me.Label141.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(327, 29)
        Me.Label141.TabIndex = 2
        Me.Label141.Text = "Nombre total d'avocats  : "
        '
        'Guna2CustomGradientPanel4
        '
        Me.Guna2CustomGradientPanel4.BackColor = System.Drawing.Color.Transparent
        Me.Guna2CustomGradientPanel4.BorderRadius = 10
        Me.Guna2CustomGradientPanel4.Controls.Add(Me.Label151)
        Me.Guna2CustomGradientPanel4.Controls.Add(Me.lblTListe)
        Me.Guna2CustomGradientPanel4.FillColor = System.Drawing.Color.SandyBrown
        Me.Guna2CustomGradientPanel4.FillColor2 = System.Drawing.Color.SandyBrown
        Me.Guna2CustomGradientPanel4.FillColor3 = System.Drawing.Color.SandyBrown
        Me.Guna2CustomGradientPanel4.FillColor4 = System.Drawing.Color.SandyBrown
        Me.Guna2CustomGradientPanel4.Location = New System.Drawing.Point(409, 73)
        Me.Guna2CustomGradientPanel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2CustomGradientPanel4.Name = "Guna2CustomGradientPanel4"
        Me.Guna2CustomGradientPanel4.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2CustomGradientPanel4.Size = New System.Drawing.Size(260, 30)
        Me.Guna2CustomGradientPanel4.TabIndex = 191
        '
        'Label151
        '
        Me.Label151.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label151.BackColor = System.Drawing.Color.Transparent
        Me.Label151.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label151.Font = New System.Drawing.Font("Century Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.Location = New System.Drawing.Point(14, 4)
        Me.Label151.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(109, 23)
        Me.Label151.TabIndex = 2
        Me.Label151.Text = " A la liste"
        '
        'lblTListe
        '
        Me.lblTListe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTListe.AutoSize = True
        Me.lblTListe.BackColor = System.Drawing.Color.Transparent
        Me.lblTListe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTListe.Font = New System.Drawing.Font("Century Gothic", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTListe.ForeColor = System.Drawing.Color.Black
        Me.lblTListe.Location = New System.Drawing.Point(127, 5)
    End Sub
End Class
