Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Guna2TextBox17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2TextBox17.DefaultText = ""
        Me.Guna2TextBox17.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Guna2TextBox17.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Guna2TextBox17.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox17.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox17.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2TextBox17.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox17.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2TextBox17.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox17.IconLeft = My.Resources.Resources.Rech
        Me.Guna2TextBox17.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.Guna2TextBox17.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.Guna2TextBox17.Location = New System.Drawing.Point(682, 15)
        Me.Guna2TextBox17.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Guna2TextBox17.Name = "Guna2TextBox17"
        Me.Guna2TextBox17.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.Guna2TextBox17.PlaceholderText = "Rechercher"
        Me.Guna2TextBox17.SelectedText = ""
        Me.Guna2TextBox17.Size = New System.Drawing.Size(328, 38)
        Me.Guna2TextBox17.TabIndex = 108
        '
        'Guna2ImageButton29
        '
        Me.Guna2ImageButton29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton29.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton29.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton29.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton29.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton29.ImageRotate = 0!
        Me.Guna2ImageButton29.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton29.Location = New System.Drawing.Point(1014, 11)
        Me.Guna2ImageButton29.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton29.Name = "Guna2ImageButton29"
        Me.Guna2ImageButton29.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton29.Size = New System.Drawing.Size(68, 42)
        Me.Guna2ImageButton29.TabIndex = 107
        '
        'ListView2
        '
        Me.ListView2.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid
        Me.ListView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView2.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.ListView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView2.Font = New System.Drawing.Font("Century Gothic", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView2.ForeColor = System.Drawing.Color.LightGray
        Me.ListView2.FullRowSelect = True
        Me.ListView2.HideSelection = False
        Me.ListView2.LargeImageList = Me.ImageList7
        Me.ListView2.Location = New System.Drawing.Point(5, 62)
        Me.ListView2.Margin = New System.Windows.Forms.Padding(2)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ListView2.ShowItemToolTips = True
        Me.ListView2.Size = New System.Drawing.Size(527, 470)
        Me.ListView2.SmallImageList = Me.ImageList7
        Me.ListView2.TabIndex = 101
        Me.ListView2.UseCompatibleStateImageBehavior = False
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.BackColor = System.Drawing.Color.Transparent
        Me.Label172.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label172.Location = New System.Drawing.Point(5, 26)
        Me.Label172.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(211, 28)
        Me.Label172.TabIndex = 98
        Me.Label172.Text = "Liste d'utilisateurs"
        '
        'txtNom_user_p_inno
        '
        Me.txtNom_user_p_inno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtNom_user_p_inno.BorderColor = System.Drawing.Color.SlateGray
        Me.txtNom_user_p_inno.BorderRadius = 6
        Me.txtNom_user_p_inno.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtNom_user_p_inno.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNom_user_p_inno.DefaultText = ""
        Me.txtNom_user_p_inno.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNom_user_p_inno.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNom_user_p_inno.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNom_user_p_inno.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNom_user_p_inno.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtNom_user_p_inno.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNom_user_p_inno.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtNom_user_p_inno.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtNom_user_p_inno.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNom_user_p_inno.Location = New System.Drawing.Point(5, 557)
        Me.txtNom_user_p_inno.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtNom_user_p_inno.Name = "txtNom_user_p_inno"
        Me.txtNom_user_p_inno.PlaceholderText = ""
        Me.txtNom_user_p_inno.ReadOnly = True
        Me.txtNom_user_p_inno.SelectedText = ""
        Me.txtNom_user_p_inno.Size = New System.Drawing.Size(321, 38)
        Me.txtNom_user_p_inno.TabIndex = 93
        '
        'T_historique_inno
        '
        Me.T_historique_inno.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_historique_inno.Controls.Add(Me.Guna2ImageButton35)
        Me.T_historique_inno.Controls.Add(Me.RB_Journaliers_User_Inno_treace)
        Me.T_historique_inno.Controls.Add(Me.RB_Mensuel_U_inno_Trace)
        Me.T_historique_inno.Controls.Add(Me.Guna2VScrollBar11)
        Me.T_historique_inno.Controls.Add(Me.Date_trace_inno)
        Me.T_historique_inno.Controls.Add(Me.Guna2Separator20)
        Me.T_historique_inno.Controls.Add(Me.dtgv_users_inno)
        Me.T_historique_inno.Controls.Add(Me.Guna2TextBox19)
        Me.T_historique_inno.Controls.Add(Me.Guna2ImageButton30)
        Me.T_historique_inno.ImageIndex = 2
        Me.T_historique_inno.Location = New System.Drawing.Point(4, 44)
        Me.T_historique_inno.Margin = New System.Windows.Forms.Padding(2)
        Me.T_historique_inno.Name = "T_historique_inno"
        Me.T_historique_inno.Size = New System.Drawing.Size(1118, 605)
        Me.T_historique_inno.TabIndex = 2
        Me.T_historique_inno.Text = "Users story"
        '
        'Guna2ImageButton35
        '
        Me.Guna2ImageButton35.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton35.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton35.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton35.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton35.ImageRotate = 0!
        Me.Guna2ImageButton35.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton35.Location = New System.Drawing.Point(358, 28)
        Me.Guna2ImageButton35.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton35.Name = "Guna2ImageButton35"
        Me.Guna2ImageButton35.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton35.Size = New System.Drawing.Size(62, 47)
        Me.Guna2ImageButton35.TabIndex = 120
        '
        'RB_Journaliers_User_Inno_treace
        '
        Me.RB_Journaliers_User_Inno_treace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Journaliers_User_Inno_treace.AutoSize = True
        Me.RB_Journaliers_User_Inno_treace.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Journaliers_User_Inno_treace.ForeColor = System.Drawing.Color.LightGray
        Me.RB_Journaliers_User_Inno_treace.Location = New System.Drawing.Point(567, 34)
        Me.RB_Journaliers_User_Inno_treace.Name = "RB_Journaliers_User_Inno_treace"
        Me.RB_Journaliers_User_Inno_treace.Size = New System.Drawing.Size(114, 28)
        Me.RB_Journaliers_User_Inno_treace.TabIndex = 118
        Me.RB_Journaliers_User_Inno_treace.TabStop = True
        Me.RB_Journaliers_User_Inno_treace.Text = "Journalier"
        Me.RB_Journaliers_User_Inno_treace.UseVisualStyleBackColor = True
        '
        'RB_Mensuel_U_inno_Trace
        '
        Me.RB_Mensuel_U_inno_Trace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Mensuel_U_inno_Trace.AutoSize = True
        Me.RB_Mensuel_U_inno_Trace.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Mensuel_U_inno_Trace.ForeColor = System.Drawing.Color.LightGray
        Me.RB_Mensuel_U_inno_Trace.Location = New System.Drawing.Point(731, 35)
        Me.RB_Mensuel_U_inno_Trace.Name = "RB_Mensuel_U_inno_Trace"
        Me.RB_Mensuel_U_inno_Trace.Size = New System.Drawing.Size(104, 28)
        Me.RB_Mensuel_U_inno_Trace.TabIndex = 119
        Me.RB_Mensuel_U_inno_Trace.TabStop = True
        Me.RB_Mensuel_U_inno_Trace.Text = "Mensuel"
        Me.RB_Mensuel_U_inno_Trace.UseVisualStyleBackColor = True
        '
        'Guna2VScrollBar11
        '
        Me.Guna2VScrollBar11.AutoRoundedCorners = True
        Me.Guna2VScrollBar11.BindingContainer = Me.dtgv_users_inno
        Me.Guna2VScrollBar11.BorderRadius = 9
        Me.Guna2VScrollBar11.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2VScrollBar11.InUpdate = False
        Me.Guna2VScrollBar11.LargeChange = 10
        Me.Guna2VScrollBar11.Location = New System.Drawing.Point(1078, 106)
        Me.Guna2VScrollBar11.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar11.Minimum = 1
        Me.Guna2VScrollBar11.Name = "Guna2VScrollBar11"
        Me.Guna2VScrollBar11.ScrollbarSize = 21
        Me.Guna2VScrollBar11.Size = New System.Drawing.Size(21, 509)
        Me.Guna2VScrollBar11.TabIndex = 114
        Me.Guna2VScrollBar11.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.None
        Me.Guna2VScrollBar11.Value = 1
        '
        'dtgv_users_inno
        '
        Me.dtgv_users_inno.AllowUserToAddRows = False
        Me.dtgv_users_inno.AllowUserToDeleteRows = False
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_users_inno.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle17
        Me.dtgv_users_inno.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgv_users_inno.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle18.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_users_inno.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dtgv_users_inno.ColumnHeadersHeight = 50
        Me.dtgv_users_inno.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14})
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_users_inno.DefaultCellStyle = DataGridViewCellStyle19
        Me.dtgv_users_inno.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_users_inno.Location = New System.Drawing.Point(2, 106)
        Me.dtgv_users_inno.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv_users_inno.Name = "dtgv_users_inno"
        Me.dtgv_users_inno.ReadOnly = True
        Me.dtgv_users_inno.RowHeadersVisible = False
        Me.dtgv_users_inno.RowHeadersWidth = 21
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_users_inno.RowsDefaultCellStyle = DataGridViewCellStyle20
        Me.dtgv_users_inno.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_users_inno.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.dtgv_users_inno.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dtgv_users_inno.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Silver
        Me.dtgv_users_inno.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_users_inno.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_users_inno.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtgv_users_inno.RowTemplate.Height = 40
        Me.dtgv_users_inno.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dtgv_users_inno.Size = New System.Drawing.Size(1097, 509)
        Me.dtgv_users_inno.TabIndex = 97
        Me.dtgv_users_inno.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_users_inno.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_users_inno.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_users_inno.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_users_inno.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_users_inno.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.dtgv_users_inno.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_users_inno.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_users_inno.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_users_inno.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_users_inno.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_users_inno.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_users_inno.ThemeStyle.HeaderStyle.Height = 50
        Me.dtgv_users_inno.ThemeStyle.ReadOnly = True
        Me.dtgv_users_inno.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_users_inno.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_users_inno.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_users_inno.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_users_inno.ThemeStyle.RowsStyle.Height = 40
        Me.dtgv_users_inno.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_users_inno.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn11.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Heure"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.FillWeight = 180.0!
        Me.DataGridViewTextBoxColumn13.HeaderText = "Utilisateur"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.FillWeight = 300.0!
        Me.DataGridViewTextBoxColumn14.HeaderText = "Action"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'Date_trace_inno
        '
        Me.Date_trace_inno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Date_trace_inno.BorderRadius = 7
        Me.Date_trace_inno.Checked = True
        Me.Date_trace_inno.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Date_trace_inno.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Date_trace_inno.Location = New System.Drawing.Point(878, 34)
        Me.Date_trace_inno.Margin = New System.Windows.Forms.Padding(2)
        Me.Date_trace_inno.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.Date_trace_inno.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.Date_trace_inno.Name = "Date_trace_inno"
        Me.Date_trace_inno.Size = New System.Drawing.Size(138, 36)
        Me.Date_trace_inno.TabIndex = 110
        Me.Date_trace_inno.Value = New Date(2025, 6, 19, 5, 34, 42, 380)
        '
        'Guna2Separator20
        '
        Me.Guna2Separator20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator20.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Separator20.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator20.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator20.Location = New System.Drawing.Point(-8, 89)
        Me.Guna2Separator20.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator20.Name = "Guna2Separator20"
        Me.Guna2Separator20.Size = New System.Drawing.Size(1124, 10)
        Me.Guna2Separator20.TabIndex = 109
        '
        'Guna2TextBox19
        '
        Me.Guna2TextBox19.BorderColor = System.Drawing.Color.SlateGray
        Me.Guna2TextBox19.BorderRadius = 6
        Me.Guna2TextBox19.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2TextBox19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2TextBox19.DefaultText = ""
        Me.Guna2TextBox19.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Guna2TextBox19.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Guna2TextBox19.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox19.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox19.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2TextBox19.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox19.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2TextBox19.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox19.IconLeft = My.Resources.Resources.Rech
        Me.Guna2TextBox19.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.Guna2TextBox19.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.Guna2TextBox19.Location = New System.Drawing.Point(2, 34)
        Me.Guna2TextBox19.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Guna2TextBox19.Name = "Guna2TextBox19"
        Me.Guna2TextBox19.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.Guna2TextBox19.PlaceholderText = "Rechercher"
        Me.Guna2TextBox19.SelectedText = ""
        Me.Guna2TextBox19.Size = New System.Drawing.Size(350, 38)
        Me.Guna2TextBox19.TabIndex = 107
        '
        'Guna2ImageButton30
        '
        Me.Guna2ImageButton30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton30.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton30.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton30.Image = My.Resources.Resources.Rech
        Me.Guna2ImageButton30.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton30.ImageRotate = 0!
        Me.Guna2ImageButton30.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton30.Location = New System.Drawing.Point(1033, 28)
        Me.Guna2ImageButton30.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton30.Name = "Guna2ImageButton30"
        Me.Guna2ImageButton30.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton30.Size = New System.Drawing.Size(68, 44)
        Me.Guna2ImageButton30.TabIndex = 112
        '
        'T_Programmes_inno
        '
        Me.T_Programmes_inno.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Programmes_inno.ImageIndex = 8
        Me.T_Programmes_inno.Location = New System.Drawing.Point(4, 44)
        Me.T_Programmes_inno.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Programmes_inno.Name = "T_Programmes_inno"
        Me.T_Programmes_inno.Size = New System.Drawing.Size(1118, 605)
        Me.T_Programmes_inno.TabIndex = 3
        Me.T_Programmes_inno.Text = " Orgnisattion"
        '
        'Guna2Elipse1
        '
        Me.Guna2Elipse1.BorderRadius = 25
        Me.Guna2Elipse1.TargetControl = Me.Menu_Enrol
        '
        'Menu_Enrol
        '
        Me.Menu_Enrol.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Menu_Enrol.Controls.Add(Me.T_Enregistrement)
        Me.Menu_Enrol.Controls.Add(Me.T_Cartes)
        Me.Menu_Enrol.Controls.Add(Me.T_Rapport_Enreg)
        Me.Menu_Enrol.ItemSize = New System.Drawing.Size(180, 40)
        Me.Menu_Enrol.Location = New System.Drawing.Point(18, 8)
        Me.Menu_Enrol.Margin = New System.Windows.Forms.Padding(2)
        Me.Menu_Enrol.Name = "Menu_Enrol"
        Me.Menu_Enrol.SelectedIndex = 0
        Me.Menu_Enrol.Size = New System.Drawing.Size(1244, 714)
        Me.Menu_Enrol.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_Enrol.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Menu_Enrol.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_Enrol.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Menu_Enrol.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Menu_Enrol.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_Enrol.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_Enrol.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_Enrol.TabButtonIdleState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Menu_Enrol.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_Enrol.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_Enrol.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Menu_Enrol.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_Enrol.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Menu_Enrol.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Menu_Enrol.TabButtonSize = New System.Drawing.Size(180, 40)
        Me.Menu_Enrol.TabIndex = 0
        Me.Menu_Enrol.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_Enrol.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        '
        'T_Enregistrement
        '
        Me.T_Enregistrement.AutoScroll = True
        Me.T_Enregistrement.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Enregistrement.Controls.Add(Me.Guna2Panel6)
        Me.T_Enregistrement.Location = New System.Drawing.Point(4, 44)
        Me.T_Enregistrement.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Enregistrement.Name = "T_Enregistrement"
        Me.T_Enregistrement.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Enregistrement.Size = New System.Drawing.Size(1236, 666)
        Me.T_Enregistrement.TabIndex = 0
        Me.T_Enregistrement.Text = "Enregistrement"
        '
        'Guna2Panel6
        '
        Me.Guna2Panel6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel6.BorderColor = System.Drawing.Color.SlateGray
        Me.Guna2Panel6.BorderRadius = 8
        Me.Guna2Panel6.BorderThickness = 1
        Me.Guna2Panel6.Controls.Add(Me.Guna2Separator1)
        Me.Guna2Panel6.Controls.Add(Me.Guna2ImageButton7)
        Me.Guna2Panel6.Controls.Add(Me.Pic_QR_)
        Me.Guna2Panel6.Controls.Add(Me.Guna2GroupBox16)
        Me.Guna2Panel6.Controls.Add(Me.txtnum_ONA_AV)
        Me.Guna2Panel6.Controls.Add(Me.btnnew_E)
        Me.Guna2Panel6.Controls.Add(Me.Guna2GradientButton45)
        Me.Guna2Panel6.Controls.Add(Me.Guna2GroupBox3)
        Me.Guna2Panel6.Controls.Add(Me.Costatut_Av_Enr)
        Me.Guna2Panel6.Controls.Add(Me.Label20)
        Me.Guna2Panel6.Controls.Add(Me.txtEtat_Av_Enr)
        Me.Guna2Panel6.Controls.Add(Me.Label46)
        Me.Guna2Panel6.Controls.Add(Me.coSexe_Av_Enr)
        Me.Guna2Panel6.Controls.Add(Me.Label9)
        Me.Guna2Panel6.Controls.Add(Me.check_photo_)
        Me.Guna2Panel6.Controls.Add(Me.btnEnreg_A)
        Me.Guna2Panel6.Controls.Add(Me.date_ren_Serment)
        Me.Guna2Panel6.Controls.Add(Me.Date_serment_Av_Enr)
        Me.Guna2Panel6.Controls.Add(Me.Label88)
        Me.Guna2Panel6.Controls.Add(Me.Label10)
        Me.Guna2Panel6.Controls.Add(Me.Label11)
        Me.Guna2Panel6.Controls.Add(Me.Label45)
        Me.Guna2Panel6.Controls.Add(Me.Label7)
        Me.Guna2Panel6.Controls.Add(Me.Label5)
        Me.Guna2Panel6.Controls.Add(Me.Label4)
        Me.Guna2Panel6.Controls.Add(Me.Label12)
        Me.Guna2Panel6.Controls.Add(Me.Label8)
        Me.Guna2Panel6.Controls.Add(Me.Label6)
        Me.Guna2Panel6.Controls.Add(Me.Label3)
        Me.Guna2Panel6.Controls.Add(Me.Label1)
        Me.Guna2Panel6.Controls.Add(Me.txtAdresse_prof_Av)
        Me.Guna2Panel6.Controls.Add(Me.txtAdresse_phys_Av)
        Me.Guna2Panel6.Controls.Add(Me.txtTelephone_Av_Enr)
        Me.Guna2Panel6.Controls.Add(Me.txtEmail_Av_Enr)
        Me.Guna2Panel6.Controls.Add(Me.txtNationalite_Av_Enr)
        Me.Guna2Panel6.Controls.Add(Me.txtPrenom_Av_Enr)
        Me.Guna2Panel6.Controls.Add(Me.txtPostnom_Av_Enr)
        Me.Guna2Panel6.Controls.Add(Me.txtnom_AV_Enr)
        Me.Guna2Panel6.Controls.Add(Me.txtRecherce_Av_Enr)
        Me.Guna2Panel6.Controls.Add(Me.txtId_Av)
        Me.Guna2Panel6.Controls.Add(Me.Lab_titre_enreg)
        Me.Guna2Panel6.CustomBorderColor = System.Drawing.Color.DimGray
        Me.Guna2Panel6.FillColor = System.Drawing.Color.Transparent
        Me.Guna2Panel6.Location = New System.Drawing.Point(10, 11)
        Me.Guna2Panel6.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Panel6.Name = "Guna2Panel6"
        Me.Guna2Panel6.Size = New System.Drawing.Size(1222, 651)
        Me.Guna2Panel6.TabIndex = 6
        '
        'Guna2Separator1
        '
        Me.Guna2Separator1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator1.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator1.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator1.Location = New System.Drawing.Point(-7, 54)
        Me.Guna2Separator1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator1.Name = "Guna2Separator1"
        Me.Guna2Separator1.Size = New System.Drawing.Size(1227, 10)
        Me.Guna2Separator1.TabIndex = 293
        '
        'Guna2ImageButton7
        '
        Me.Guna2ImageButton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton7.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton7.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton7.Image = My.Resources.Resources.visualisation_de_documents
        Me.Guna2ImageButton7.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton7.ImageRotate = 0!
        Me.Guna2ImageButton7.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton7.Location = New System.Drawing.Point(541, 8)
        Me.Guna2ImageButton7.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton7.Name = "Guna2ImageButton7"
        Me.Guna2ImageButton7.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton7.Size = New System.Drawing.Size(52, 42)
        Me.Guna2ImageButton7.TabIndex = 330
        '
        'Pic_QR_
        '
        Me.Pic_QR_.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Pic_QR_.BackColor = System.Drawing.Color.Transparent
        Me.Pic_QR_.Location = New System.Drawing.Point(995, 349)
        Me.Pic_QR_.Margin = New System.Windows.Forms.Padding(2)
        Me.Pic_QR_.Name = "Pic_QR_"
        Me.Pic_QR_.Size = New System.Drawing.Size(129, 119)
        Me.Pic_QR_.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_QR_.TabIndex = 294
        Me.Pic_QR_.TabStop = False
        '
        'Guna2GroupBox16
        '
        Me.Guna2GroupBox16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GroupBox16.BorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox16.BorderRadius = 12
        Me.Guna2GroupBox16.Controls.Add(Me.btnWebcam)
        Me.Guna2GroupBox16.Controls.Add(Me.Guna2GradientButton52)
        Me.Guna2GroupBox16.Controls.Add(Me.photo)
        Me.Guna2GroupBox16.CustomBorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox16.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2GroupBox16.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox16.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Guna2GroupBox16.ForeColor = System.Drawing.Color.Silver
        Me.Guna2GroupBox16.Location = New System.Drawing.Point(942, 91)
        Me.Guna2GroupBox16.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox16.Name = "Guna2GroupBox16"
        Me.Guna2GroupBox16.Size = New System.Drawing.Size(228, 248)
        Me.Guna2GroupBox16.TabIndex = 329
        Me.Guna2GroupBox16.Text = "Photo"
        Me.Guna2GroupBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnWebcam
        '
        Me.btnWebcam.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWebcam.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnWebcam.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnWebcam.Image = My.Resources.Resources.add_photo
        Me.btnWebcam.ImageOffset = New System.Drawing.Point(0, 0)
        Me.btnWebcam.ImageRotate = 0!
        Me.btnWebcam.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnWebcam.Location = New System.Drawing.Point(171, 201)
        Me.btnWebcam.Margin = New System.Windows.Forms.Padding(2)
        Me.btnWebcam.Name = "btnWebcam"
        Me.btnWebcam.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnWebcam.Size = New System.Drawing.Size(54, 46)
        Me.btnWebcam.TabIndex = 255
        Me.btnWebcam.UseTransparentBackground = True
        '
        'Guna2GradientButton52
        '
        Me.Guna2GradientButton52.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton52.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton52.BorderRadius = 12
        Me.Guna2GradientButton52.BorderThickness = 2
        Me.Guna2GradientButton52.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton52.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton52.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton52.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton52.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton52.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton52.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton52.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton52.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton52.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton52.Location = New System.Drawing.Point(-64, 472)
        Me.Guna2GradientButton52.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton52.Name = "Guna2GradientButton52"
        Me.Guna2GradientButton52.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton52.Size = New System.Drawing.Size(349, 46)
        Me.Guna2GradientButton52.TabIndex = 254
        Me.Guna2GradientButton52.Text = "Quitter"
        '
        'photo
        '
        Me.photo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.photo.BorderRadius = 6
        Me.photo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.photo.FillColor = System.Drawing.Color.Transparent
        Me.photo.Image = My.Resources.Resources.add_user
        Me.photo.ImageRotate = 0!
        Me.photo.Location = New System.Drawing.Point(21, 59)
        Me.photo.Margin = New System.Windows.Forms.Padding(2)
        Me.photo.Name = "photo"
        Me.photo.Size = New System.Drawing.Size(185, 168)
        Me.photo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.photo.TabIndex = 51
        Me.photo.TabStop = False
        '
        'txtnum_ONA_AV
        '
        Me.txtnum_ONA_AV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtnum_ONA_AV.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnum_ONA_AV.BorderRadius = 6
        Me.txtnum_ONA_AV.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnum_ONA_AV.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnum_ONA_AV.DefaultText = ""
        Me.txtnum_ONA_AV.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnum_ONA_AV.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnum_ONA_AV.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnum_ONA_AV.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnum_ONA_AV.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnum_ONA_AV.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnum_ONA_AV.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtnum_ONA_AV.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnum_ONA_AV.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnum_ONA_AV.Location = New System.Drawing.Point(9, 183)
        Me.txtnum_ONA_AV.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnum_ONA_AV.Name = "txtnum_ONA_AV"
        Me.txtnum_ONA_AV.PlaceholderText = ""
        Me.txtnum_ONA_AV.SelectedText = ""
        Me.txtnum_ONA_AV.Size = New System.Drawing.Size(287, 42)
        Me.txtnum_ONA_AV.TabIndex = 328
        '
        'btnnew_E
        '
        Me.btnnew_E.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnnew_E.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnnew_E.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnnew_E.Image = My.Resources.Resources.add__3_
        Me.btnnew_E.ImageOffset = New System.Drawing.Point(0, 0)
        Me.btnnew_E.ImageRotate = 0!
        Me.btnnew_E.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnnew_E.Location = New System.Drawing.Point(1148, 8)
        Me.btnnew_E.Margin = New System.Windows.Forms.Padding(2)
        Me.btnnew_E.Name = "btnnew_E"
        Me.btnnew_E.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnnew_E.Size = New System.Drawing.Size(52, 42)
        Me.btnnew_E.TabIndex = 327
        '
        'Guna2GradientButton45
        '
        Me.Guna2GradientButton45.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton45.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton45.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton45.BorderRadius = 8
        Me.Guna2GradientButton45.BorderThickness = 2
        Me.Guna2GradientButton45.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton45.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton45.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton45.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton45.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton45.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton45.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton45.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton45.ForeColor = System.Drawing.Color.LightGray
        Me.Guna2GradientButton45.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton45.Image = My.Resources.Resources.back
        Me.Guna2GradientButton45.Location = New System.Drawing.Point(1075, 605)
        Me.Guna2GradientButton45.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton45.Name = "Guna2GradientButton45"
        Me.Guna2GradientButton45.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton45.Size = New System.Drawing.Size(128, 41)
        Me.Guna2GradientButton45.TabIndex = 318
        Me.Guna2GradientButton45.Text = "Annuler"
        '
        'Guna2GroupBox3
        '
        Me.Guna2GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Guna2GroupBox3.BorderColor = System.Drawing.Color.SlateGray
        Me.Guna2GroupBox3.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2GroupBox3.Controls.Add(Me.Lab_Attest)
        Me.Guna2GroupBox3.Controls.Add(Me.Lab_PV)
        Me.Guna2GroupBox3.Controls.Add(Me.Lab_cv)
        Me.Guna2GroupBox3.Controls.Add(Me.Lab_Diplome)
        Me.Guna2GroupBox3.Controls.Add(Me.Guna2ImageButton23)
        Me.Guna2GroupBox3.Controls.Add(Me.Guna2ImageButton22)
        Me.Guna2GroupBox3.Controls.Add(Me.Guna2ImageButton15)
        Me.Guna2GroupBox3.Controls.Add(Me.Guna2ImageButton14)
        Me.Guna2GroupBox3.Controls.Add(Me.txtAtt_Div_Enr)
        Me.Guna2GroupBox3.Controls.Add(Me.Label95)
        Me.Guna2GroupBox3.Controls.Add(Me.txtPV_Enr)
        Me.Guna2GroupBox3.Controls.Add(Me.Label94)
        Me.Guna2GroupBox3.Controls.Add(Me.txtCV_Enr)
        Me.Guna2GroupBox3.Controls.Add(Me.Label90)
        Me.Guna2GroupBox3.Controls.Add(Me.txtDiplome_Enr)
        Me.Guna2GroupBox3.Controls.Add(Me.Label89)
        Me.Guna2GroupBox3.CustomBorderColor = System.Drawing.Color.SlateGray
        Me.Guna2GroupBox3.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2GroupBox3.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Guna2GroupBox3.Location = New System.Drawing.Point(12, 468)
        Me.Guna2GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox3.Name = "Guna2GroupBox3"
        Me.Guna2GroupBox3.Size = New System.Drawing.Size(660, 178)
        Me.Guna2GroupBox3.TabIndex = 326
        Me.Guna2GroupBox3.Text = "Docuument à téléverser"
        Me.Guna2GroupBox3.TextOffset = New System.Drawing.Point(0, -5)
        '
        'Lab_Attest
        '
        Me.Lab_Attest.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_Attest.AutoSize = True
        Me.Lab_Attest.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Attest.ForeColor = System.Drawing.Color.White
        Me.Lab_Attest.Location = New System.Drawing.Point(368, 132)
        Me.Lab_Attest.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_Attest.Name = "Lab_Attest"
        Me.Lab_Attest.Size = New System.Drawing.Size(0, 18)
        Me.Lab_Attest.TabIndex = 310
        '
        'Lab_PV
        '
        Me.Lab_PV.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_PV.AutoSize = True
        Me.Lab_PV.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_PV.ForeColor = System.Drawing.Color.White
        Me.Lab_PV.Location = New System.Drawing.Point(368, 67)
        Me.Lab_PV.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_PV.Name = "Lab_PV"
        Me.Lab_PV.Size = New System.Drawing.Size(0, 18)
        Me.Lab_PV.TabIndex = 310
        '
        'Lab_cv
        '
        Me.Lab_cv.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_cv.AutoSize = True
        Me.Lab_cv.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_cv.ForeColor = System.Drawing.Color.White
        Me.Lab_cv.Location = New System.Drawing.Point(32, 137)
        Me.Lab_cv.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_cv.Name = "Lab_cv"
        Me.Lab_cv.Size = New System.Drawing.Size(0, 18)
        Me.Lab_cv.TabIndex = 310
        '
        'Lab_Diplome
        '
        Me.Lab_Diplome.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_Diplome.AutoSize = True
        Me.Lab_Diplome.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Diplome.ForeColor = System.Drawing.Color.White
        Me.Lab_Diplome.Location = New System.Drawing.Point(32, 66)
        Me.Lab_Diplome.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_Diplome.Name = "Lab_Diplome"
        Me.Lab_Diplome.Size = New System.Drawing.Size(0, 18)
        Me.Lab_Diplome.TabIndex = 310
        '
        'Guna2ImageButton23
        '
        Me.Guna2ImageButton23.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Guna2ImageButton23.HoverState.ImageSize = New System.Drawing.Size(28, 28)
        Me.Guna2ImageButton23.Image = My.Resources.Resources.new_folder
        Me.Guna2ImageButton23.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton23.ImageRotate = 0!
        Me.Guna2ImageButton23.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton23.Location = New System.Drawing.Point(524, 93)
        Me.Guna2ImageButton23.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton23.Name = "Guna2ImageButton23"
        Me.Guna2ImageButton23.PressedState.ImageSize = New System.Drawing.Size(28, 28)
        Me.Guna2ImageButton23.Size = New System.Drawing.Size(40, 34)
        Me.Guna2ImageButton23.TabIndex = 61
        '
        'Guna2ImageButton22
        '
        Me.Guna2ImageButton22.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Guna2ImageButton22.HoverState.ImageSize = New System.Drawing.Size(28, 28)
        Me.Guna2ImageButton22.Image = My.Resources.Resources.new_folder
        Me.Guna2ImageButton22.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton22.ImageRotate = 0!
        Me.Guna2ImageButton22.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton22.Location = New System.Drawing.Point(592, 26)
        Me.Guna2ImageButton22.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton22.Name = "Guna2ImageButton22"
        Me.Guna2ImageButton22.PressedState.ImageSize = New System.Drawing.Size(28, 28)
        Me.Guna2ImageButton22.Size = New System.Drawing.Size(40, 34)
        Me.Guna2ImageButton22.TabIndex = 60
        '
        'Guna2ImageButton15
        '
        Me.Guna2ImageButton15.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Guna2ImageButton15.HoverState.ImageSize = New System.Drawing.Size(28, 28)
        Me.Guna2ImageButton15.Image = My.Resources.Resources.new_folder
        Me.Guna2ImageButton15.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton15.ImageRotate = 0!
        Me.Guna2ImageButton15.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton15.Location = New System.Drawing.Point(66, 93)
        Me.Guna2ImageButton15.Margin = New System.Windows.Forms.Padding(2)
    End Sub

End Class
