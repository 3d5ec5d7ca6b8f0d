Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Dim DataGridViewCellStyle25 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Me.txtnum_Carte.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnum_Carte.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnum_Carte.Enabled = False
        Me.txtnum_Carte.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnum_Carte.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnum_Carte.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtnum_Carte.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnum_Carte.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnum_Carte.Location = New System.Drawing.Point(18, 54)
        Me.txtnum_Carte.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnum_Carte.Name = "txtnum_Carte"
        Me.txtnum_Carte.PlaceholderText = ""
        Me.txtnum_Carte.SelectedText = ""
        Me.txtnum_Carte.Size = New System.Drawing.Size(381, 42)
        Me.txtnum_Carte.TabIndex = 266
        '
        'txtnom_Av_Carte
        '
        Me.txtnom_Av_Carte.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnom_Av_Carte.BorderRadius = 6
        Me.txtnom_Av_Carte.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnom_Av_Carte.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnom_Av_Carte.DefaultText = ""
        Me.txtnom_Av_Carte.DisabledState.BorderColor = System.Drawing.Color.Gray
        Me.txtnom_Av_Carte.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnom_Av_Carte.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnom_Av_Carte.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnom_Av_Carte.Enabled = False
        Me.txtnom_Av_Carte.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnom_Av_Carte.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnom_Av_Carte.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtnom_Av_Carte.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnom_Av_Carte.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnom_Av_Carte.Location = New System.Drawing.Point(19, 122)
        Me.txtnom_Av_Carte.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnom_Av_Carte.Name = "txtnom_Av_Carte"
        Me.txtnom_Av_Carte.PlaceholderText = ""
        Me.txtnom_Av_Carte.SelectedText = ""
        Me.txtnom_Av_Carte.Size = New System.Drawing.Size(381, 42)
        Me.txtnom_Av_Carte.TabIndex = 258
        '
        'txtPostnom_Av_Carte
        '
        Me.txtPostnom_Av_Carte.BorderColor = System.Drawing.Color.SlateGray
        Me.txtPostnom_Av_Carte.BorderRadius = 6
        Me.txtPostnom_Av_Carte.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtPostnom_Av_Carte.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPostnom_Av_Carte.DefaultText = ""
        Me.txtPostnom_Av_Carte.DisabledState.BorderColor = System.Drawing.Color.Gray
        Me.txtPostnom_Av_Carte.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtPostnom_Av_Carte.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPostnom_Av_Carte.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPostnom_Av_Carte.Enabled = False
        Me.txtPostnom_Av_Carte.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtPostnom_Av_Carte.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPostnom_Av_Carte.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtPostnom_Av_Carte.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtPostnom_Av_Carte.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPostnom_Av_Carte.Location = New System.Drawing.Point(18, 194)
        Me.txtPostnom_Av_Carte.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtPostnom_Av_Carte.Name = "txtPostnom_Av_Carte"
        Me.txtPostnom_Av_Carte.PlaceholderText = ""
        Me.txtPostnom_Av_Carte.SelectedText = ""
        Me.txtPostnom_Av_Carte.Size = New System.Drawing.Size(381, 42)
        Me.txtPostnom_Av_Carte.TabIndex = 257
        '
        'Guna2ImageButton3
        '
        Me.Guna2ImageButton3.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton3.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton3.Image = My.Resources.Resources.edit
        Me.Guna2ImageButton3.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton3.ImageRotate = 0!
        Me.Guna2ImageButton3.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton3.Location = New System.Drawing.Point(346, 8)
        Me.Guna2ImageButton3.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton3.Name = "Guna2ImageButton3"
        Me.Guna2ImageButton3.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton3.Size = New System.Drawing.Size(52, 42)
        Me.Guna2ImageButton3.TabIndex = 270
        '
        'txtPrenom_Av_Carte
        '
        Me.txtPrenom_Av_Carte.BorderColor = System.Drawing.Color.SlateGray
        Me.txtPrenom_Av_Carte.BorderRadius = 6
        Me.txtPrenom_Av_Carte.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtPrenom_Av_Carte.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPrenom_Av_Carte.DefaultText = ""
        Me.txtPrenom_Av_Carte.DisabledState.BorderColor = System.Drawing.Color.Gray
        Me.txtPrenom_Av_Carte.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtPrenom_Av_Carte.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPrenom_Av_Carte.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPrenom_Av_Carte.Enabled = False
        Me.txtPrenom_Av_Carte.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtPrenom_Av_Carte.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPrenom_Av_Carte.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrenom_Av_Carte.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtPrenom_Av_Carte.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPrenom_Av_Carte.Location = New System.Drawing.Point(18, 266)
        Me.txtPrenom_Av_Carte.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtPrenom_Av_Carte.Name = "txtPrenom_Av_Carte"
        Me.txtPrenom_Av_Carte.PlaceholderText = ""
        Me.txtPrenom_Av_Carte.SelectedText = ""
        Me.txtPrenom_Av_Carte.Size = New System.Drawing.Size(381, 42)
        Me.txtPrenom_Av_Carte.TabIndex = 256
        '
        'Guna2GradientButton10
        '
        Me.Guna2GradientButton10.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton10.BorderRadius = 8
        Me.Guna2GradientButton10.BorderThickness = 2
        Me.Guna2GradientButton10.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton10.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton10.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton10.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton10.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton10.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton10.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton10.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton10.ForeColor = System.Drawing.Color.LightGray
        Me.Guna2GradientButton10.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton10.Image = My.Resources.Resources.back
        Me.Guna2GradientButton10.Location = New System.Drawing.Point(238, 470)
        Me.Guna2GradientButton10.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton10.Name = "Guna2GradientButton10"
        Me.Guna2GradientButton10.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton10.Size = New System.Drawing.Size(162, 41)
        Me.Guna2GradientButton10.TabIndex = 269
        Me.Guna2GradientButton10.Text = "Annuler"
        '
        'txtid_Av_Carte
        '
        Me.txtid_Av_Carte.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtid_Av_Carte.AutoSize = True
        Me.txtid_Av_Carte.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtid_Av_Carte.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.txtid_Av_Carte.Location = New System.Drawing.Point(18, 8)
        Me.txtid_Av_Carte.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txtid_Av_Carte.Name = "txtid_Av_Carte"
        Me.txtid_Av_Carte.Size = New System.Drawing.Size(28, 20)
        Me.txtid_Av_Carte.TabIndex = 259
        Me.txtid_Av_Carte.Text = ""
        Me.txtid_Av_Carte.Visible = False
        '
        'BtnValider_Carte
        '
        Me.BtnValider_Carte.BackColor = System.Drawing.Color.Transparent
        Me.BtnValider_Carte.BorderColor = System.Drawing.Color.DimGray
        Me.BtnValider_Carte.BorderRadius = 8
        Me.BtnValider_Carte.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider_Carte.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider_Carte.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider_Carte.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider_Carte.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnValider_Carte.Enabled = False
        Me.BtnValider_Carte.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnValider_Carte.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.BtnValider_Carte.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.BtnValider_Carte.ForeColor = System.Drawing.Color.White
        Me.BtnValider_Carte.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnValider_Carte.Location = New System.Drawing.Point(238, 411)
        Me.BtnValider_Carte.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnValider_Carte.Name = "BtnValider_Carte"
        Me.BtnValider_Carte.PressedColor = System.Drawing.Color.Peru
        Me.BtnValider_Carte.Size = New System.Drawing.Size(168, 41)
        Me.BtnValider_Carte.TabIndex = 268
        Me.BtnValider_Carte.Text = "Valider"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label122.Location = New System.Drawing.Point(18, 31)
        Me.Label122.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(137, 20)
        Me.Label122.TabIndex = 260
        Me.Label122.Text = "Numero de Carte"
        '
        'panel_photo_carte
        '
        Me.panel_photo_carte.BorderColor = System.Drawing.Color.SteelBlue
        Me.panel_photo_carte.BorderRadius = 12
        Me.panel_photo_carte.Controls.Add(Me.Guna2ImageButton12)
        Me.panel_photo_carte.Controls.Add(Me.Guna2GradientButton2)
        Me.panel_photo_carte.Controls.Add(Me.photo_A_carte)
        Me.panel_photo_carte.CustomBorderColor = System.Drawing.Color.SteelBlue
        Me.panel_photo_carte.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.panel_photo_carte.Enabled = False
        Me.panel_photo_carte.FillColor = System.Drawing.Color.Transparent
        Me.panel_photo_carte.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.panel_photo_carte.ForeColor = System.Drawing.Color.Silver
        Me.panel_photo_carte.Location = New System.Drawing.Point(18, 328)
        Me.panel_photo_carte.Margin = New System.Windows.Forms.Padding(2)
        Me.panel_photo_carte.Name = "panel_photo_carte"
        Me.panel_photo_carte.Size = New System.Drawing.Size(192, 182)
        Me.panel_photo_carte.TabIndex = 267
        Me.panel_photo_carte.Text = "Photo"
        Me.panel_photo_carte.TextOffset = New System.Drawing.Point(45, 0)
        '
        'Guna2ImageButton12
        '
        Me.Guna2ImageButton12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton12.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton12.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton12.Image = My.Resources.Resources.add_photo
        Me.Guna2ImageButton12.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton12.ImageRotate = 0!
        Me.Guna2ImageButton12.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton12.Location = New System.Drawing.Point(140, 142)
        Me.Guna2ImageButton12.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton12.Name = "Guna2ImageButton12"
        Me.Guna2ImageButton12.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton12.Size = New System.Drawing.Size(38, 31)
        Me.Guna2ImageButton12.TabIndex = 256
        Me.Guna2ImageButton12.UseTransparentBackground = True
        '
        'Guna2GradientButton2
        '
        Me.Guna2GradientButton2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton2.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton2.BorderRadius = 12
        Me.Guna2GradientButton2.BorderThickness = 2
        Me.Guna2GradientButton2.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton2.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton2.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton2.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton2.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton2.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton2.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton2.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton2.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton2.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton2.Location = New System.Drawing.Point(-81, 472)
        Me.Guna2GradientButton2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton2.Name = "Guna2GradientButton2"
        Me.Guna2GradientButton2.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton2.Size = New System.Drawing.Size(349, 46)
        Me.Guna2GradientButton2.TabIndex = 254
        Me.Guna2GradientButton2.Text = "Quitter"
        '
        'photo_A_carte
        '
        Me.photo_A_carte.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.photo_A_carte.BorderRadius = 6
        Me.photo_A_carte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.photo_A_carte.FillColor = System.Drawing.Color.Transparent
        Me.photo_A_carte.Image = My.Resources.Resources.add_user
        Me.photo_A_carte.ImageRotate = 0!
        Me.photo_A_carte.Location = New System.Drawing.Point(31, 36)
        Me.photo_A_carte.Margin = New System.Windows.Forms.Padding(2)
        Me.photo_A_carte.Name = "photo_A_carte"
        Me.photo_A_carte.Size = New System.Drawing.Size(145, 138)
        Me.photo_A_carte.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.photo_A_carte.TabIndex = 51
        Me.photo_A_carte.TabStop = False
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label121.Location = New System.Drawing.Point(18, 98)
        Me.Label121.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(43, 20)
        Me.Label121.TabIndex = 263
        Me.Label121.Text = "Nom"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label120.Location = New System.Drawing.Point(18, 171)
        Me.Label120.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(71, 20)
        Me.Label120.TabIndex = 262
        Me.Label120.Text = "Postnom"
        '
        'CoSexe_Av_Carte
        '
        Me.CoSexe_Av_Carte.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.CoSexe_Av_Carte.BorderColor = System.Drawing.Color.SlateGray
        Me.CoSexe_Av_Carte.BorderRadius = 6
        Me.CoSexe_Av_Carte.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.CoSexe_Av_Carte.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.CoSexe_Av_Carte.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CoSexe_Av_Carte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoSexe_Av_Carte.Enabled = False
        Me.CoSexe_Av_Carte.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.CoSexe_Av_Carte.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoSexe_Av_Carte.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoSexe_Av_Carte.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.CoSexe_Av_Carte.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.CoSexe_Av_Carte.ItemHeight = 30
        Me.CoSexe_Av_Carte.Items.AddRange(New Object() {"F", "M"})
        Me.CoSexe_Av_Carte.Location = New System.Drawing.Point(238, 351)
        Me.CoSexe_Av_Carte.Margin = New System.Windows.Forms.Padding(2)
        Me.CoSexe_Av_Carte.Name = "CoSexe_Av_Carte"
        Me.CoSexe_Av_Carte.Size = New System.Drawing.Size(164, 36)
        Me.CoSexe_Av_Carte.Sorted = True
        Me.CoSexe_Av_Carte.TabIndex = 265
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label119.Location = New System.Drawing.Point(18, 241)
        Me.Label119.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(65, 20)
        Me.Label119.TabIndex = 261
        Me.Label119.Text = "Prénom"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label118.Location = New System.Drawing.Point(232, 328)
        Me.Label118.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(43, 20)
        Me.Label118.TabIndex = 264
        Me.Label118.Text = "Sexe"
        '
        'Guna2Separator5
        '
        Me.Guna2Separator5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator5.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Separator5.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator5.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator5.Location = New System.Drawing.Point(5, 72)
        Me.Guna2Separator5.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator5.Name = "Guna2Separator5"
        Me.Guna2Separator5.Size = New System.Drawing.Size(1206, 5)
        Me.Guna2Separator5.TabIndex = 273
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportViewer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.ReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReportViewer1.Location = New System.Drawing.Point(444, 82)
        Me.ReportViewer1.Margin = New System.Windows.Forms.Padding(4)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(760, 517)
        Me.ReportViewer1.TabIndex = 272
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.Check_fp1)
        Me.Panel3.Controls.Add(Me.VerificationControl1)
        Me.Panel3.Location = New System.Drawing.Point(1082, 6)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(121, 102)
        Me.Panel3.TabIndex = 271
        '
        'Check_fp1
        '
        Me.Check_fp1.AutoSize = True
        Me.Check_fp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_fp1.Location = New System.Drawing.Point(22, 25)
        Me.Check_fp1.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_fp1.Name = "Check_fp1"
        Me.Check_fp1.Size = New System.Drawing.Size(18, 17)
        Me.Check_fp1.TabIndex = 256
        Me.Check_fp1.UseVisualStyleBackColor = True
        '
        'VerificationControl1
        '
        Me.VerificationControl1.Active = True
        Me.VerificationControl1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.VerificationControl1.Location = New System.Drawing.Point(51, 8)
        Me.VerificationControl1.Margin = New System.Windows.Forms.Padding(60, 55, 60, 55)
        Me.VerificationControl1.Name = "VerificationControl1"
        Me.VerificationControl1.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        Me.VerificationControl1.Size = New System.Drawing.Size(78, 98)
        Me.VerificationControl1.TabIndex = 255
        '
        'txtrecherche_carte
        '
        Me.txtrecherche_carte.BorderColor = System.Drawing.Color.SlateGray
        Me.txtrecherche_carte.BorderRadius = 6
        Me.txtrecherche_carte.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtrecherche_carte.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtrecherche_carte.DefaultText = ""
        Me.txtrecherche_carte.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtrecherche_carte.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtrecherche_carte.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrecherche_carte.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrecherche_carte.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtrecherche_carte.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrecherche_carte.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtrecherche_carte.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrecherche_carte.IconLeft = My.Resources.Resources.Rech
        Me.txtrecherche_carte.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.txtrecherche_carte.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.txtrecherche_carte.Location = New System.Drawing.Point(9, 11)
        Me.txtrecherche_carte.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtrecherche_carte.Name = "txtrecherche_carte"
        Me.txtrecherche_carte.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.txtrecherche_carte.PlaceholderText = "Rechercher"
        Me.txtrecherche_carte.SelectedText = ""
        Me.txtrecherche_carte.Size = New System.Drawing.Size(819, 38)
        Me.txtrecherche_carte.TabIndex = 66
        '
        'T_Rapport_Enreg
        '
        Me.T_Rapport_Enreg.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Rapport_Enreg.Controls.Add(Me.ReportViewer7)
        Me.T_Rapport_Enreg.Controls.Add(Me.BtnRechercher_Enr)
        Me.T_Rapport_Enreg.Controls.Add(Me.CoStatut_Enr)
        Me.T_Rapport_Enreg.Controls.Add(Me.Date_Enr_Rap)
        Me.T_Rapport_Enreg.Controls.Add(Me.Label42)
        Me.T_Rapport_Enreg.Controls.Add(Me.Label79)
        Me.T_Rapport_Enreg.Controls.Add(Me.Guna2GroupBox21)
        Me.T_Rapport_Enreg.Location = New System.Drawing.Point(4, 44)
        Me.T_Rapport_Enreg.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Rapport_Enreg.Name = "T_Rapport_Enreg"
        Me.T_Rapport_Enreg.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Rapport_Enreg.Size = New System.Drawing.Size(1236, 666)
        Me.T_Rapport_Enreg.TabIndex = 2
        Me.T_Rapport_Enreg.Text = "Rapport d'enregist"
        '
        'ReportViewer7
        '
        Me.ReportViewer7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportViewer7.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.ReportViewer7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReportViewer7.Location = New System.Drawing.Point(3, 171)
        Me.ReportViewer7.Margin = New System.Windows.Forms.Padding(4)
        Me.ReportViewer7.Name = "ReportViewer7"
        Me.ReportViewer7.Size = New System.Drawing.Size(1231, 478)
        Me.ReportViewer7.TabIndex = 335
        '
        'BtnRechercher_Enr
        '
        Me.BtnRechercher_Enr.BackColor = System.Drawing.Color.Transparent
        Me.BtnRechercher_Enr.BorderColor = System.Drawing.Color.DimGray
        Me.BtnRechercher_Enr.BorderRadius = 8
        Me.BtnRechercher_Enr.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnRechercher_Enr.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnRechercher_Enr.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnRechercher_Enr.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnRechercher_Enr.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnRechercher_Enr.Enabled = False
        Me.BtnRechercher_Enr.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnRechercher_Enr.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.BtnRechercher_Enr.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.BtnRechercher_Enr.ForeColor = System.Drawing.Color.White
        Me.BtnRechercher_Enr.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnRechercher_Enr.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BtnRechercher_Enr.ImageOffset = New System.Drawing.Point(10, 0)
        Me.BtnRechercher_Enr.Location = New System.Drawing.Point(626, 106)
        Me.BtnRechercher_Enr.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnRechercher_Enr.Name = "BtnRechercher_Enr"
        Me.BtnRechercher_Enr.PressedColor = System.Drawing.Color.Peru
        Me.BtnRechercher_Enr.Size = New System.Drawing.Size(172, 41)
        Me.BtnRechercher_Enr.TabIndex = 334
        Me.BtnRechercher_Enr.Text = "Rechercher"
        Me.BtnRechercher_Enr.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BtnRechercher_Enr.TextOffset = New System.Drawing.Point(10, 0)
        '
        'CoStatut_Enr
        '
        Me.CoStatut_Enr.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.CoStatut_Enr.BorderColor = System.Drawing.Color.SlateGray
        Me.CoStatut_Enr.BorderRadius = 6
        Me.CoStatut_Enr.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.CoStatut_Enr.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.CoStatut_Enr.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.CoStatut_Enr.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.CoStatut_Enr.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CoStatut_Enr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoStatut_Enr.Enabled = False
        Me.CoStatut_Enr.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.CoStatut_Enr.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoStatut_Enr.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoStatut_Enr.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.CoStatut_Enr.ForeColor = System.Drawing.Color.Gainsboro
        Me.CoStatut_Enr.ItemHeight = 30
        Me.CoStatut_Enr.Items.AddRange(New Object() {"à la liste", "au tableau"})
        Me.CoStatut_Enr.Location = New System.Drawing.Point(424, 40)
        Me.CoStatut_Enr.Margin = New System.Windows.Forms.Padding(2)
        Me.CoStatut_Enr.Name = "CoStatut_Enr"
        Me.CoStatut_Enr.Size = New System.Drawing.Size(374, 36)
        Me.CoStatut_Enr.Sorted = True
        Me.CoStatut_Enr.TabIndex = 333
        '
        'Date_Enr_Rap
        '
        Me.Date_Enr_Rap.BorderRadius = 7
        Me.Date_Enr_Rap.Checked = True
        Me.Date_Enr_Rap.Enabled = False
        Me.Date_Enr_Rap.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Date_Enr_Rap.ForeColor = System.Drawing.Color.Black
        Me.Date_Enr_Rap.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Date_Enr_Rap.Location = New System.Drawing.Point(424, 111)
        Me.Date_Enr_Rap.Margin = New System.Windows.Forms.Padding(2)
        Me.Date_Enr_Rap.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.Date_Enr_Rap.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.Date_Enr_Rap.Name = "Date_Enr_Rap"
        Me.Date_Enr_Rap.Size = New System.Drawing.Size(171, 36)
        Me.Date_Enr_Rap.TabIndex = 332
        Me.Date_Enr_Rap.Value = New Date(2025, 7, 2, 14, 52, 48, 0)
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(420, 89)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(45, 20)
        Me.Label42.TabIndex = 331
        Me.Label42.Text = "Date"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Label79.Location = New System.Drawing.Point(420, 18)
        Me.Label79.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(50, 20)
        Me.Label79.TabIndex = 330
        Me.Label79.Text = "Statut"
        '
        'Guna2GroupBox21
        '
        Me.Guna2GroupBox21.BorderColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2GroupBox21.BorderRadius = 10
        Me.Guna2GroupBox21.Controls.Add(Me.Rb_Aff_T_Enr)
        Me.Guna2GroupBox21.Controls.Add(Me.Rb_statut_Enr)
        Me.Guna2GroupBox21.Controls.Add(Me.Rb_serment_Enr)
        Me.Guna2GroupBox21.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2GroupBox21.CustomBorderThickness = New System.Windows.Forms.Padding(0, 30, 0, 0)
        Me.Guna2GroupBox21.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox21.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GroupBox21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Guna2GroupBox21.Location = New System.Drawing.Point(20, 18)
        Me.Guna2GroupBox21.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox21.Name = "Guna2GroupBox21"
        Me.Guna2GroupBox21.Size = New System.Drawing.Size(378, 129)
        Me.Guna2GroupBox21.TabIndex = 329
        Me.Guna2GroupBox21.Text = "Critères de recherche"
        Me.Guna2GroupBox21.TextOffset = New System.Drawing.Point(0, -4)
        '
        'Rb_Aff_T_Enr
        '
        Me.Rb_Aff_T_Enr.AutoSize = True
        Me.Rb_Aff_T_Enr.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Rb_Aff_T_Enr.CheckedState.BorderThickness = 0
        Me.Rb_Aff_T_Enr.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Rb_Aff_T_Enr.CheckedState.InnerColor = System.Drawing.Color.White
        Me.Rb_Aff_T_Enr.CheckedState.InnerOffset = -4
        Me.Rb_Aff_T_Enr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Rb_Aff_T_Enr.Location = New System.Drawing.Point(213, 51)
        Me.Rb_Aff_T_Enr.Margin = New System.Windows.Forms.Padding(2)
        Me.Rb_Aff_T_Enr.Name = "Rb_Aff_T_Enr"
        Me.Rb_Aff_T_Enr.Size = New System.Drawing.Size(126, 27)
        Me.Rb_Aff_T_Enr.TabIndex = 164
        Me.Rb_Aff_T_Enr.Text = "Afficher tout"
        Me.Rb_Aff_T_Enr.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Rb_Aff_T_Enr.UncheckedState.BorderThickness = 2
        Me.Rb_Aff_T_Enr.UncheckedState.FillColor = System.Drawing.Color.Transparent
        Me.Rb_Aff_T_Enr.UncheckedState.InnerColor = System.Drawing.Color.Transparent
        '
        'Rb_statut_Enr
        '
        Me.Rb_statut_Enr.AutoSize = True
        Me.Rb_statut_Enr.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Rb_statut_Enr.CheckedState.BorderThickness = 0
        Me.Rb_statut_Enr.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Rb_statut_Enr.CheckedState.InnerColor = System.Drawing.Color.White
        Me.Rb_statut_Enr.CheckedState.InnerOffset = -4
        Me.Rb_statut_Enr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Rb_statut_Enr.Location = New System.Drawing.Point(30, 80)
        Me.Rb_statut_Enr.Margin = New System.Windows.Forms.Padding(2)
        Me.Rb_statut_Enr.Name = "Rb_statut_Enr"
        Me.Rb_statut_Enr.Size = New System.Drawing.Size(104, 27)
        Me.Rb_statut_Enr.TabIndex = 163
        Me.Rb_statut_Enr.Text = "Par statut"
        Me.Rb_statut_Enr.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Rb_statut_Enr.UncheckedState.BorderThickness = 2
        Me.Rb_statut_Enr.UncheckedState.FillColor = System.Drawing.Color.Transparent
        Me.Rb_statut_Enr.UncheckedState.InnerColor = System.Drawing.Color.Transparent
        '
        'Rb_serment_Enr
        '
        Me.Rb_serment_Enr.AutoSize = True
        Me.Rb_serment_Enr.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Rb_serment_Enr.CheckedState.BorderThickness = 0
        Me.Rb_serment_Enr.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Rb_serment_Enr.CheckedState.InnerColor = System.Drawing.Color.White
        Me.Rb_serment_Enr.CheckedState.InnerOffset = -4
        Me.Rb_serment_Enr.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Rb_serment_Enr.Location = New System.Drawing.Point(30, 51)
        Me.Rb_serment_Enr.Margin = New System.Windows.Forms.Padding(2)
        Me.Rb_serment_Enr.Name = "Rb_serment_Enr"
        Me.Rb_serment_Enr.Size = New System.Drawing.Size(122, 27)
        Me.Rb_serment_Enr.TabIndex = 163
        Me.Rb_serment_Enr.Text = "Par serment"
        Me.Rb_serment_Enr.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Rb_serment_Enr.UncheckedState.BorderThickness = 2
        Me.Rb_serment_Enr.UncheckedState.FillColor = System.Drawing.Color.Transparent
        Me.Rb_serment_Enr.UncheckedState.InnerColor = System.Drawing.Color.Transparent
        '
        'Guna2VScrollBar1
        '
        Me.Guna2VScrollBar1.AutoRoundedCorners = True
        Me.Guna2VScrollBar1.BindingContainer = Me.T_Enregistrement
        Me.Guna2VScrollBar1.BorderRadius = 9
        Me.Guna2VScrollBar1.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2VScrollBar1.InUpdate = False
        Me.Guna2VScrollBar1.LargeChange = 10
        Me.Guna2VScrollBar1.Location = New System.Drawing.Point(1216, 316)
        Me.Guna2VScrollBar1.Name = "Guna2VScrollBar1"
        Me.Guna2VScrollBar1.ScrollbarSize = 21
        Me.Guna2VScrollBar1.Size = New System.Drawing.Size(21, 141)
        Me.Guna2VScrollBar1.TabIndex = 88
        Me.Guna2VScrollBar1.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Slim
        '
        'Guna2Separator11
        '
        Me.Guna2Separator11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator11.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Separator11.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator11.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator11.Location = New System.Drawing.Point(-8, 62)
        Me.Guna2Separator11.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator11.Name = "Guna2Separator11"
        Me.Guna2Separator11.Size = New System.Drawing.Size(1225, 10)
        Me.Guna2Separator11.TabIndex = 109
        '
        'Guna2VScrollBar4
        '
        Me.Guna2VScrollBar4.AutoRoundedCorners = True
        Me.Guna2VScrollBar4.BindingContainer = Me.dtgv_Bar
        Me.Guna2VScrollBar4.BorderRadius = 9
        Me.Guna2VScrollBar4.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2VScrollBar4.InUpdate = False
        Me.Guna2VScrollBar4.LargeChange = 10
        Me.Guna2VScrollBar4.Location = New System.Drawing.Point(1194, 458)
        Me.Guna2VScrollBar4.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar4.Minimum = 1
        Me.Guna2VScrollBar4.Name = "Guna2VScrollBar4"
        Me.Guna2VScrollBar4.ScrollbarSize = 21
        Me.Guna2VScrollBar4.Size = New System.Drawing.Size(21, 235)
        Me.Guna2VScrollBar4.TabIndex = 105
        Me.Guna2VScrollBar4.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Slim
        Me.Guna2VScrollBar4.Value = 1
        '
        'dtgv_Bar
        '
        Me.dtgv_Bar.AllowUserToAddRows = False
        Me.dtgv_Bar.AllowUserToDeleteRows = False
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_Bar.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle25
        Me.dtgv_Bar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgv_Bar.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle26.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_Bar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.dtgv_Bar.ColumnHeadersHeight = 50
        Me.dtgv_Bar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.Column5})
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_Bar.DefaultCellStyle = DataGridViewCellStyle27
        Me.dtgv_Bar.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_Bar.Location = New System.Drawing.Point(2, 458)
        Me.dtgv_Bar.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv_Bar.Name = "dtgv_Bar"
        Me.dtgv_Bar.ReadOnly = True
        Me.dtgv_Bar.RowHeadersVisible = False
        Me.dtgv_Bar.RowHeadersWidth = 21
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_Bar.RowsDefaultCellStyle = DataGridViewCellStyle28
        Me.dtgv_Bar.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_Bar.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.dtgv_Bar.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dtgv_Bar.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Silver
        Me.dtgv_Bar.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_Bar.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_Bar.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtgv_Bar.RowTemplate.Height = 25
        Me.dtgv_Bar.Size = New System.Drawing.Size(1213, 235)
        Me.dtgv_Bar.TabIndex = 96
        Me.dtgv_Bar.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_Bar.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_Bar.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_Bar.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_Bar.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_Bar.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.dtgv_Bar.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_Bar.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_Bar.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_Bar.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_Bar.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_Bar.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_Bar.ThemeStyle.HeaderStyle.Height = 50
        Me.dtgv_Bar.ThemeStyle.ReadOnly = True
        Me.dtgv_Bar.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_Bar.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_Bar.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_Bar.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_Bar.ThemeStyle.RowsStyle.Height = 25
        Me.dtgv_Bar.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_Bar.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn20.HeaderText = "id"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.FillWeight = 250.0!
        Me.DataGridViewTextBoxColumn26.HeaderText = "Barreau"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn27.HeaderText = "Nom du Batonnier"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn32.HeaderText = "contact"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "Province"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "Ville"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Label61
        '
        Me.Label61.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label61.Location = New System.Drawing.Point(405, 287)
        Me.Label61.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(67, 20)
        Me.Label61.TabIndex = 102
        Me.Label61.Text = "Adresse"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label48.Location = New System.Drawing.Point(7, 371)
        Me.Label48.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(61, 20)
        Me.Label48.TabIndex = 102
        Me.Label48.Text = "E-amail"
        '
        'Check_Barreau
        '
        Me.Check_Barreau.AutoSize = True
        Me.Check_Barreau.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Check_Barreau.Location = New System.Drawing.Point(817, 16)
        Me.Check_Barreau.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_Barreau.Name = "Check_Barreau"
        Me.Check_Barreau.Size = New System.Drawing.Size(175, 26)
        Me.Check_Barreau.TabIndex = 99
        Me.Check_Barreau.Text = "check_barreau"
        Me.Check_Barreau.UseVisualStyleBackColor = True
        Me.Check_Barreau.Visible = False
        '
        'btnValide_Bar
        '
        Me.btnValide_Bar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValide_Bar.BackColor = System.Drawing.Color.Transparent
        Me.btnValide_Bar.BorderColor = System.Drawing.Color.DimGray
        Me.btnValide_Bar.BorderRadius = 12
        Me.btnValide_Bar.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnValide_Bar.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnValide_Bar.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValide_Bar.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValide_Bar.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnValide_Bar.Enabled = False
    End Sub

End Class
