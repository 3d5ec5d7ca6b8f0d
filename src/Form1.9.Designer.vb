Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée en utilisant le Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        Me.btnValide_Bar.FillColor = Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnValide_Bar.FillColor2 = Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnValide_Bar.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnValide_Bar.ForeColor = System.Drawing.Color.White
        Me.btnValide_Bar.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnValide_Bar.Location = New System.Drawing.Point(902, 398)
        Me.btnValide_Bar.Margin = New System.Windows.Forms.Padding(2)
        Me.btnValide_Bar.Name = "btnValide_Bar"
        Me.btnValide_Bar.PressedColor = System.Drawing.Color.Peru
        Me.btnValide_Bar.Size = New System.Drawing.Size(128, 41)
        Me.btnValide_Bar.TabIndex = 95
        Me.btnValide_Bar.Text = "Valider"
        '
        'Guna2Separator9
        '
        Me.Guna2Separator9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator9.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Separator9.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator9.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator9.Location = New System.Drawing.Point(1, 439)
        Me.Guna2Separator9.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator9.Name = "Guna2Separator9"
        Me.Guna2Separator9.Size = New System.Drawing.Size(1214, 17)
        Me.Guna2Separator9.TabIndex = 93
        '
        'Guna2Separator10
        '
        Me.Guna2Separator10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator10.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Separator10.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator10.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator10.Location = New System.Drawing.Point(11, 75)
        Me.Guna2Separator10.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator10.Name = "Guna2Separator10"
        Me.Guna2Separator10.Size = New System.Drawing.Size(1212, 10)
        Me.Guna2Separator10.TabIndex = 93
        '
        'Label49
        '
        Me.Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label49.Location = New System.Drawing.Point(405, 223)
        Me.Label49.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(85, 20)
        Me.Label49.TabIndex = 92
        Me.Label49.Text = "Commune"
        '
        'Label51
        '
        Me.Label51.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label51.Location = New System.Drawing.Point(405, 157)
        Me.Label51.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(39, 20)
        Me.Label51.TabIndex = 92
        Me.Label51.Text = "Ville"
        '
        'T_Recensement
        '
        Me.T_Recensement.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Recensement.Controls.Add(Me.Guna2VScrollBar4)
        Me.T_Recensement.Controls.Add(Me.Guna2ImageButton26)
        Me.T_Recensement.Controls.Add(Me.Guna2GroupBox11)
        Me.T_Recensement.Controls.Add(Me.Guna2GroupBox10)
        Me.T_Recensement.Controls.Add(Me.Guna2GradientButton34)
        Me.T_Recensement.Controls.Add(Me.Guna2ImageButton8)
        Me.T_Recensement.Controls.Add(Me.Label61)
        Me.T_Recensement.Controls.Add(Me.Label48)
        Me.T_Recensement.Controls.Add(Me.Check_signature)
        Me.T_Recensement.Controls.Add(Me.Check_Barreau)
        Me.T_Recensement.Controls.Add(Me.dtgv_Bar)
        Me.T_Recensement.Controls.Add(Me.btnValide_Bar)
        Me.T_Recensement.Controls.Add(Me.Guna2Separator9)
        Me.T_Recensement.Controls.Add(Me.Guna2Separator10)
        Me.T_Recensement.Controls.Add(Me.Label49)
        Me.T_Recensement.Controls.Add(Me.Label51)
        Me.T_Recensement.Controls.Add(Me.Label52)
        Me.T_Recensement.Controls.Add(Me.Label53)
        Me.T_Recensement.Controls.Add(Me.Label54)
        Me.T_Recensement.Controls.Add(Me.Label55)
        Me.T_Recensement.Controls.Add(Me.Label56)
        Me.T_Recensement.Controls.Add(Me.txtCommune_Bar)
        Me.T_Recensement.Controls.Add(Me.txtVille_Bar)
        Me.T_Recensement.Controls.Add(Me.txtProvince_Bar)
        Me.T_Recensement.Controls.Add(Me.txtemail_Bar)
        Me.T_Recensement.Controls.Add(Me.txtadresse_Bar)
        Me.T_Recensement.Controls.Add(Me.txtcontact_Bar)
        Me.T_Recensement.Controls.Add(Me.txtnom_batonnier)
        Me.T_Recensement.Controls.Add(Me.txtnom_barreau)
        Me.T_Recensement.Controls.Add(Me.txtrecherche_barreau_R)
        Me.T_Recensement.Controls.Add(Me.txtid_barreau_R)
        Me.T_Recensement.ImageIndex = 19
        Me.T_Recensement.Location = New System.Drawing.Point(4, 44)
        Me.T_Recensement.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Recensement.Name = "T_Recensement"
        Me.T_Recensement.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Recensement.Size = New System.Drawing.Size(1219, 702)
        Me.T_Recensement.TabIndex = 0
        Me.T_Recensement.Text = "recensement"
        '
        'Guna2ImageButton26
        '
        Me.Guna2ImageButton26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton26.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton26.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton26.Image = My.Resources.Resources.add__3_
        Me.Guna2ImageButton26.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton26.ImageRotate = 0!
        Me.Guna2ImageButton26.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton26.Location = New System.Drawing.Point(1141, 21)
        Me.Guna2ImageButton26.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton26.Name = "Guna2ImageButton26"
        Me.Guna2ImageButton26.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton26.Size = New System.Drawing.Size(68, 49)
        Me.Guna2ImageButton26.TabIndex = 332
        '
        'Guna2GroupBox11
        '
        Me.Guna2GroupBox11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GroupBox11.BorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox11.BorderRadius = 12
        Me.Guna2GroupBox11.Controls.Add(Me.Guna2GradientButton36)
        Me.Guna2GroupBox11.Controls.Add(Me.Signature)
        Me.Guna2GroupBox11.CustomBorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox11.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2GroupBox11.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox11.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Guna2GroupBox11.ForeColor = System.Drawing.Color.Silver
        Me.Guna2GroupBox11.Location = New System.Drawing.Point(967, 107)
        Me.Guna2GroupBox11.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox11.Name = "Guna2GroupBox11"
        Me.Guna2GroupBox11.Size = New System.Drawing.Size(227, 176)
        Me.Guna2GroupBox11.TabIndex = 331
        Me.Guna2GroupBox11.Text = "Signature"
        Me.Guna2GroupBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Guna2GradientButton36
        '
        Me.Guna2GradientButton36.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton36.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton36.BorderRadius = 12
        Me.Guna2GradientButton36.BorderThickness = 2
        Me.Guna2GradientButton36.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton36.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton36.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton36.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton36.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton36.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton36.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton36.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton36.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton36.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton36.Location = New System.Drawing.Point(-65, 472)
        Me.Guna2GradientButton36.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton36.Name = "Guna2GradientButton36"
        Me.Guna2GradientButton36.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton36.Size = New System.Drawing.Size(349, 46)
        Me.Guna2GradientButton36.TabIndex = 254
        Me.Guna2GradientButton36.Text = "Quitter"
        '
        'Signature
        '
        Me.Signature.BorderRadius = 6
        Me.Signature.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Signature.FillColor = System.Drawing.Color.Transparent
        Me.Signature.Image = My.Resources.Resources.image__2_
        Me.Signature.ImageRotate = 0!
        Me.Signature.Location = New System.Drawing.Point(18, 41)
        Me.Signature.Margin = New System.Windows.Forms.Padding(2)
        Me.Signature.Name = "Signature"
        Me.Signature.Size = New System.Drawing.Size(200, 123)
        Me.Signature.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Signature.TabIndex = 97
        Me.Signature.TabStop = False
        '
        'Guna2GroupBox10
        '
        Me.Guna2GroupBox10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GroupBox10.BorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox10.BorderRadius = 12
        Me.Guna2GroupBox10.Controls.Add(Me.Guna2GradientButton35)
        Me.Guna2GroupBox10.Controls.Add(Me.logo)
        Me.Guna2GroupBox10.CustomBorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox10.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2GroupBox10.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox10.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Guna2GroupBox10.ForeColor = System.Drawing.Color.Silver
        Me.Guna2GroupBox10.Location = New System.Drawing.Point(773, 107)
        Me.Guna2GroupBox10.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox10.Name = "Guna2GroupBox10"
        Me.Guna2GroupBox10.Size = New System.Drawing.Size(167, 176)
        Me.Guna2GroupBox10.TabIndex = 330
        Me.Guna2GroupBox10.Text = "Logo"
        Me.Guna2GroupBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Guna2GradientButton35
        '
        Me.Guna2GradientButton35.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton35.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton35.BorderRadius = 12
        Me.Guna2GradientButton35.BorderThickness = 2
        Me.Guna2GradientButton35.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton35.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton35.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton35.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton35.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton35.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton35.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton35.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton35.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton35.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton35.Location = New System.Drawing.Point(-95, 472)
        Me.Guna2GradientButton35.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton35.Name = "Guna2GradientButton35"
        Me.Guna2GradientButton35.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton35.Size = New System.Drawing.Size(349, 46)
        Me.Guna2GradientButton35.TabIndex = 254
        Me.Guna2GradientButton35.Text = "Quitter"
        '
        'logo
        '
        Me.logo.BorderRadius = 6
        Me.logo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.logo.FillColor = System.Drawing.Color.Transparent
        Me.logo.Image = My.Resources.Resources.sign__1_
        Me.logo.ImageRotate = 0!
        Me.logo.Location = New System.Drawing.Point(18, 41)
        Me.logo.Margin = New System.Windows.Forms.Padding(2)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(134, 123)
        Me.logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.logo.TabIndex = 97
        Me.logo.TabStop = False
        '
        'Guna2GradientButton34
        '
        Me.Guna2GradientButton34.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton34.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton34.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton34.BorderRadius = 8
        Me.Guna2GradientButton34.BorderThickness = 2
        Me.Guna2GradientButton34.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton34.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton34.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton34.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton34.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton34.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton34.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton34.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton34.ForeColor = System.Drawing.Color.LightGray
        Me.Guna2GradientButton34.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton34.Image = My.Resources.Resources.back
        Me.Guna2GradientButton34.Location = New System.Drawing.Point(1066, 397)
        Me.Guna2GradientButton34.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton34.Name = "Guna2GradientButton34"
        Me.Guna2GradientButton34.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton34.Size = New System.Drawing.Size(128, 41)
        Me.Guna2GradientButton34.TabIndex = 149
        Me.Guna2GradientButton34.Text = "Annuler"
        '
        'Guna2ImageButton8
        '
        Me.Guna2ImageButton8.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton8.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton8.Image = My.Resources.Resources.sync1
        Me.Guna2ImageButton8.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton8.ImageRotate = 0!
        Me.Guna2ImageButton8.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton8.Location = New System.Drawing.Point(385, 16)
        Me.Guna2ImageButton8.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton8.Name = "Guna2ImageButton8"
        Me.Guna2ImageButton8.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton8.Size = New System.Drawing.Size(68, 49)
        Me.Guna2ImageButton8.TabIndex = 104
        '
        'Check_signature
        '
        Me.Check_signature.AutoSize = True
        Me.Check_signature.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Check_signature.Location = New System.Drawing.Point(817, 50)
        Me.Check_signature.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_signature.Name = "Check_signature"
        Me.Check_signature.Size = New System.Drawing.Size(188, 26)
        Me.Check_signature.TabIndex = 99
        Me.Check_signature.Text = "Check_signature"
        Me.Check_signature.UseVisualStyleBackColor = True
        Me.Check_signature.Visible = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label52.Location = New System.Drawing.Point(7, 289)
        Me.Label52.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(70, 20)
        Me.Label52.TabIndex = 92
        Me.Label52.Text = "Contact"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label53.Location = New System.Drawing.Point(7, 223)
        Me.Label53.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(141, 20)
        Me.Label53.TabIndex = 92
        Me.Label53.Text = "Nom du batonnier"
        '
        'Label54
        '
        Me.Label54.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label54.Location = New System.Drawing.Point(405, 92)
        Me.Label54.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(75, 20)
        Me.Label54.TabIndex = 91
        Me.Label54.Text = "Province"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label55.Location = New System.Drawing.Point(7, 157)
        Me.Label55.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(129, 20)
        Me.Label55.TabIndex = 91
        Me.Label55.Text = "Nom du barreau"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label56.Location = New System.Drawing.Point(7, 92)
        Me.Label56.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(22, 20)
        Me.Label56.TabIndex = 90
        Me.Label56.Text = "id"
        '
        'txtCommune_Bar
        '
        Me.txtCommune_Bar.AcceptsTab = True
        Me.txtCommune_Bar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCommune_Bar.BorderColor = System.Drawing.Color.SlateGray
        Me.txtCommune_Bar.BorderRadius = 6
        Me.txtCommune_Bar.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtCommune_Bar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCommune_Bar.DefaultText = ""
        Me.txtCommune_Bar.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtCommune_Bar.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtCommune_Bar.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtCommune_Bar.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtCommune_Bar.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtCommune_Bar.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCommune_Bar.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtCommune_Bar.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtCommune_Bar.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtCommune_Bar.Location = New System.Drawing.Point(409, 245)
        Me.txtCommune_Bar.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtCommune_Bar.Name = "txtCommune_Bar"
        Me.txtCommune_Bar.PlaceholderText = ""
        Me.txtCommune_Bar.SelectedText = ""
        Me.txtCommune_Bar.Size = New System.Drawing.Size(327, 38)
        Me.txtCommune_Bar.TabIndex = 88
        '
        'txtVille_Bar
        '
        Me.txtVille_Bar.AcceptsTab = True
        Me.txtVille_Bar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVille_Bar.BorderColor = System.Drawing.Color.SlateGray
        Me.txtVille_Bar.BorderRadius = 6
        Me.txtVille_Bar.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtVille_Bar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVille_Bar.DefaultText = ""
        Me.txtVille_Bar.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtVille_Bar.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtVille_Bar.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtVille_Bar.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtVille_Bar.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtVille_Bar.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtVille_Bar.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtVille_Bar.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtVille_Bar.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtVille_Bar.Location = New System.Drawing.Point(409, 181)
        Me.txtVille_Bar.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtVille_Bar.Name = "txtVille_Bar"
        Me.txtVille_Bar.PlaceholderText = ""
        Me.txtVille_Bar.SelectedText = ""
        Me.txtVille_Bar.Size = New System.Drawing.Size(327, 38)
        Me.txtVille_Bar.TabIndex = 88
        '
        'txtProvince_Bar
        '
        Me.txtProvince_Bar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProvince_Bar.BorderColor = System.Drawing.Color.SlateGray
        Me.txtProvince_Bar.BorderRadius = 6
        Me.txtProvince_Bar.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtProvince_Bar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtProvince_Bar.DefaultText = ""
        Me.txtProvince_Bar.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtProvince_Bar.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtProvince_Bar.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtProvince_Bar.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtProvince_Bar.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtProvince_Bar.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtProvince_Bar.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtProvince_Bar.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtProvince_Bar.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtProvince_Bar.Location = New System.Drawing.Point(409, 115)
        Me.txtProvince_Bar.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtProvince_Bar.Name = "txtProvince_Bar"
        Me.txtProvince_Bar.PlaceholderText = ""
        Me.txtProvince_Bar.SelectedText = ""
        Me.txtProvince_Bar.Size = New System.Drawing.Size(327, 38)
        Me.txtProvince_Bar.TabIndex = 87
        '
        'txtemail_Bar
        '
        Me.txtemail_Bar.AcceptsTab = True
        Me.txtemail_Bar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtemail_Bar.BorderColor = System.Drawing.Color.SlateGray
        Me.txtemail_Bar.BorderRadius = 6
        Me.txtemail_Bar.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtemail_Bar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtemail_Bar.DefaultText = ""
        Me.txtemail_Bar.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtemail_Bar.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtemail_Bar.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtemail_Bar.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtemail_Bar.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtemail_Bar.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtemail_Bar.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtemail_Bar.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtemail_Bar.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtemail_Bar.Location = New System.Drawing.Point(11, 398)
        Me.txtemail_Bar.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtemail_Bar.Name = "txtemail_Bar"
        Me.txtemail_Bar.PlaceholderText = ""
        Me.txtemail_Bar.SelectedText = ""
        Me.txtemail_Bar.Size = New System.Drawing.Size(695, 38)
        Me.txtemail_Bar.TabIndex = 88
        '
        'txtadresse_Bar
        '
        Me.txtadresse_Bar.AcceptsTab = True
        Me.txtadresse_Bar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtadresse_Bar.BorderColor = System.Drawing.Color.SlateGray
        Me.txtadresse_Bar.BorderRadius = 6
        Me.txtadresse_Bar.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtadresse_Bar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtadresse_Bar.DefaultText = ""
        Me.txtadresse_Bar.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtadresse_Bar.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtadresse_Bar.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtadresse_Bar.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtadresse_Bar.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtadresse_Bar.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtadresse_Bar.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtadresse_Bar.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtadresse_Bar.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtadresse_Bar.Location = New System.Drawing.Point(409, 313)
        Me.txtadresse_Bar.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtadresse_Bar.Multiline = True
        Me.txtadresse_Bar.Name = "txtadresse_Bar"
        Me.txtadresse_Bar.PlaceholderText = ""
        Me.txtadresse_Bar.SelectedText = ""
        Me.txtadresse_Bar.Size = New System.Drawing.Size(785, 74)
        Me.txtadresse_Bar.TabIndex = 88
        '
        'txtcontact_Bar
        '
        Me.txtcontact_Bar.AcceptsTab = True
        Me.txtcontact_Bar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtcontact_Bar.BorderColor = System.Drawing.Color.SlateGray
        Me.txtcontact_Bar.BorderRadius = 6
        Me.txtcontact_Bar.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtcontact_Bar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtcontact_Bar.DefaultText = ""
        Me.txtcontact_Bar.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtcontact_Bar.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtcontact_Bar.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtcontact_Bar.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtcontact_Bar.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtcontact_Bar.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtcontact_Bar.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtcontact_Bar.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtcontact_Bar.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtcontact_Bar.Location = New System.Drawing.Point(11, 313)
        Me.txtcontact_Bar.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtcontact_Bar.Name = "txtcontact_Bar"
        Me.txtcontact_Bar.PlaceholderText = ""
        Me.txtcontact_Bar.SelectedText = ""
        Me.txtcontact_Bar.Size = New System.Drawing.Size(363, 38)
        Me.txtcontact_Bar.TabIndex = 88
        '
        'txtnom_batonnier
        '
        Me.txtnom_batonnier.AcceptsTab = True
        Me.txtnom_batonnier.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtnom_batonnier.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnom_batonnier.BorderRadius = 6
        Me.txtnom_batonnier.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnom_batonnier.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnom_batonnier.DefaultText = ""
        Me.txtnom_batonnier.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtnom_batonnier.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtnom_batonnier.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnom_batonnier.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnom_batonnier.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnom_batonnier.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnom_batonnier.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtnom_batonnier.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnom_batonnier.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnom_batonnier.Location = New System.Drawing.Point(11, 245)
        Me.txtnom_batonnier.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnom_batonnier.Name = "txtnom_batonnier"
        Me.txtnom_batonnier.PlaceholderText = ""
        Me.txtnom_batonnier.SelectedText = ""
        Me.txtnom_batonnier.Size = New System.Drawing.Size(363, 38)
        Me.txtnom_batonnier.TabIndex = 88
        '
        'txtnom_barreau
        '
        Me.txtnom_barreau.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtnom_barreau.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnom_barreau.BorderRadius = 6
        Me.txtnom_barreau.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnom_barreau.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnom_barreau.DefaultText = ""
        Me.txtnom_barreau.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtnom_barreau.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtnom_barreau.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnom_barreau.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnom_barreau.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnom_barreau.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnom_barreau.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtnom_barreau.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnom_barreau.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnom_barreau.Location = New System.Drawing.Point(11, 181)
        Me.txtnom_barreau.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnom_barreau.Name = "txtnom_barreau"
        Me.txtnom_barreau.PlaceholderText = ""
        Me.txtnom_barreau.SelectedText = ""
        Me.txtnom_barreau.Size = New System.Drawing.Size(363, 38)
        Me.txtnom_barreau.TabIndex = 87
        '
        'txtrecherche_barreau_R
        '
        Me.txtrecherche_barreau_R.BorderColor = System.Drawing.Color.SlateGray
        Me.txtrecherche_barreau_R.BorderRadius = 6
        Me.txtrecherche_barreau_R.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtrecherche_barreau_R.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtrecherche_barreau_R.DefaultText = ""
        Me.txtrecherche_barreau_R.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtrecherche_barreau_R.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtrecherche_barreau_R.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrecherche_barreau_R.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrecherche_barreau_R.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtrecherche_barreau_R.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrecherche_barreau_R.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtrecherche_barreau_R.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrecherche_barreau_R.IconLeft = My.Resources.Resources.Rech
        Me.txtrecherche_barreau_R.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.txtrecherche_barreau_R.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.txtrecherche_barreau_R.Location = New System.Drawing.Point(11, 21)
        Me.txtrecherche_barreau_R.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtrecherche_barreau_R.Name = "txtrecherche_barreau_R"
        Me.txtrecherche_barreau_R.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.txtrecherche_barreau_R.PlaceholderText = "Rechercher"
        Me.txtrecherche_barreau_R.SelectedText = ""
        Me.txtrecherche_barreau_R.Size = New System.Drawing.Size(363, 38)
        Me.txtrecherche_barreau_R.TabIndex = 89
        '
        'txtid_barreau_R
        '
        Me.txtid_barreau_R.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtid_barreau_R.BorderColor = System.Drawing.Color.SlateGray
        Me.txtid_barreau_R.BorderRadius = 6
        Me.txtid_barreau_R.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtid_barreau_R.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtid_barreau_R.DefaultText = ""
        Me.txtid_barreau_R.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtid_barreau_R.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtid_barreau_R.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtid_barreau_R.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtid_barreau_R.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtid_barreau_R.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtid_barreau_R.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtid_barreau_R.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtid_barreau_R.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtid_barreau_R.Location = New System.Drawing.Point(11, 115)
        Me.txtid_barreau_R.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtid_barreau_R.Name = "txtid_barreau_R"
        Me.txtid_barreau_R.PlaceholderText = ""
        Me.txtid_barreau_R.ReadOnly = True
        Me.txtid_barreau_R.SelectedText = ""
        Me.txtid_barreau_R.Size = New System.Drawing.Size(363, 38)
        Me.txtid_barreau_R.TabIndex = 86
        '
        'Menu_Config_inno
        '
        Me.Menu_Config_inno.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Menu_Config_inno.Controls.Add(Me.T_Recensement)
        Me.Menu_Config_inno.Controls.Add(Me.T_First_User)
        Me.Menu_Config_inno.Controls.Add(Me.T_Reab)
        Me.Menu_Config_inno.Controls.Add(Me.T_Reglages_Inno)
        Me.Menu_Config_inno.ImageList = Me.ImageList3
        Me.Menu_Config_inno.ItemSize = New System.Drawing.Size(180, 40)
        Me.Menu_Config_inno.Location = New System.Drawing.Point(55, 2)
        Me.Menu_Config_inno.Margin = New System.Windows.Forms.Padding(2)
        Me.Menu_Config_inno.Name = "Menu_Config_inno"
        Me.Menu_Config_inno.SelectedIndex = 0
        Me.Menu_Config_inno.Size = New System.Drawing.Size(1227, 750)
        Me.Menu_Config_inno.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_Config_inno.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Menu_Config_inno.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_Config_inno.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Menu_Config_inno.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Menu_Config_inno.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_Config_inno.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_Config_inno.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_Config_inno.TabButtonIdleState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Menu_Config_inno.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_Config_inno.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_Config_inno.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Menu_Config_inno.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_Config_inno.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Menu_Config_inno.TabButtonSelectedState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Menu_Config_inno.TabButtonSize = New System.Drawing.Size(180, 40)
        Me.Menu_Config_inno.TabIndex = 2
        Me.Menu_Config_inno.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_Config_inno.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        '
        'T_First_User
        '
        Me.T_First_User.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_First_User.Controls.Add(Me.Check_bar)
        Me.T_First_User.Controls.Add(Me.Guna2VScrollBar8)
        Me.T_First_User.Controls.Add(Me.Guna2VScrollBar10)
        Me.T_First_User.Controls.Add(Me.txtrechercher_bar_First_U)
        Me.T_First_User.Controls.Add(Me.txt_idbarreau)
        Me.T_First_User.Controls.Add(Me.Label164)
        Me.T_First_User.Controls.Add(Me.BtnEnvoyer_PW_F_user)
        Me.T_First_User.Controls.Add(Me.Guna2GroupBox12)
        Me.T_First_User.Controls.Add(Me.coProfil_F_User)
        Me.T_First_User.Controls.Add(Me.Label50)
        Me.T_First_User.Controls.Add(Me.Cosexe_F_user)
        Me.T_First_User.Controls.Add(Me.Label57)
        Me.T_First_User.Controls.Add(Me.CheckBox2)
        Me.T_First_User.Controls.Add(Me.dtgv_User_conf)
        Me.T_First_User.Controls.Add(Me.Btnvalider_F_User)
        Me.T_First_User.Controls.Add(Me.Guna2Separator4)
        Me.T_First_User.Controls.Add(Me.Guna2Separator16)
        Me.T_First_User.Controls.Add(Me.Label59)
        Me.T_First_User.Controls.Add(Me.Label60)
        Me.T_First_User.Controls.Add(Me.Label76)
        Me.T_First_User.Controls.Add(Me.Label156)
        Me.T_First_User.Controls.Add(Me.Label157)
        Me.T_First_User.Controls.Add(Me.Label160)
        Me.T_First_User.Controls.Add(Me.Label163)
        Me.T_First_User.Controls.Add(Me.txtConfrim_PW_F_USer)
        Me.T_First_User.Controls.Add(Me.txtPW_F_User)
        Me.T_First_User.Controls.Add(Me.txtEmail_f_User)
        Me.T_First_User.Controls.Add(Me.txtcontact_F_User)
        Me.T_First_User.Controls.Add(Me.txtnom_F_Useer)
        Me.T_First_User.Controls.Add(Me.txtprenom_F_User)
        Me.T_First_User.Controls.Add(Me.txtid_f_User)
        Me.T_First_User.Controls.Add(Me.Guna2GradientButton38)
        Me.T_First_User.Controls.Add(Me.Guna2ImageButton25)
        Me.T_First_User.Controls.Add(Me.Guna2GradientButton41)
        Me.T_First_User.Controls.Add(Me.txtRech_F_User)
        Me.T_First_User.ImageIndex = 7
        Me.T_First_User.Location = New System.Drawing.Point(4, 44)
        Me.T_First_User.Margin = New System.Windows.Forms.Padding(2)
        Me.T_First_User.Name = "T_First_User"
        Me.T_First_User.Padding = New System.Windows.Forms.Padding(2)
        Me.T_First_User.Size = New System.Drawing.Size(1219, 702)
        Me.T_First_User.TabIndex = 1
        Me.T_First_User.Text = "First User"
        '
        'Check_bar
        '
        Me.Check_bar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check_bar.AutoSize = True
        Me.Check_bar.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.Check_bar.CheckedState.BorderRadius = 0
        Me.Check_bar.CheckedState.BorderThickness = 0
        Me.Check_bar.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check_bar.CheckMarkColor = System.Drawing.Color.Red
        Me.Check_bar.Enabled = False
        Me.Check_bar.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Check_bar.ForeColor = System.Drawing.Color.Gainsboro
        Me.Check_bar.Location = New System.Drawing.Point(1172, 100)
        Me.Check_bar.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_bar.Name = "Check_bar"
        Me.Check_bar.Size = New System.Drawing.Size(18, 17)
        Me.Check_bar.TabIndex = 369
        Me.Check_bar.UncheckedState.BorderColor = System.Drawing.Color.Silver
        Me.Check_bar.UncheckedState.BorderRadius = 0
        Me.Check_bar.UncheckedState.BorderThickness = 0
        Me.Check_bar.UncheckedState.FillColor = System.Drawing.Color.Silver
        Me.Check_bar.Visible = False
        '
        'Guna2VScrollBar8
        '
        Me.Guna2VScrollBar8.AutoRoundedCorners = True
        Me.Guna2VScrollBar8.BindingContainer = Me.dtgv_User_conf
        Me.Guna2VScrollBar8.BorderRadius = 9
        Me.Guna2VScrollBar8.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2VScrollBar8.InUpdate = False
        Me.Guna2VScrollBar8.LargeChange = 10
        Me.Guna2VScrollBar8.Location = New System.Drawing.Point(1176, 448)
        Me.Guna2VScrollBar8.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar8.Minimum = 1
        Me.Guna2VScrollBar8.Name = "Guna2VScrollBar8"
        Me.Guna2VScrollBar8.ScrollbarSize = 21
        Me.Guna2VScrollBar8.Size = New System.Drawing.Size(21, 249)
        Me.Guna2VScrollBar8.TabIndex = 362
        Me.Guna2VScrollBar8.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Inset
        Me.Guna2VScrollBar8.Value = 1
        '
        'dtgv_User_conf
        '
        Me.dtgv_User_conf.AllowUserToAddRows = False
        Me.dtgv_User_conf.AllowUserToDeleteRows = False
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle49.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle49.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle49.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_User_conf.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle49
        Me.dtgv_User_conf.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgv_User_conf.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle50.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle50.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle50.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle50.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle50.SelectionForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle50.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_User_conf.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle50
        Me.dtgv_User_conf.ColumnHeadersHeight = 50
        Me.dtgv_User_conf.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.Column1, Me.DataGridViewTextBoxColumn5})
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle51.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle51.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle51.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle51.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_User_conf.DefaultCellStyle = DataGridViewCellStyle51
        Me.dtgv_User_conf.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_User_conf.Location = New System.Drawing.Point(25, 448)
        Me.dtgv_User_conf.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv_User_conf.Name = "dtgv_User_conf"
        Me.dtgv_User_conf.ReadOnly = True
        Me.dtgv_User_conf.RowHeadersVisible = False
        Me.dtgv_User_conf.RowHeadersWidth = 21
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle52.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle52.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle52.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_User_conf.RowsDefaultCellStyle = DataGridViewCellStyle52
        Me.dtgv_User_conf.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_User_conf.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.dtgv_User_conf.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
    End Sub

End Class
