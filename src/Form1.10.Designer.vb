Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart13()
        Me.dtgv_User_conf.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Silver
        Me.dtgv_User_conf.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_User_conf.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_User_conf.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtgv_User_conf.RowTemplate.Height = 40
        Me.dtgv_User_conf.Size = New System.Drawing.Size(1172, 249)
        Me.dtgv_User_conf.TabIndex = 353
        Me.dtgv_User_conf.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_User_conf.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_User_conf.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_User_conf.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_User_conf.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_User_conf.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.dtgv_User_conf.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_User_conf.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_User_conf.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_User_conf.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_User_conf.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_User_conf.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_User_conf.ThemeStyle.HeaderStyle.Height = 50
        Me.dtgv_User_conf.ThemeStyle.ReadOnly = True
        Me.dtgv_User_conf.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_User_conf.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_User_conf.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_User_conf.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_User_conf.ThemeStyle.RowsStyle.Height = 40
        Me.dtgv_User_conf.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_User_conf.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewTextBoxColumn1.HeaderText = "id"
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.ReadOnly = True
        DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewTextBoxColumn2.FillWeight = 150.0!
        DataGridViewTextBoxColumn2.HeaderText = "Prénom"
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewTextBoxColumn3.FillWeight = 150.0!
        DataGridViewTextBoxColumn3.HeaderText = "Nom"
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewTextBoxColumn4.FillWeight = 150.0!
        DataGridViewTextBoxColumn4.HeaderText = "Profil"
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'Column1
        '
        Column1.FillWeight = 250.0!
        Column1.HeaderText = "Barreau"
        Column1.Name = "Column1"
        Column1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewTextBoxColumn5.HeaderText = "Date"
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'Guna2VScrollBar10
        '
        Me.Guna2VScrollBar10.AutoRoundedCorners = True
        Me.Guna2VScrollBar10.BindingContainer = Me.dtgv_User_conf
        Me.Guna2VScrollBar10.BorderRadius = 9
        Me.Guna2VScrollBar10.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2VScrollBar10.InUpdate = False
        Me.Guna2VScrollBar10.LargeChange = 10
        Me.Guna2VScrollBar10.Location = New System.Drawing.Point(1176, 448)
        Me.Guna2VScrollBar10.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar10.Minimum = 1
        Me.Guna2VScrollBar10.Name = "Guna2VScrollBar10"
        Me.Guna2VScrollBar10.ScrollbarSize = 21
        Me.Guna2VScrollBar10.Size = New System.Drawing.Size(21, 249)
        Me.Guna2VScrollBar10.TabIndex = 361
        Me.Guna2VScrollBar10.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Inset
        Me.Guna2VScrollBar10.Value = 1
        '
        'txtrechercher_bar_First_U
        '
        Me.txtrechercher_bar_First_U.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtrechercher_bar_First_U.BorderColor = System.Drawing.Color.SlateGray
        Me.txtrechercher_bar_First_U.BorderRadius = 6
        Me.txtrechercher_bar_First_U.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtrechercher_bar_First_U.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtrechercher_bar_First_U.DefaultText = ""
        Me.txtrechercher_bar_First_U.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtrechercher_bar_First_U.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtrechercher_bar_First_U.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrechercher_bar_First_U.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrechercher_bar_First_U.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtrechercher_bar_First_U.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrechercher_bar_First_U.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtrechercher_bar_First_U.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtrechercher_bar_First_U.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrechercher_bar_First_U.Location = New System.Drawing.Point(886, 123)
        Me.txtrechercher_bar_First_U.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtrechercher_bar_First_U.Name = "txtrechercher_bar_First_U"
        Me.txtrechercher_bar_First_U.PlaceholderText = ""
        Me.txtrechercher_bar_First_U.SelectedText = ""
        Me.txtrechercher_bar_First_U.Size = New System.Drawing.Size(309, 38)
        Me.txtrechercher_bar_First_U.TabIndex = 367
        '
        'txt_idbarreau
        '
        Me.txt_idbarreau.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txt_idbarreau.AutoSize = True
        Me.txt_idbarreau.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_idbarreau.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.txt_idbarreau.Location = New System.Drawing.Point(1017, 97)
        Me.txt_idbarreau.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txt_idbarreau.Name = "txt_idbarreau"
        Me.txt_idbarreau.Size = New System.Drawing.Size(105, 20)
        Me.txt_idbarreau.TabIndex = 366
        Me.txt_idbarreau.Text = "txt_idBarreau"
        Me.txt_idbarreau.Visible = False
        '
        'Label164
        '
        Me.Label164.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label164.Location = New System.Drawing.Point(882, 97)
        Me.Label164.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(67, 20)
        Me.Label164.TabIndex = 366
        Me.Label164.Text = "Barreau"
        '
        'BtnEnvoyer_PW_F_user
        '
        Me.BtnEnvoyer_PW_F_user.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnEnvoyer_PW_F_user.BackColor = System.Drawing.Color.Transparent
        Me.BtnEnvoyer_PW_F_user.BorderColor = System.Drawing.Color.DimGray
        Me.BtnEnvoyer_PW_F_user.BorderRadius = 12
        Me.BtnEnvoyer_PW_F_user.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnEnvoyer_PW_F_user.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnEnvoyer_PW_F_user.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnEnvoyer_PW_F_user.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnEnvoyer_PW_F_user.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnEnvoyer_PW_F_user.Enabled = False
        Me.BtnEnvoyer_PW_F_user.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnEnvoyer_PW_F_user.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.BtnEnvoyer_PW_F_user.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.BtnEnvoyer_PW_F_user.ForeColor = System.Drawing.Color.White
        Me.BtnEnvoyer_PW_F_user.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnEnvoyer_PW_F_user.Location = New System.Drawing.Point(736, 117)
        Me.BtnEnvoyer_PW_F_user.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnEnvoyer_PW_F_user.Name = "BtnEnvoyer_PW_F_user"
        Me.BtnEnvoyer_PW_F_user.PressedColor = System.Drawing.Color.Peru
        Me.BtnEnvoyer_PW_F_user.Size = New System.Drawing.Size(125, 41)
        Me.BtnEnvoyer_PW_F_user.TabIndex = 364
        Me.BtnEnvoyer_PW_F_user.Text = "Envoyer"
        '
        'Guna2GroupBox12
        '
        Me.Guna2GroupBox12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GroupBox12.BorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox12.BorderRadius = 12
        Me.Guna2GroupBox12.Controls.Add(Me.Guna2ImageButton9)
        Me.Guna2GroupBox12.Controls.Add(Me.Guna2GradientButton40)
        Me.Guna2GroupBox12.Controls.Add(Me.Photo_first_user)
        Me.Guna2GroupBox12.CustomBorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox12.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2GroupBox12.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox12.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Guna2GroupBox12.ForeColor = System.Drawing.Color.Silver
        Me.Guna2GroupBox12.Location = New System.Drawing.Point(906, 185)
        Me.Guna2GroupBox12.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox12.Name = "Guna2GroupBox12"
        Me.Guna2GroupBox12.Size = New System.Drawing.Size(236, 249)
        Me.Guna2GroupBox12.TabIndex = 363
        Me.Guna2GroupBox12.Text = "Photo"
        Me.Guna2GroupBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Guna2ImageButton9
        '
        Me.Guna2ImageButton9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton9.BackColor = System.Drawing.Color.Transparent
        Me.Guna2ImageButton9.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton9.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton9.Image = My.Resources.Resources.add_photo
        Me.Guna2ImageButton9.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton9.ImageRotate = 0!
        Me.Guna2ImageButton9.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton9.Location = New System.Drawing.Point(183, 209)
        Me.Guna2ImageButton9.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton9.Name = "Guna2ImageButton9"
        Me.Guna2ImageButton9.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton9.Size = New System.Drawing.Size(38, 31)
        Me.Guna2ImageButton9.TabIndex = 256
        Me.Guna2ImageButton9.UseTransparentBackground = True
        '
        'Guna2GradientButton40
        '
        Me.Guna2GradientButton40.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton40.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton40.BorderRadius = 12
        Me.Guna2GradientButton40.BorderThickness = 2
        Me.Guna2GradientButton40.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton40.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton40.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton40.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton40.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton40.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton40.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton40.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton40.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton40.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton40.Location = New System.Drawing.Point(-60, 472)
        Me.Guna2GradientButton40.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton40.Name = "Guna2GradientButton40"
        Me.Guna2GradientButton40.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton40.Size = New System.Drawing.Size(349, 46)
        Me.Guna2GradientButton40.TabIndex = 254
        Me.Guna2GradientButton40.Text = "Quitter"
        '
        'Photo_first_user
        '
        Me.Photo_first_user.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Photo_first_user.BorderRadius = 6
        Me.Photo_first_user.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Photo_first_user.FillColor = System.Drawing.Color.Transparent
        Me.Photo_first_user.Image = My.Resources.Resources.man
        Me.Photo_first_user.ImageRotate = 0!
        Me.Photo_first_user.Location = New System.Drawing.Point(26, 49)
        Me.Photo_first_user.Margin = New System.Windows.Forms.Padding(2)
        Me.Photo_first_user.Name = "Photo_first_user"
        Me.Photo_first_user.Size = New System.Drawing.Size(190, 181)
        Me.Photo_first_user.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Photo_first_user.TabIndex = 51
        Me.Photo_first_user.TabStop = False
        '
        'coProfil_F_User
        '
        Me.coProfil_F_User.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.coProfil_F_User.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.coProfil_F_User.BorderColor = System.Drawing.Color.SlateGray
        Me.coProfil_F_User.BorderRadius = 6
        Me.coProfil_F_User.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.coProfil_F_User.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coProfil_F_User.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coProfil_F_User.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.coProfil_F_User.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coProfil_F_User.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coProfil_F_User.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.coProfil_F_User.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.coProfil_F_User.ItemHeight = 30
        Me.coProfil_F_User.Items.AddRange(New Object() {"Admin", "Semi admin", "Admin Senior", "Utilisateur", "Caissier(e)", "Vendeur(se)", "Boss", "PDG", "Propriétaire", "Manager"})
        Me.coProfil_F_User.Location = New System.Drawing.Point(406, 332)
        Me.coProfil_F_User.Margin = New System.Windows.Forms.Padding(2)
        Me.coProfil_F_User.Name = "coProfil_F_User"
        Me.coProfil_F_User.Size = New System.Drawing.Size(461, 36)
        Me.coProfil_F_User.TabIndex = 359
        '
        'Label50
        '
        Me.Label50.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label50.Location = New System.Drawing.Point(405, 306)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(44, 20)
        Me.Label50.TabIndex = 357
        Me.Label50.Text = "Profil"
        '
        'Cosexe_F_user
        '
        Me.Cosexe_F_user.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Cosexe_F_user.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Cosexe_F_user.BorderColor = System.Drawing.Color.SlateGray
        Me.Cosexe_F_user.BorderRadius = 6
        Me.Cosexe_F_user.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Cosexe_F_user.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cosexe_F_user.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cosexe_F_user.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Cosexe_F_user.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Cosexe_F_user.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Cosexe_F_user.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Cosexe_F_user.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Cosexe_F_user.ItemHeight = 30
        Me.Cosexe_F_user.Items.AddRange(New Object() {"M", "F"})
        Me.Cosexe_F_user.Location = New System.Drawing.Point(34, 329)
        Me.Cosexe_F_user.Margin = New System.Windows.Forms.Padding(2)
        Me.Cosexe_F_user.Name = "Cosexe_F_user"
        Me.Cosexe_F_user.Size = New System.Drawing.Size(318, 36)
        Me.Cosexe_F_user.TabIndex = 358
        '
        'Label57
        '
        Me.Label57.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label57.Location = New System.Drawing.Point(30, 303)
        Me.Label57.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(43, 20)
        Me.Label57.TabIndex = 356
        Me.Label57.Text = "Sexe"
        '
        'CheckBox2
        '
        Me.CheckBox2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBox2.Location = New System.Drawing.Point(859, 25)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(136, 26)
        Me.CheckBox2.TabIndex = 354
        Me.CheckBox2.Text = "CheckBox1"
        Me.CheckBox2.UseVisualStyleBackColor = True
        Me.CheckBox2.Visible = False
        '
        'Btnvalider_F_User
        '
        Me.Btnvalider_F_User.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Btnvalider_F_User.BackColor = System.Drawing.Color.Transparent
        Me.Btnvalider_F_User.BorderColor = System.Drawing.Color.DimGray
        Me.Btnvalider_F_User.BorderRadius = 12
        Me.Btnvalider_F_User.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Btnvalider_F_User.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Btnvalider_F_User.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Btnvalider_F_User.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Btnvalider_F_User.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Btnvalider_F_User.Enabled = False
        Me.Btnvalider_F_User.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Btnvalider_F_User.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Btnvalider_F_User.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Btnvalider_F_User.ForeColor = System.Drawing.Color.White
        Me.Btnvalider_F_User.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Btnvalider_F_User.Location = New System.Drawing.Point(481, 393)
        Me.Btnvalider_F_User.Margin = New System.Windows.Forms.Padding(2)
        Me.Btnvalider_F_User.Name = "Btnvalider_F_User"
        Me.Btnvalider_F_User.PressedColor = System.Drawing.Color.Peru
        Me.Btnvalider_F_User.Size = New System.Drawing.Size(128, 41)
        Me.Btnvalider_F_User.TabIndex = 352
        Me.Btnvalider_F_User.Text = "Valider"
        '
        'Guna2Separator4
        '
        Me.Guna2Separator4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator4.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Separator4.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator4.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator4.Location = New System.Drawing.Point(27, 436)
        Me.Guna2Separator4.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator4.Name = "Guna2Separator4"
        Me.Guna2Separator4.Size = New System.Drawing.Size(1164, 21)
        Me.Guna2Separator4.TabIndex = 351
        '
        'Guna2Separator16
        '
        Me.Guna2Separator16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator16.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Separator16.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator16.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator16.Location = New System.Drawing.Point(19, 60)
        Me.Guna2Separator16.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator16.Name = "Guna2Separator16"
        Me.Guna2Separator16.Size = New System.Drawing.Size(1182, 10)
        Me.Guna2Separator16.TabIndex = 350
        '
        'Label59
        '
        Me.Label59.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label59.Location = New System.Drawing.Point(405, 237)
        Me.Label59.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(168, 20)
        Me.Label59.TabIndex = 349
        Me.Label59.Text = "Confirm mot de passe"
        '
        'Label60
        '
        Me.Label60.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label60.Location = New System.Drawing.Point(405, 168)
        Me.Label60.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(109, 20)
        Me.Label60.TabIndex = 348
        Me.Label60.Text = "Mot de passe"
        '
        'Label76
        '
        Me.Label76.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label76.Location = New System.Drawing.Point(31, 369)
        Me.Label76.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(70, 20)
        Me.Label76.TabIndex = 347
        Me.Label76.Text = "Contact"
        '
        'Label156
        '
        Me.Label156.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label156.AutoSize = True
        Me.Label156.BackColor = System.Drawing.Color.Transparent
        Me.Label156.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label156.Location = New System.Drawing.Point(30, 231)
        Me.Label156.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(118, 20)
        Me.Label156.TabIndex = 346
        Me.Label156.Text = "Nom de famille"
        '
        'Label157
        '
        Me.Label157.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label157.AutoSize = True
        Me.Label157.BackColor = System.Drawing.Color.Transparent
        Me.Label157.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label157.Location = New System.Drawing.Point(405, 97)
        Me.Label157.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(51, 20)
        Me.Label157.TabIndex = 345
        Me.Label157.Text = "E-mail"
        '
        'Label160
        '
        Me.Label160.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label160.AutoSize = True
        Me.Label160.BackColor = System.Drawing.Color.Transparent
        Me.Label160.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label160.Location = New System.Drawing.Point(30, 165)
        Me.Label160.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(65, 20)
        Me.Label160.TabIndex = 344
        Me.Label160.Text = "Prénom"
        '
        'Label163
        '
        Me.Label163.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label163.AutoSize = True
        Me.Label163.BackColor = System.Drawing.Color.Transparent
        Me.Label163.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label163.Location = New System.Drawing.Point(30, 94)
        Me.Label163.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(58, 20)
        Me.Label163.TabIndex = 343
        Me.Label163.Text = "Id user"
        '
        'txtConfrim_PW_F_USer
        '
        Me.txtConfrim_PW_F_USer.AcceptsTab = True
        Me.txtConfrim_PW_F_USer.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtConfrim_PW_F_USer.BorderColor = System.Drawing.Color.SlateGray
        Me.txtConfrim_PW_F_USer.BorderRadius = 6
        Me.txtConfrim_PW_F_USer.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtConfrim_PW_F_USer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtConfrim_PW_F_USer.DefaultText = ""
        Me.txtConfrim_PW_F_USer.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtConfrim_PW_F_USer.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtConfrim_PW_F_USer.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtConfrim_PW_F_USer.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtConfrim_PW_F_USer.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtConfrim_PW_F_USer.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtConfrim_PW_F_USer.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtConfrim_PW_F_USer.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtConfrim_PW_F_USer.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtConfrim_PW_F_USer.Location = New System.Drawing.Point(406, 261)
        Me.txtConfrim_PW_F_USer.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtConfrim_PW_F_USer.Name = "txtConfrim_PW_F_USer"
        Me.txtConfrim_PW_F_USer.PlaceholderText = ""
        Me.txtConfrim_PW_F_USer.SelectedText = ""
        Me.txtConfrim_PW_F_USer.Size = New System.Drawing.Size(461, 38)
        Me.txtConfrim_PW_F_USer.TabIndex = 341
        Me.txtConfrim_PW_F_USer.UseSystemPasswordChar = True
        '
        'txtPW_F_User
        '
        Me.txtPW_F_User.AcceptsTab = True
        Me.txtPW_F_User.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtPW_F_User.BorderColor = System.Drawing.Color.SlateGray
        Me.txtPW_F_User.BorderRadius = 6
        Me.txtPW_F_User.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtPW_F_User.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPW_F_User.DefaultText = ""
        Me.txtPW_F_User.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtPW_F_User.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtPW_F_User.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPW_F_User.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPW_F_User.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtPW_F_User.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPW_F_User.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtPW_F_User.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtPW_F_User.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPW_F_User.Location = New System.Drawing.Point(406, 192)
        Me.txtPW_F_User.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtPW_F_User.Name = "txtPW_F_User"
        Me.txtPW_F_User.PlaceholderText = ""
        Me.txtPW_F_User.SelectedText = ""
        Me.txtPW_F_User.Size = New System.Drawing.Size(461, 38)
        Me.txtPW_F_User.TabIndex = 340
        Me.txtPW_F_User.UseSystemPasswordChar = True
        '
        'txtEmail_f_User
        '
        Me.txtEmail_f_User.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtEmail_f_User.BorderColor = System.Drawing.Color.SlateGray
        Me.txtEmail_f_User.BorderRadius = 6
        Me.txtEmail_f_User.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtEmail_f_User.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmail_f_User.DefaultText = ""
        Me.txtEmail_f_User.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtEmail_f_User.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtEmail_f_User.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtEmail_f_User.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtEmail_f_User.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtEmail_f_User.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEmail_f_User.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtEmail_f_User.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtEmail_f_User.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEmail_f_User.Location = New System.Drawing.Point(406, 123)
        Me.txtEmail_f_User.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtEmail_f_User.Name = "txtEmail_f_User"
        Me.txtEmail_f_User.PlaceholderText = ""
        Me.txtEmail_f_User.SelectedText = ""
        Me.txtEmail_f_User.Size = New System.Drawing.Size(311, 38)
        Me.txtEmail_f_User.TabIndex = 337
        '
        'txtcontact_F_User
        '
        Me.txtcontact_F_User.AcceptsTab = True
        Me.txtcontact_F_User.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtcontact_F_User.BorderColor = System.Drawing.Color.SlateGray
        Me.txtcontact_F_User.BorderRadius = 6
        Me.txtcontact_F_User.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtcontact_F_User.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtcontact_F_User.DefaultText = ""
        Me.txtcontact_F_User.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtcontact_F_User.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtcontact_F_User.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtcontact_F_User.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtcontact_F_User.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtcontact_F_User.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtcontact_F_User.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtcontact_F_User.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtcontact_F_User.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtcontact_F_User.Location = New System.Drawing.Point(35, 396)
        Me.txtcontact_F_User.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtcontact_F_User.Name = "txtcontact_F_User"
        Me.txtcontact_F_User.PlaceholderText = ""
        Me.txtcontact_F_User.SelectedText = ""
        Me.txtcontact_F_User.Size = New System.Drawing.Size(316, 38)
        Me.txtcontact_F_User.TabIndex = 339
        '
        'txtnom_F_Useer
        '
        Me.txtnom_F_Useer.AcceptsTab = True
        Me.txtnom_F_Useer.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtnom_F_Useer.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnom_F_Useer.BorderRadius = 6
        Me.txtnom_F_Useer.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnom_F_Useer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnom_F_Useer.DefaultText = ""
        Me.txtnom_F_Useer.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtnom_F_Useer.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtnom_F_Useer.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnom_F_Useer.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnom_F_Useer.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnom_F_Useer.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnom_F_Useer.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtnom_F_Useer.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnom_F_Useer.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnom_F_Useer.Location = New System.Drawing.Point(34, 258)
        Me.txtnom_F_Useer.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnom_F_Useer.Name = "txtnom_F_Useer"
        Me.txtnom_F_Useer.PlaceholderText = ""
        Me.txtnom_F_Useer.SelectedText = ""
        Me.txtnom_F_Useer.Size = New System.Drawing.Size(317, 38)
        Me.txtnom_F_Useer.TabIndex = 338
        '
        'txtprenom_F_User
        '
        Me.txtprenom_F_User.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtprenom_F_User.BorderColor = System.Drawing.Color.SlateGray
        Me.txtprenom_F_User.BorderRadius = 6
        Me.txtprenom_F_User.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtprenom_F_User.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtprenom_F_User.DefaultText = ""
        Me.txtprenom_F_User.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtprenom_F_User.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtprenom_F_User.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtprenom_F_User.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtprenom_F_User.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtprenom_F_User.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtprenom_F_User.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtprenom_F_User.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtprenom_F_User.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtprenom_F_User.Location = New System.Drawing.Point(34, 189)
        Me.txtprenom_F_User.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtprenom_F_User.Name = "txtprenom_F_User"
        Me.txtprenom_F_User.PlaceholderText = ""
        Me.txtprenom_F_User.SelectedText = ""
        Me.txtprenom_F_User.Size = New System.Drawing.Size(317, 38)
        Me.txtprenom_F_User.TabIndex = 336
        '
        'txtid_f_User
        '
        Me.txtid_f_User.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtid_f_User.BorderColor = System.Drawing.Color.SlateGray
        Me.txtid_f_User.BorderRadius = 6
        Me.txtid_f_User.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtid_f_User.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtid_f_User.DefaultText = ""
        Me.txtid_f_User.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtid_f_User.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtid_f_User.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtid_f_User.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtid_f_User.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtid_f_User.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtid_f_User.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtid_f_User.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtid_f_User.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtid_f_User.Location = New System.Drawing.Point(34, 120)
        Me.txtid_f_User.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtid_f_User.Name = "txtid_f_User"
        Me.txtid_f_User.PlaceholderText = ""
        Me.txtid_f_User.ReadOnly = True
        Me.txtid_f_User.SelectedText = ""
        Me.txtid_f_User.Size = New System.Drawing.Size(317, 38)
        Me.txtid_f_User.TabIndex = 335
        '
        'Guna2GradientButton38
        '
        Me.Guna2GradientButton38.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton38.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton38.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton38.BorderRadius = 8
        Me.Guna2GradientButton38.BorderThickness = 2
        Me.Guna2GradientButton38.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton38.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton38.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton38.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton38.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton38.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton38.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton38.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton38.ForeColor = System.Drawing.Color.LightGray
        Me.Guna2GradientButton38.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton38.Image = My.Resources.Resources.back
        Me.Guna2GradientButton38.Location = New System.Drawing.Point(666, 391)
        Me.Guna2GradientButton38.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton38.Name = "Guna2GradientButton38"
        Me.Guna2GradientButton38.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton38.Size = New System.Drawing.Size(128, 41)
        Me.Guna2GradientButton38.TabIndex = 365
        Me.Guna2GradientButton38.Text = "Annuler"
        '
        'Guna2ImageButton25
        '
        Me.Guna2ImageButton25.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton25.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton25.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton25.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton25.ImageRotate = 0!
        Me.Guna2ImageButton25.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton25.Location = New System.Drawing.Point(503, 12)
        Me.Guna2ImageButton25.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton25.Name = "Guna2ImageButton25"
        Me.Guna2ImageButton25.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton25.Size = New System.Drawing.Size(62, 47)
        Me.Guna2ImageButton25.TabIndex = 360
        '
        'Guna2GradientButton41
        '
        Me.Guna2GradientButton41.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton41.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton41.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton41.BorderRadius = 8
        Me.Guna2GradientButton41.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton41.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton41.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton41.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton41.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton41.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton41.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton41.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton41.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton41.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton41.Image = My.Resources.Resources.add__3_
        Me.Guna2GradientButton41.Location = New System.Drawing.Point(1042, 10)
        Me.Guna2GradientButton41.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton41.Name = "Guna2GradientButton41"
        Me.Guna2GradientButton41.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton41.Size = New System.Drawing.Size(159, 41)
        Me.Guna2GradientButton41.TabIndex = 355
        Me.Guna2GradientButton41.Text = "Nouveau"
        '
        'txtRech_F_User
        '
        Me.txtRech_F_User.BorderColor = System.Drawing.Color.SlateGray
        Me.txtRech_F_User.BorderRadius = 6
        Me.txtRech_F_User.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtRech_F_User.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRech_F_User.DefaultText = ""
        Me.txtRech_F_User.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtRech_F_User.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtRech_F_User.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRech_F_User.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRech_F_User.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtRech_F_User.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRech_F_User.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRech_F_User.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRech_F_User.IconLeft = My.Resources.Resources.Rech
        Me.txtRech_F_User.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.txtRech_F_User.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.txtRech_F_User.Location = New System.Drawing.Point(33, 17)
        Me.txtRech_F_User.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtRech_F_User.Name = "txtRech_F_User"
        Me.txtRech_F_User.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.txtRech_F_User.PlaceholderText = "Rechercher"
        Me.txtRech_F_User.SelectedText = ""
        Me.txtRech_F_User.Size = New System.Drawing.Size(469, 38)
        Me.txtRech_F_User.TabIndex = 342
        '
        'T_Reab
        '
        Me.T_Reab.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Reab.Controls.Add(Me.Guna2VScrollBar6)
        Me.T_Reab.Controls.Add(Me.Guna2GroupBox14)
        Me.T_Reab.Controls.Add(Me.Guna2GradientButton4)
        Me.T_Reab.Controls.Add(Me.BtnValider_abonnement)
        Me.T_Reab.Controls.Add(Me.Label77)
        Me.T_Reab.Controls.Add(Me.Label78)
        Me.T_Reab.Controls.Add(Me.Label18)
        Me.T_Reab.Controls.Add(Me.Label70)
        Me.T_Reab.Controls.Add(Me.txtidbar_Ab)
        Me.T_Reab.Controls.Add(Me.Label19)
        Me.T_Reab.Controls.Add(Me.txtType_Ab_EnCours)
        Me.T_Reab.Controls.Add(Me.txtDurree_Ab_Encours)
        Me.T_Reab.Controls.Add(Me.txtNbre_jour_Ab_Rest)
        Me.T_Reab.Controls.Add(Me.txtEmail_Ab)
        Me.T_Reab.Controls.Add(Me.txtNom_bar_Ab)
        Me.T_Reab.Controls.Add(Me.Guna2Separator11)
        Me.T_Reab.Controls.Add(Me.dtgv_Ab)
        Me.T_Reab.Controls.Add(Me.Guna2GradientButton8)
        Me.T_Reab.Controls.Add(Me.Guna2TextBox13)
        Me.T_Reab.Controls.Add(Me.Guna2ImageButton11)
        Me.T_Reab.ImageIndex = 15
        Me.T_Reab.Location = New System.Drawing.Point(4, 44)
        Me.T_Reab.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Reab.Name = "T_Reab"
        Me.T_Reab.Size = New System.Drawing.Size(1219, 702)
        Me.T_Reab.TabIndex = 2
        Me.T_Reab.Text = "Réabonnement"
        '
        'Guna2VScrollBar6
        '
        Me.Guna2VScrollBar6.AutoRoundedCorners = True
        Me.Guna2VScrollBar6.BindingContainer = Me.dtgv_Ab
        Me.Guna2VScrollBar6.BorderRadius = 9
        Me.Guna2VScrollBar6.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2VScrollBar6.InUpdate = False
        Me.Guna2VScrollBar6.LargeChange = 10
        Me.Guna2VScrollBar6.Location = New System.Drawing.Point(761, 101)
        Me.Guna2VScrollBar6.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar6.Minimum = 1
        Me.Guna2VScrollBar6.Name = "Guna2VScrollBar6"
        Me.Guna2VScrollBar6.ScrollbarSize = 21
        Me.Guna2VScrollBar6.Size = New System.Drawing.Size(21, 583)
        Me.Guna2VScrollBar6.TabIndex = 119
        Me.Guna2VScrollBar6.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Inset
        Me.Guna2VScrollBar6.Value = 1
        '
        'Guna2GroupBox14
        '
        Me.Guna2GroupBox14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GroupBox14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2GroupBox14.BorderRadius = 12
        Me.Guna2GroupBox14.BorderThickness = 2
        Me.Guna2GroupBox14.Controls.Add(Me.RB_Essaie_Ab)
        Me.Guna2GroupBox14.Controls.Add(Me.RB_Journalier_Ab)
        Me.Guna2GroupBox14.Controls.Add(Me.RB_Annuel_Ab)
        Me.Guna2GroupBox14.Controls.Add(Me.RB_Mensuel_Ab)
        Me.Guna2GroupBox14.Controls.Add(Me.Guna2ImageButton33)
        Me.Guna2GroupBox14.Controls.Add(Me.txtidabon_Ab)
        Me.Guna2GroupBox14.Controls.Add(Me.txtduree_Ab)
        Me.Guna2GroupBox14.Controls.Add(Me.Label75)
        Me.Guna2GroupBox14.Controls.Add(Me.Label17)
        Me.Guna2GroupBox14.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2GroupBox14.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2GroupBox14.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox14.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Guna2GroupBox14.ForeColor = System.Drawing.Color.Teal
        Me.Guna2GroupBox14.Location = New System.Drawing.Point(810, 366)
        Me.Guna2GroupBox14.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox14.Name = "Guna2GroupBox14"
        Me.Guna2GroupBox14.Size = New System.Drawing.Size(396, 265)
        Me.Guna2GroupBox14.TabIndex = 120
        Me.Guna2GroupBox14.Text = "REABONNEMENT"
    End Sub
End Class
