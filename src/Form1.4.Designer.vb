Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle9 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As DataGridViewCellStyle = New DataGridViewCellStyle()
        DataGridViewCellStyle9.BackColor = Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle9.ForeColor = Color.DarkGray
        DataGridViewCellStyle9.SelectionBackColor = Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = Color.LightGray
        Me.dtgv_User.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dtgv_User.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Bottom) _
            Or AnchorStyles.Left) _
            Or AnchorStyles.Right, AnchorStyles)
        Me.dtgv_User.BackgroundColor = Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle10.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle10.Font = New Font("Century Gothic", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = Color.Gray
        DataGridViewCellStyle10.Padding = New Padding(15, 0, 0, 0)
        DataGridViewCellStyle10.SelectionBackColor = Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = Color.Gray
        DataGridViewCellStyle10.WrapMode = DataGridViewTriState.[True]
        Me.dtgv_User.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dtgv_User.ColumnHeadersHeight = 50
        Me.dtgv_User.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25})
        DataGridViewCellStyle11.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = Color.White
        DataGridViewCellStyle11.Font = New Font("Century Gothic", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = Color.Black
        DataGridViewCellStyle11.SelectionBackColor = Color.Gray
        DataGridViewCellStyle11.SelectionForeColor = Color.White
        DataGridViewCellStyle11.WrapMode = DataGridViewTriState.[False]
        Me.dtgv_User.DefaultCellStyle = DataGridViewCellStyle11
        Me.dtgv_User.GridColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_User.Location = New Point(2, 445)
        Me.dtgv_User.Margin = New Padding(2)
        Me.dtgv_User.Name = "dtgv_User"
        Me.dtgv_User.ReadOnly = True
        Me.dtgv_User.RowHeadersVisible = False
        Me.dtgv_User.RowHeadersWidth = 21
        DataGridViewCellStyle12.BackColor = Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle12.ForeColor = Color.DarkGray
        DataGridViewCellStyle12.SelectionBackColor = Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = Color.LightGray
        Me.dtgv_User.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dtgv_User.RowTemplate.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_User.RowTemplate.DefaultCellStyle.BackColor = Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.dtgv_User.RowTemplate.DefaultCellStyle.Font = New Font("Segoe UI Symbol", 9.0!)
        Me.dtgv_User.RowTemplate.DefaultCellStyle.ForeColor = Color.Silver
        Me.dtgv_User.RowTemplate.DefaultCellStyle.Padding = New Padding(15, 0, 0, 0)
        Me.dtgv_User.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_User.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtgv_User.RowTemplate.Height = 40
        Me.dtgv_User.Size = New Size(1242, 249)
        Me.dtgv_User.TabIndex = 96
        Me.dtgv_User.ThemeStyle.AlternatingRowsStyle.BackColor = Color.White
        Me.dtgv_User.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_User.ThemeStyle.AlternatingRowsStyle.ForeColor = Color.Empty
        Me.dtgv_User.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = Color.Empty
        Me.dtgv_User.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = Color.Empty
        Me.dtgv_User.ThemeStyle.BackColor = Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.dtgv_User.ThemeStyle.GridColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_User.ThemeStyle.HeaderStyle.BackColor = Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_User.ThemeStyle.HeaderStyle.BorderStyle = DataGridViewHeaderBorderStyle.[None]
        Me.dtgv_User.ThemeStyle.HeaderStyle.Font = New Font("Century Gothic", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_User.ThemeStyle.HeaderStyle.ForeColor = Color.White
        Me.dtgv_User.ThemeStyle.HeaderStyle.HeaightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_User.ThemeStyle.HeaderStyle.Height = 50
        Me.dtgv_User.ThemeStyle.ReadOnly = True
        Me.dtgv_User.ThemeStyle.RowsStyle.BackColor = Color.White
        Me.dtgv_User.ThemeStyle.RowsStyle.BorderStyle = DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_User.ThemeStyle.RowsStyle.Font = New Font("Century Gothic", 10.2!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_User.ThemeStyle.RowsStyle.ForeColor = Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_User.ThemeStyle.RowsStyle.Height = 40
        Me.dtgv_User.ThemeStyle.RowsStyle.SelectionBackColor = Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_User.ThemeStyle.RowsStyle.SelectionForeColor = Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "id"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.FillWeight = 250.0!
        Me.DataGridViewTextBoxColumn22.HeaderText = "Prénom"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn23.HeaderText = "Nom"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn24.HeaderText = "Profil"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = Color.Transparent
        Me.Label38.Font = New Font("Century Gothic", 14.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = SystemColors.AppWorkspace
        Me.Label38.Location = New Point(5, 26)
        Me.Label38.Margin = New Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New Size(211, 28)
        Me.Label38.TabIndex = 98
        Me.Label38.Text = "Liste d'utilisateurs"
        '
        'txtnomUser_P
        '
        Me.txtnomUser_P.Anchor = CType((AnchorStyles.Bottom Or AnchorStyles.Left), AnchorStyles)
        Me.txtnomUser_P.BorderColor = Color.SlateGray
        Me.txtnomUser_P.BorderRadius = 6
        Me.txtnomUser_P.BorderStyle = Drawing2D.DashStyle.Dot
        Me.txtnomUser_P.Cursor = Cursors.IBeam
        Me.txtnomUser_P.DefaultText = ""
        Me.txtnomUser_P.DisabledState.BorderColor = Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtnomUser_P.DisabledState.FillColor = Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtnomUser_P.DisabledState.ForeColor = Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnomUser_P.DisabledState.PlaceholderForeColor = Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnomUser_P.FillColor = Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnomUser_P.FocusedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnomUser_P.Font = New Font("Segoe UI", 13.0!)
        Me.txtnomUser_P.ForeColor = Color.Gainsboro
        Me.txtnomUser_P.HoverState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnomUser_P.Location = New Point(5, 651)
        Me.txtnomUser_P.Margin = New Padding(2, 4, 2, 4)
        Me.txtnomUser_P.Name = "txtnomUser_P"
        Me.txtnomUser_P.PlaceholderText = ""
        Me.txtnomUser_P.ReadOnly = True
        Me.txtnomUser_P.SelectedText = ""
        Me.txtnomUser_P.Size = New Size(419, 38)
        Me.txtnomUser_P.TabIndex = 93
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.TabPage13.Controls.Add(Me.RB_Journalier_tr)
        Me.TabPage13.Controls.Add(Me.RB_Mensuel_tr)
        Me.TabPage13.Controls.Add(Me.Guna2VScrollBar9)
        Me.TabPage13.Controls.Add(Me.date_trace)
        Me.TabPage13.Controls.Add(Me.Guna2Separator7)
        Me.TabPage13.Controls.Add(Me.dtgv_trace)
        Me.TabPage13.Controls.Add(Me.Guna2TextBox8)
        Me.TabPage13.Controls.Add(Me.Guna2ImageButton18)
        Me.TabPage13.Controls.Add(Me.Guna2ImageButton4)
        Me.TabPage13.ImageIndex = 2
        Me.TabPage13.Location = New Point(4, 44)
        Me.TabPage13.Margin = New Padding(2)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New Size(1249, 704)
        Me.TabPage13.TabIndex = 2
        Me.TabPage13.Text = "Trace"
        '
        'RB_Journalier_tr
        '
        Me.RB_Journalier_tr.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
        Me.RB_Journalier_tr.AutoSize = True
        Me.RB_Journalier_tr.Font = New Font("Microsoft Sans Serif", 11.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Journalier_tr.ForeColor = Color.LightGray
        Me.RB_Journalier_tr.Location = New Point(705, 33)
        Me.RB_Journalier_tr.Name = "RB_Journalier_tr"
        Me.RB_Journalier_tr.Size = New Size(114, 28)
        Me.RB_Journalier_tr.TabIndex = 120
        Me.RB_Journalier_tr.TabStop = True
        Me.RB_Journalier_tr.Text = "Journalier"
        Me.RB_Journalier_tr.UseVisualStyleBackColor = True
        '
        'RB_Mensuel_tr
        '
        Me.RB_Mensuel_tr.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
        Me.RB_Mensuel_tr.AutoSize = True
        Me.RB_Mensuel_tr.Font = New Font("Microsoft Sans Serif", 11.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Mensuel_tr.ForeColor = Color.LightGray
        Me.RB_Mensuel_tr.Location = New Point(869, 34)
        Me.RB_Mensuel_tr.Name = "RB_Mensuel_tr"
        Me.RB_Mensuel_tr.Size = New Size(104, 28)
        Me.RB_Mensuel_tr.TabIndex = 121
        Me.RB_Mensuel_tr.TabStop = True
        Me.RB_Mensuel_tr.Text = "Mensuel"
        Me.RB_Mensuel_tr.UseVisualStyleBackColor = True
        '
        'date_trace
        '
        Me.date_trace.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
        Me.date_trace.BorderRadius = 7
        Me.date_trace.Checked = True
        Me.date_trace.Font = New Font("Segoe UI", 9.0!)
        Me.date_trace.Format = DateTimePickerFormat.[Short]
        Me.date_trace.Location = New Point(1003, 34)
        Me.date_trace.Margin = New Padding(2)
        Me.date_trace.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.date_trace.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.date_trace.Name = "date_trace"
        Me.date_trace.Size = New Size(138, 36)
        Me.date_trace.TabIndex = 110
        Me.date_trace.Value = New Date(2025, 6, 19, 5, 34, 42, 380)
        '
        'Guna2Separator7
        '
        Me.Guna2Separator7.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
        Me.Guna2Separator7.BackColor = Color.Transparent
        Me.Guna2Separator7.FillColor = Color.SlateGray
        Me.Guna2Separator7.FillStyle = Drawing2D.DashStyle.Dot
        Me.Guna2Separator7.Location = New Point(-8, 89)
        Me.Guna2Separator7.Margin = New Padding(2)
        Me.Guna2Separator7.Name = "Guna2Separator7"
        Me.Guna2Separator7.Size = New Size(1255, 10)
        Me.Guna2Separator7.TabIndex = 109
        '
        'Guna2TextBox8
        '
        Me.Guna2TextBox8.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
        Me.Guna2TextBox8.BorderColor = Color.SlateGray
        Me.Guna2TextBox8.BorderRadius = 6
        Me.Guna2TextBox8.BorderStyle = Drawing2D.DashStyle.Dot
        Me.Guna2TextBox8.Cursor = Cursors.IBeam
        Me.Guna2TextBox8.DefaultText = ""
        Me.Guna2TextBox8.DisabledState.BorderColor = Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Guna2TextBox8.DisabledState.FillColor = Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Guna2TextBox8.DisabledState.ForeColor = Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox8.DisabledState.PlaceholderForeColor = Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox8.FillColor = Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2TextBox8.FocusedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox8.Font = New Font("Segoe UI", 9.0!)
        Me.Guna2TextBox8.HoverState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox8.IconLeft = Global.QUAREVAN.My.Resources.Resources.Rech
        Me.Guna2TextBox8.IconLeftOffset = New Point(10, 0)
        Me.Guna2TextBox8.IconLeftSize = New Size(15, 15)
        Me.Guna2TextBox8.Location = New Point(2, 34)
        Me.Guna2TextBox8.Margin = New Padding(2, 4, 2, 4)
        Me.Guna2TextBox8.Name = "Guna2TextBox8"
        Me.Guna2TextBox8.PlaceholderForeColor = Color.DimGray
        Me.Guna2TextBox8.PlaceholderText = "Rechercher"
        Me.Guna2TextBox8.SelectedText = ""
        Me.Guna2TextBox8.Size = New Size(556, 38)
        Me.Guna2TextBox8.TabIndex = 107
        '
        'Guna2ImageButton18
        '
        Me.Guna2ImageButton18.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
        Me.Guna2ImageButton18.CheckedState.ImageSize = New Size(64, 64)
        Me.Guna2ImageButton18.HoverState.ImageSize = New Size(30, 30)
        Me.Guna2ImageButton18.Image = Global.QUAREVAN.My.Resources.Resources.Rech
        Me.Guna2ImageButton18.ImageOffset = New Point(0, 0)
        Me.Guna2ImageButton18.ImageRotate = 0!
        Me.Guna2ImageButton18.ImageSize = New Size(25, 25)
        Me.Guna2ImageButton18.Location = New Point(1153, 30)
        Me.Guna2ImageButton18.Margin = New Padding(2)
        Me.Guna2ImageButton18.Name = "Guna2ImageButton18"
        Me.Guna2ImageButton18.PressedState.ImageSize = New Size(30, 30)
        Me.Guna2ImageButton18.Size = New Size(68, 44)
        Me.Guna2ImageButton18.TabIndex = 112
        '
        'Guna2ImageButton4
        '
        Me.Guna2ImageButton4.Anchor = AnchorStyles.Top
        Me.Guna2ImageButton4.CheckedState.ImageSize = New Size(64, 64)
        Me.Guna2ImageButton4.HoverState.ImageSize = New Size(30, 30)
        Me.Guna2ImageButton4.Image = Global.QUAREVAN.My.Resources.Resources.sync
        Me.Guna2ImageButton4.ImageOffset = New Point(0, 0)
        Me.Guna2ImageButton4.ImageRotate = 0!
        Me.Guna2ImageButton4.ImageSize = New Size(25, 25)
        Me.Guna2ImageButton4.Location = New Point(569, 34)
        Me.Guna2ImageButton4.Margin = New Padding(2)
        Me.Guna2ImageButton4.Name = "Guna2ImageButton4"
        Me.Guna2ImageButton4.PressedState.ImageSize = New Size(30, 30)
        Me.Guna2ImageButton4.Size = New Size(67, 44)
        Me.Guna2ImageButton4.TabIndex = 108
        '
        'txtpasswod_user
        '
        Me.txtpasswod_user.AcceptsTab = True
        Me.txtpasswod_user.Anchor = AnchorStyles.Top
        Me.txtpasswod_user.BorderColor = Color.SlateGray
        Me.txtpasswod_user.BorderRadius = 6
        Me.txtpasswod_user.BorderStyle = Drawing2D.DashStyle.Dot
        Me.txtpasswod_user.Cursor = Cursors.IBeam
        Me.txtpasswod_user.DefaultText = ""
        Me.txtpasswod_user.DisabledState.BorderColor = Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtpasswod_user.DisabledState.FillColor = Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtpasswod_user.DisabledState.ForeColor = Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtpasswod_user.DisabledState.PlaceholderForeColor = Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtpasswod_user.FillColor = Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtpasswod_user.FocusedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtpasswod_user.Font = New Font("Segoe UI", 13.0!)
        Me.txtpasswod_user.ForeColor = Color.Gainsboro
        Me.txtpasswod_user.HoverState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtpasswod_user.Location = New Point(425, 184)
        Me.txtpasswod_user.Margin = New Padding(2, 4, 2, 4)
        Me.txtpasswod_user.Name = "txtpasswod_user"
        Me.txtpasswod_user.PlaceholderText = ""
        Me.txtpasswod_user.SelectedText = ""
        Me.txtpasswod_user.Size = New Size(516, 38)
        Me.txtpasswod_user.TabIndex = 88
        Me.txtpasswod_user.UseSystemPasswordChar = True
        '
        'TabPage27
        '
        Me.TabPage27.BackColor = Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.TabPage27.Controls.Add(Me.ReportViewer8)
        Me.TabPage27.Controls.Add(Me.ReportViewer5)
        Me.TabPage27.Controls.Add(Me.Guna2GroupBox5)
        Me.TabPage27.Location = New Point(4, 44)
        Me.TabPage27.Margin = New Padding(2)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Padding = New Padding(2)
        Me.TabPage27.Size = New Size(1263, 685)
        Me.TabPage27.TabIndex = 1
        Me.TabPage27.Text = "Rapport de caisse"
        '
        'ReportViewer8
        '
        Me.ReportViewer8.Anchor = CType((((AnchorStyles.Top Or AnchorStyles.Bottom) _
            Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
        Me.ReportViewer8.BackColor = Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.ReportViewer8.BorderStyle = BorderStyle.None
        Me.ReportViewer8.Location = New Point(30, 447)
        Me.ReportViewer8.Margin = New Padding(4)
        Me.ReportViewer8.Name = "ReportViewer8"
        Me.ReportViewer8.Size = New Size(1217, 232)
        Me.ReportViewer8.TabIndex = 264
        Me.ReportViewer8.Visible = False
        '
        'ReportViewer5
        '
        Me.ReportViewer5.Anchor = CType((((AnchorStyles.Top Or AnchorStyles.Bottom) _
            Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
        Me.ReportViewer5.BackColor = Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.ReportViewer5.BorderStyle = BorderStyle.None
        Me.ReportViewer5.Location = New Point(17, 247)
        Me.ReportViewer5.Margin = New Padding(4)
        Me.ReportViewer5.Name = "ReportViewer5"
        Me.ReportViewer5.Size = New Size(1231, 440)
        Me.ReportViewer5.TabIndex = 263
        '
        'Guna2GroupBox5
        '
        Me.Guna2GroupBox5.Anchor = CType(((AnchorStyles.Top Or AnchorStyles.Left) _
            Or AnchorStyles.Right), AnchorStyles)
        Me.Guna2GroupBox5.BorderColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2GroupBox5.BorderRadius = 12
        Me.Guna2GroupBox5.Controls.Add(Me.Check_Tout)
        Me.Guna2GroupBox5.Controls.Add(Me.RB_Sortie)
        Me.Guna2GroupBox5.Controls.Add(Me.RB_Entree)
        Me.Guna2GroupBox5.Controls.Add(Me.BtbRecerch_rapport)
        Me.Guna2GroupBox5.Controls.Add(Me.Guna2GradientButton7)
        Me.Guna2GroupBox5.Controls.Add(Me.GB_Specifier_Caisse)
        Me.Guna2GroupBox5.Controls.Add(Me.GB_Choix_Caisse)
        Me.Guna2GroupBox5.CustomBorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Guna2GroupBox5.CustomBorderThickness = New Padding(0)
        Me.Guna2GroupBox5.FillColor = Color.Transparent
        Me.Guna2GroupBox5.Font = New Font("Segoe UI", 14.0!, FontStyle.Bold)
        Me.Guna2GroupBox5.ForeColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Guna2GroupBox5.Location = New Point(14, 14)
        Me.Guna2GroupBox5.Margin = New Padding(2)
        Me.Guna2GroupBox5.Name = "Guna2GroupBox5"
        Me.Guna2GroupBox5.Size = New Size(1233, 218)
        Me.Guna2GroupBox5.TabIndex = 262
        Me.Guna2GroupBox5.Text = "CRITERES"
        '
        'Check_Tout
        '
        Me.Check_Tout.AutoSize = True
        Me.Check_Tout.CheckedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Check_Tout.CheckedState.BorderThickness = 0
        Me.Check_Tout.CheckedState.FillColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Check_Tout.CheckedState.InnerColor = Color.White
        Me.Check_Tout.CheckedState.InnerOffset = -4
        Me.Check_Tout.Font = New Font("Segoe UI", 10.0!)
        Me.Check_Tout.Location = New Point(134, 126)
        Me.Check_Tout.Margin = New Padding(2)
        Me.Check_Tout.Name = "Check_Tout"
        Me.Check_Tout.Size = New Size(126, 27)
        Me.Check_Tout.TabIndex = 163
        Me.Check_Tout.Text = "Afficher tout"
        Me.Check_Tout.UncheckedState.BorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Check_Tout.UncheckedState.BorderThickness = 2
        Me.Check_Tout.UncheckedState.FillColor = Color.Transparent
        Me.Check_Tout.UncheckedState.InnerColor = Color.Transparent
        '
        'RB_Sortie
        '
        Me.RB_Sortie.AutoSize = True
        Me.RB_Sortie.CheckedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RB_Sortie.CheckedState.BorderThickness = 0
        Me.RB_Sortie.CheckedState.FillColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RB_Sortie.CheckedState.InnerColor = Color.White
        Me.RB_Sortie.CheckedState.InnerOffset = -4
        Me.RB_Sortie.Font = New Font("Segoe UI", 10.0!)
        Me.RB_Sortie.Location = New Point(134, 87)
        Me.RB_Sortie.Margin = New Padding(2)
        Me.RB_Sortie.Name = "RB_Sortie"
        Me.RB_Sortie.Size = New Size(75, 27)
        Me.RB_Sortie.TabIndex = 164
        Me.RB_Sortie.Text = "Sortie"
        Me.RB_Sortie.UncheckedState.BorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.RB_Sortie.UncheckedState.BorderThickness = 2
        Me.RB_Sortie.UncheckedState.FillColor = Color.Transparent
        Me.RB_Sortie.UncheckedState.InnerColor = Color.Transparent
        '
        'RB_Entree
        '
        Me.RB_Entree.AutoSize = True
        Me.RB_Entree.CheckedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RB_Entree.CheckedState.BorderThickness = 0
        Me.RB_Entree.CheckedState.FillColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RB_Entree.CheckedState.InnerColor = Color.White
        Me.RB_Entree.CheckedState.InnerOffset = -4
        Me.RB_Entree.Font = New Font("Segoe UI", 10.0!)
        Me.RB_Entree.Location = New Point(134, 56)
        Me.RB_Entree.Margin = New Padding(2)
        Me.RB_Entree.Name = "RB_Entree"
        Me.RB_Entree.Size = New Size(80, 27)
        Me.RB_Entree.TabIndex = 164
        Me.RB_Entree.Text = "Entrée"
        Me.RB_Entree.UncheckedState.BorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.RB_Entree.UncheckedState.BorderThickness = 2
        Me.RB_Entree.UncheckedState.FillColor = Color.Transparent
        Me.RB_Entree.UncheckedState.InnerColor = Color.Transparent
        '
        'BtbRecerch_rapport
        '
        Me.BtbRecerch_rapport.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
        Me.BtbRecerch_rapport.BackColor = Color.Transparent
        Me.BtbRecerch_rapport.BorderColor = Color.DimGray
        Me.BtbRecerch_rapport.BorderRadius = 8
        Me.BtbRecerch_rapport.DisabledState.BorderColor = Color.DarkGray
        Me.BtbRecerch_rapport.DisabledState.CustomBorderColor = Color.DarkGray
        Me.BtbRecerch_rapport.DisabledState.FillColor = Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtbRecerch_rapport.DisabledState.FillColor2 = Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtbRecerch_rapport.DisabledState.ForeColor = Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtbRecerch_rapport.Enabled = False
        Me.BtbRecerch_rapport.FillColor = Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtbRecerch_rapport.FillColor2 = Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.BtbRecerch_rapport.Font = New Font("Century Gothic", 9.0!)
        Me.BtbRecerch_rapport.ForeColor = Color.White
        Me.BtbRecerch_rapport.GradientMode = Drawing2D.LinearGradientMode.Vertical
        Me.BtbRecerch_rapport.ImageAlign = HorizontalAlignment.Left
        Me.BtbRecerch_rapport.ImageOffset = New Point(10, 0)
        Me.BtbRecerch_rapport.Location = New Point(1081, 144)
        Me.BtbRecerch_rapport.Margin = New Padding(2)
        Me.BtbRecerch_rapport.Name = "BtbRecerch_rapport"
        Me.BtbRecerch_rapport.PressedColor = Color.Peru
        Me.BtbRecerch_rapport.Size = New Size(131, 41)
        Me.BtbRecerch_rapport.TabIndex = 59
        Me.BtbRecerch_rapport.Text = "Rechercher"
        Me.BtbRecerch_rapport.TextAlign = HorizontalAlignment.Left
        Me.BtbRecerch_rapport.TextOffset = New Point(10, 0)
        '
        'Guna2GradientButton7
        '
        Me.Guna2GradientButton7.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
        Me.Guna2GradientButton7.BackColor = Color.Transparent
        Me.Guna2GradientButton7.BorderColor = Color.DimGray
        Me.Guna2GradientButton7.BorderRadius = 8
        Me.Guna2GradientButton7.DisabledState.BorderColor = Color.DarkGray
        Me.Guna2GradientButton7.DisabledState.CustomBorderColor = Color.DarkGray
        Me.Guna2GradientButton7.DisabledState.FillColor = Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton7.DisabledState.FillColor2 = Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton7.DisabledState.ForeColor = Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton7.FillColor = Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton7.FillColor2 = Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton7.Font = New Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton7.ForeColor = Color.White
        Me.Guna2GradientButton7.GradientMode = Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton7.ImageAlign = HorizontalAlignment.Left
        Me.Guna2GradientButton7.ImageOffset = New Point(10, 0)
        Me.Guna2GradientButton7.Location = New Point(1081, 56)
        Me.Guna2GradientButton7.Margin = New Padding(2)
        Me.Guna2GradientButton7.Name = "Guna2GradientButton7"
        Me.Guna2GradientButton7.PressedColor = Color.Peru
        Me.Guna2GradientButton7.Size = New Size(131, 41)
        Me.Guna2GradientButton7.TabIndex = 59
        Me.Guna2GradientButton7.Text = "Actualiser"
        Me.Guna2GradientButton7.TextAlign = HorizontalAlignment.Left
        Me.Guna2GradientButton7.TextOffset = New Point(10, 0)
        '
        'GB_Specifier_Caisse
        '
        Me.GB_Specifier_Caisse.Anchor = AnchorStyles.Right
        Me.GB_Specifier_Caisse.BorderColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.GB_Specifier_Caisse.BorderRadius = 10
        Me.GB_Specifier_Caisse.Controls.Add(Me.date_du)
        Me.GB_Specifier_Caisse.Controls.Add(Me.date_au)
        Me.GB_Specifier_Caisse.Controls.Add(Me.Date_caisse)
        Me.GB_Specifier_Caisse.Controls.Add(Me.Label85)
        Me.GB_Specifier_Caisse.Controls.Add(Me.Label44)
        Me.GB_Specifier_Caisse.Controls.Add(Me.Label43)
        Me.GB_Specifier_Caisse.CustomBorderColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.GB_Specifier_Caisse.CustomBorderThickness = New Padding(0, 30, 0, 0)
        Me.GB_Specifier_Caisse.Enabled = False
        Me.GB_Specifier_Caisse.FillColor = Color.Transparent
        Me.GB_Specifier_Caisse.Font = New Font("Segoe UI", 9.0!)
        Me.GB_Specifier_Caisse.ForeColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.GB_Specifier_Caisse.Location = New Point(604, 14)
        Me.GB_Specifier_Caisse.Margin = New Padding(2)
        Me.GB_Specifier_Caisse.Name = "GB_Specifier_Caisse"
        Me.GB_Specifier_Caisse.Size = New Size(426, 192)
        Me.GB_Specifier_Caisse.TabIndex = 157
        Me.GB_Specifier_Caisse.Text = "Choix du rapport"
        Me.GB_Specifier_Caisse.TextOffset = New Point(0, -4)
        '
        'date_du
        '
        Me.date_du.BorderRadius = 7
        Me.date_du.Checked = True
        Me.date_du.Font = New Font("Segoe UI", 9.0!)
        Me.date_du.ForeColor = Color.Black
        Me.date_du.Format = DateTimePickerFormat.[Short]
        Me.date_du.Location = New Point(22, 135)
        Me.date_du.Margin = New Padding(2)
        Me.date_du.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.date_du.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.date_du.Name = "date_du"
        Me.date_du.Size = New Size(171, 36)
        Me.date_du.TabIndex = 156
        Me.date_du.Value = New Date(2025, 7, 2, 14, 52, 48, 0)
        '
        'date_au
        '
        Me.date_au.BorderRadius = 7
        Me.date_au.Checked = True
        Me.date_au.Font = New Font("Segoe UI", 9.0!)
        Me.date_au.ForeColor = Color.Black
        Me.date_au.Format = DateTimePickerFormat.[Short]
        Me.date_au.Location = New Point(211, 135)
        Me.date_au.Margin = New Padding(2)
        Me.date_au.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.date_au.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.date_au.Name = "date_au"
        Me.date_au.Size = New Size(160, 36)
        Me.date_au.TabIndex = 156
        Me.date_au.Value = New Date(2025, 7, 2, 14, 52, 48, 0)
        '
        'Date_caisse
        '
        Me.Date_caisse.BorderRadius = 7
        Me.Date_caisse.Checked = True
        Me.Date_caisse.Font = New Font("Segoe UI", 9.0!)
        Me.Date_caisse.ForeColor = Color.Black
        Me.Date_caisse.Format = DateTimePickerFormat.[Short]
        Me.Date_caisse.Location = New Point(22, 65)
        Me.Date_caisse.Margin = New Padding(2)
        Me.Date_caisse.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.Date_caisse.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.Date_caisse.Name = "Date_caisse"
        Me.Date_caisse.Size = New Size(171, 36)
        Me.Date_caisse.TabIndex = 156
        Me.Date_caisse.Value = New Date(2025, 7, 2, 14, 52, 48, 0)
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New Font("Century Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Label85.Location = New Point(21, 42)
        Me.Label85.Margin = New Padding(2, 0, 2, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New Size(45, 20)
        Me.Label85.TabIndex = 154
        Me.Label85.Text = "Date"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New Font("Century Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Label44.Location = New Point(205, 111)
        Me.Label44.Margin = New Padding(2, 0, 2, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New Size(29, 20)
        Me.Label44.TabIndex = 154
        Me.Label44.Text = "Au"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New Font("Century Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Label43.Location = New Point(21, 112)
        Me.Label43.Margin = New Padding(2, 0, 2, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New Size(29, 20)
        Me.Label43.TabIndex = 154
        Me.Label43.Text = "Du"
        '
        'GB_Choix_Caisse
        '
        Me.GB_Choix_Caisse.Anchor = AnchorStyles.Right
        Me.GB_Choix_Caisse.BorderColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.GB_Choix_Caisse.BorderRadius = 10
        Me.GB_Choix_Caisse.Controls.Add(Me.Check_periodique)
        Me.GB_Choix_Caisse.Controls.Add(Me.Check_Mensuel)
        Me.GB_Choix_Caisse.Controls.Add(Me.Check_journalier)
        Me.GB_Choix_Caisse.CustomBorderColor = Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.GB_Choix_Caisse.CustomBorderThickness = New Padding(0, 30, 0, 0)
        Me.GB_Choix_Caisse.Enabled = False
        Me.GB_Choix_Caisse.FillColor = Color.Transparent
        Me.GB_Choix_Caisse.Font = New Font("Segoe UI", 9.0!)
        Me.GB_Choix_Caisse.ForeColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.GB_Choix_Caisse.Location = New Point(375, 14)
        Me.GB_Choix_Caisse.Margin = New Padding(2)
        Me.GB_Choix_Caisse.Name = "GB_Choix_Caisse"
        Me.GB_Choix_Caisse.Size = New Size(175, 192)
        Me.GB_Choix_Caisse.TabIndex = 3
        Me.GB_Choix_Caisse.Text = "Choix du rapport"
        Me.GB_Choix_Caisse.TextOffset = New Point(0, -4)
        '
        'Check_periodique
        '
        Me.Check_periodique.AutoSize = True
        Me.Check_periodique.CheckedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Check_periodique.CheckedState.BorderThickness = 0
        Me.Check_periodique.CheckedState.FillColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Check_periodique.CheckedState.InnerColor = Color.White
        Me.Check_periodique.CheckedState.InnerOffset = -4
        Me.Check_periodique.Font = New Font("Segoe UI", 10.0!)
        Me.Check_periodique.Location = New Point(27, 130)
        Me.Check_periodique.Margin = New Padding(2)
        Me.Check_periodique.Name = "Check_periodique"
        Me.Check_periodique.Size = New Size(112, 27)
        Me.Check_periodique.TabIndex = 163
        Me.Check_periodique.Text = "Périodique"
        Me.Check_periodique.UncheckedState.BorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Check_periodique.UncheckedState.BorderThickness = 2
        Me.Check_periodique.UncheckedState.FillColor = Color.Transparent
        Me.Check_periodique.UncheckedState.InnerColor = Color.Transparent
        '
        'Check_Mensuel
        '
        Me.Check_Mensuel.AutoSize = True
        Me.Check_Mensuel.CheckedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Check_Mensuel.CheckedState.BorderThickness = 0
        Me.Check_Mensuel.CheckedState.FillColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Check_Mensuel.CheckedState.InnerColor = Color.White
        Me.Check_Mensuel.CheckedState.InnerOffset = -4
        Me.Check_Mensuel.Font = New Font("Segoe UI", 10.0!)
        Me.Check_Mensuel.Location = New Point(27, 99)
        Me.Check_Mensuel.Margin = New Padding(2)
        Me.Check_Mensuel.Name = "Check_Mensuel"
        Me.Check_Mensuel.Size = New Size(95, 27)
        Me.Check_Mensuel.TabIndex = 163
        Me.Check_Mensuel.Text = "Mensuel"
        Me.Check_Mensuel.UncheckedState.BorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Check_Mensuel.UncheckedState.BorderThickness = 2
        Me.Check_Mensuel.UncheckedState.FillColor = Color.Transparent
        Me.Check_Mensuel.UncheckedState.InnerColor = Color.Transparent
        '
        'Check_journalier
        '
        Me.Check_journalier.AutoSize = True
        Me.Check_journalier.CheckedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Check_journalier.CheckedState.BorderThickness = 0
        Me.Check_journalier.CheckedState.FillColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Check_journalier.CheckedState.InnerColor = Color.White
        Me.Check_journalier.CheckedState.InnerOffset = -4
        Me.Check_journalier.Font = New Font("Segoe UI", 10.0!)
        Me.Check_journalier.Location = New Point(27, 70)
        Me.Check_journalier.Margin = New Padding(2)
        Me.Check_journalier.Name = "Check_journalier"
        Me.Check_journalier.Size = New Size(105, 27)
        Me.Check_journalier.TabIndex = 163
        Me.Check_journalier.Text = "Journalier"
        Me.Check_journalier.UncheckedState.BorderColor = Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Check_journalier.UncheckedState.BorderThickness = 2
        Me.Check_journalier.UncheckedState.FillColor = Color.Transparent
        Me.Check_journalier.UncheckedState.InnerColor = Color.Transparent
        '
        'Lab_id_user_acces
        '
        Me.Lab_id_user_acces.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
        Me.Lab_id_user_acces.AutoSize = True
        Me.Lab_id_user_acces.BackColor = Color.Transparent
        Me.Lab_id_user_acces.Font = New Font("Century Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_id_user_acces.ForeColor = SystemColors.AppWorkspace
        Me.Lab_id_user_acces.Location = New Point(494, 15)
        Me.Lab_id_user_acces.Margin = New Padding(2, 0, 2, 0)
        Me.Lab_id_user_acces.Name = "Lab_id_user_acces"
        Me.Lab_id_user_acces.Size = New Size(149, 20)
        Me.Lab_id_user_acces.TabIndex = 109
        Me.Lab_id_user_acces.Text = "Lab_id_user_acces"
        Me.Lab_id_user_acces.Visible = False
        '
        'Lab_Etat_
        '
        Me.Lab_Etat_.AutoSize = True
        Me.Lab_Etat_.BackColor = Color.Transparent
        Me.Lab_Etat_.Font = New Font("Century Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Etat_.ForeColor = SystemColors.AppWorkspace
        Me.Lab_Etat_.Location = New Point(405, 26)
        Me.Lab_Etat_.Margin = New Padding(2, 0, 2, 0)
        Me.Lab_Etat_.Name = "Lab_Etat_"
        Me.Lab_Etat_.Size = New Size(80, 20)
        Me.Lab_Etat_.TabIndex = 109
        Me.Lab_Etat_.Text = "Lab_Etat_"
        Me.Lab_Etat_.Visible = False
        '
        'Lab_idUt
        '
        Me.Lab_idUt.AutoSize = True
        Me.Lab_idUt.BackColor = Color.Transparent
        Me.Lab_idUt.Font = New Font("Century Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_idUt.ForeColor = SystemColors.AppWorkspace
        Me.Lab_idUt.Location = New Point(275, 26)
        Me.Lab_idUt.Margin = New Padding(2, 0, 2, 0)
        Me.Lab_idUt.Name = "Lab_idUt"
        Me.Lab_idUt.Size = New Size(73, 20)
        Me.Lab_idUt.TabIndex = 109
        Me.Lab_idUt.Text = "Lab_idUt"
        Me.Lab_idUt.Visible = False
        '
        'T_Acces
        '
        Me.T_Acces.BackColor = Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Acces.Controls.Add(Me.Lab_id_user_acces)
        Me.T_Acces.Controls.Add(Me.Lab_Etat_)
        Me.T_Acces.Controls.Add(Me.Lab_idUt)
        Me.T_Acces.Controls.Add(Me.GB_Acces)
        Me.T_Acces.Controls.Add(Me.btnBloquer_Acces)
        Me.T_Acces.Controls.Add(Me.btnValider_Acces)
        Me.T_Acces.Controls.Add(Me.Guna2TextBox1)
        Me.T_Acces.Controls.Add(Me.Guna2ImageButton6)
        Me.T_Acces.Controls.Add(Me.ListView1)
        Me.T_Acces.Controls.Add(Me.Label38)
        Me.T_Acces.Controls.Add(Me.txtnomUser_P)
        Me.T_Acces.ImageIndex = 4
        Me.T_Acces.Location = New Point(4, 44)
        Me.T_Acces.Margin = New Padding(2)
        Me.T_Acces.Name = "T_Acces"
        Me.T_Acces.Padding = New Padding(2)
        Me.T_Acces.Size = New Size(1249, 704)
        Me.T_Acces.TabIndex = 1
        Me.T_Acces.Text = "Accès"
        '
        'Guna2TextBox1
        '
        Me.Guna2TextBox1.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
        Me.Guna2TextBox1.BorderColor = Color.SlateGray
        Me.Guna2TextBox1.BorderRadius = 6
        Me.Guna2TextBox1.BorderStyle = Drawing2D.DashStyle.Dot
        Me.Guna2TextBox1.Cursor = Cursors.IBeam
        Me.Guna2TextBox1.DefaultText = ""
        Me.Guna2TextBox1.DisabledState.BorderColor = Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Guna2TextBox1.DisabledState.FillColor = Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Guna2TextBox1.DisabledState.ForeColor = Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox1.DisabledState.PlaceholderForeColor = Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox1.FillColor = Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2TextBox1.FocusedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox1.Font = New Font("Segoe UI", 9.0!)
        Me.Guna2TextBox1.HoverState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox1.IconLeft = Global.QUAREVAN.My.Resources.Resources.Rech
        Me.Guna2TextBox1.IconLeftOffset = New Point(10, 0)
        Me.Guna2TextBox1.IconLeftSize = New Size(15, 15)
        Me.Guna2TextBox1.Location = New Point(813, 15)
        Me.Guna2TextBox1.Margin = New Padding(2, 4, 2, 4)
        Me.Guna2TextBox1.Name = "Guna2TextBox1"
        Me.Guna2TextBox1.PlaceholderForeColor = Color.DimGray
        Me.Guna2TextBox1.PlaceholderText = "Rechercher"
        Me.Guna2TextBox1.SelectedText = ""
        Me.Guna2TextBox1.Size = New Size(328, 38)
        Me.Guna2TextBox1.TabIndex = 108
        '
        'Guna2ImageButton6
        '
        Me.Guna2ImageButton6.Anchor = CType((AnchorStyles.Top Or AnchorStyles.Right), AnchorStyles)
        Me.Guna2ImageButton6.CheckedState.ImageSize = New Size(64, 64)
        Me.Guna2ImageButton6.HoverState.ImageSize = New Size(30, 30)
        Me.Guna2ImageButton6.Image = Global.QUAREVAN.My.Resources.Resources.sync
        Me.Guna2ImageButton6.ImageOffset = New Point(0, 0)
        Me.Guna2ImageButton6.ImageRotate = 0!
        Me.Guna2ImageButton6.ImageSize = New Size(25, 25)
        Me.Guna2ImageButton6.Location = New Point(1145, 11)
        Me.Guna2ImageButton6.Margin = New Padding(2)
        Me.Guna2ImageButton6.Name = "Guna2ImageButton6"
        Me.Guna2ImageButton6.PressedState.ImageSize = New Size(30, 30)
        Me.Guna2ImageButton6.Size = New Size(68, 42)
        Me.Guna2ImageButton6.TabIndex = 107
        '
        'txtLogin_user
        '
        Me.txtLogin_user.Anchor = AnchorStyles.Top
        Me.txtLogin_user.BorderColor = Color.SlateGray
        Me.txtLogin_user.BorderRadius = 6
        Me.txtLogin_user.BorderStyle = Drawing2D.DashStyle.Dot
        Me.txtLogin_user.Cursor = Cursors.IBeam
        Me.txtLogin_user.DefaultText = ""
        Me.txtLogin_user.DisabledState.BorderColor = Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtLogin_user.DisabledState.FillColor = Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtLogin_user.DisabledState.ForeColor = Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtLogin_user.DisabledState.PlaceholderForeColor = Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtLogin_user.FillColor = Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtLogin_user.FocusedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtLogin_user.Font = New Font("Segoe UI", 13.0!)
        Me.txtLogin_user.ForeColor = Color.Gainsboro
        Me.txtLogin_user.HoverState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtLogin_user.Location = New Point(425, 115)
        Me.txtLogin_user.Margin = New Padding(2, 4, 2, 4)
        Me.txtLogin_user.Name = "txtLogin_user"
        Me.txtLogin_user.PlaceholderText = ""
        Me.txtLogin_user.SelectedText = ""
        Me.txtLogin_user.Size = New Size(516, 38)
        Me.txtLogin_user.TabIndex = 87
        '
        'txtContact_user
        '
        Me.txtContact_user.AcceptsTab = True
        Me.txtContact_user.Anchor = AnchorStyles.Top
        Me.txtContact_user.BorderColor = Color.SlateGray
        Me.txtContact_user.BorderRadius = 6
        Me.txtContact_user.BorderStyle = Drawing2D.DashStyle.Dot
        Me.txtContact_user.Cursor = Cursors.IBeam
        Me.txtContact_user.DefaultText = ""
        Me.txtContact_user.DisabledState.BorderColor = Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtContact_user.DisabledState.FillColor = Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtContact_user.DisabledState.ForeColor = Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtContact_user.DisabledState.PlaceholderForeColor = Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtContact_user.FillColor = Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtContact_user.FocusedState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtContact_user.Font = New Font("Segoe UI", 13.0!)
        Me.txtContact_user.ForeColor = Color.Gainsboro
        Me.txtContact_user.HoverState.BorderColor = Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtContact_user.Location = New Point(57, 388)

    End Sub

End Class
