Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Label47.Anchor = System.Windows.Forms.AnchorStyles.Top
        Label47.AutoSize = True
        Label47.BackColor = System.Drawing.Color.Transparent
        Label47.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Label47.Location = New System.Drawing.Point(53, 361)
        Label47.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(70, 20)
        Label47.TabIndex = 92
        Label47.Text = "Contact"
        Guna2VScrollBar9.AutoRoundedCorners = True
        Guna2VScrollBar9.BindingContainer = dtgv_trace
        Guna2VScrollBar9.BorderRadius = 9
        Guna2VScrollBar9.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Guna2VScrollBar9.InUpdate = False
        Guna2VScrollBar9.LargeChange = 10
        Guna2VScrollBar9.Location = New System.Drawing.Point(1204, 106)
        Guna2VScrollBar9.Margin = New System.Windows.Forms.Padding(2)
        Guna2VScrollBar9.Minimum = 1
        Guna2VScrollBar9.Name = "Guna2VScrollBar9"
        Guna2VScrollBar9.ScrollbarSize = 21
        Guna2VScrollBar9.Size = New System.Drawing.Size(21, 608)
        Guna2VScrollBar9.TabIndex = 114
        Guna2VScrollBar9.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Inset
        Guna2VScrollBar9.Value = 1
        dtgv_trace.AllowUserToAddRows = False
        dtgv_trace.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.LightGray
        dtgv_trace.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        dtgv_trace.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        dtgv_trace.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle8.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        dtgv_trace.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        dtgv_trace.ColumnHeadersHeight = 50
        dtgv_trace.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        dtgv_trace.DefaultCellStyle = DataGridViewCellStyle9
        dtgv_trace.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        dtgv_trace.Location = New System.Drawing.Point(2, 106)
        dtgv_trace.Margin = New System.Windows.Forms.Padding(2)
        dtgv_trace.Name = "dtgv_trace"
        dtgv_trace.ReadOnly = True
        dtgv_trace.RowHeadersVisible = False
        dtgv_trace.RowHeadersWidth = 21
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.LightGray
        dtgv_trace.RowsDefaultCellStyle = DataGridViewCellStyle10
        dtgv_trace.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dtgv_trace.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        dtgv_trace.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        dtgv_trace.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Silver
        dtgv_trace.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        dtgv_trace.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        dtgv_trace.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        dtgv_trace.RowTemplate.Height = 40
        dtgv_trace.ScrollBars = System.Windows.Forms.ScrollBars.None
        dtgv_trace.Size = New System.Drawing.Size(1223, 608)
        dtgv_trace.TabIndex = 97
        dtgv_trace.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        dtgv_trace.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        dtgv_trace.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        dtgv_trace.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        dtgv_trace.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        dtgv_trace.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        dtgv_trace.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        dtgv_trace.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        dtgv_trace.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        dtgv_trace.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtgv_trace.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        dtgv_trace.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        dtgv_trace.ThemeStyle.HeaderStyle.Height = 50
        dtgv_trace.ThemeStyle.ReadOnly = True
        dtgv_trace.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        dtgv_trace.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        dtgv_trace.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtgv_trace.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        dtgv_trace.ThemeStyle.RowsStyle.Height = 40
        dtgv_trace.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        dtgv_trace.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        DataGridViewTextBoxColumn28.FillWeight = 80.0!
        DataGridViewTextBoxColumn28.HeaderText = "Date"
        DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        DataGridViewTextBoxColumn28.ReadOnly = True
        DataGridViewTextBoxColumn29.HeaderText = "Heure"
        DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        DataGridViewTextBoxColumn29.ReadOnly = True
        DataGridViewTextBoxColumn30.FillWeight = 180.0!
        DataGridViewTextBoxColumn30.HeaderText = "Utilisateur"
        DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        DataGridViewTextBoxColumn30.ReadOnly = True
        DataGridViewTextBoxColumn31.FillWeight = 300.0!
        DataGridViewTextBoxColumn31.HeaderText = "Action"
        DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'TabPage14
        '
        TabPage14.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        TabPage14.Controls.Add(Guna2GradientPanel4)
        TabPage14.ImageIndex = 1
        TabPage14.Location = New System.Drawing.Point(4, 44)
        TabPage14.Margin = New System.Windows.Forms.Padding(2)
        TabPage14.Name = "TabPage14"
        TabPage14.Size = New System.Drawing.Size(1249, 704)
        TabPage14.TabIndex = 3
        TabPage14.Text = "Réference"
        '
        'Guna2GradientPanel4
        '
        Guna2GradientPanel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Guna2GradientPanel4.BorderColor = System.Drawing.Color.Transparent
        Guna2GradientPanel4.BorderRadius = 10
        Guna2GradientPanel4.BorderThickness = 1
        Guna2GradientPanel4.Controls.Add(Guna2TabControl7)
        Guna2GradientPanel4.Location = New System.Drawing.Point(51, 21)
        Guna2GradientPanel4.Margin = New System.Windows.Forms.Padding(2)
        Guna2GradientPanel4.Name = "Guna2GradientPanel4"
        Guna2GradientPanel4.Size = New System.Drawing.Size(1146, 663)
        Guna2GradientPanel4.TabIndex = 4
        '
        'Guna2TabControl7
        '
        Guna2TabControl7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Guna2TabControl7.Controls.Add(T_Session)
        Guna2TabControl7.Controls.Add(T_Echeance)
        Guna2TabControl7.ImageList = ImageList1
        Guna2TabControl7.ItemSize = New System.Drawing.Size(220, 40)
        Guna2TabControl7.Location = New System.Drawing.Point(11, 2)
        Guna2TabControl7.Margin = New System.Windows.Forms.Padding(2)
        Guna2TabControl7.Name = "Guna2TabControl7"
        Guna2TabControl7.SelectedIndex = 0
        Guna2TabControl7.Size = New System.Drawing.Size(1126, 653)
        Guna2TabControl7.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Guna2TabControl7.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Guna2TabControl7.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Guna2TabControl7.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Guna2TabControl7.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Guna2TabControl7.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Guna2TabControl7.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Guna2TabControl7.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Guna2TabControl7.TabButtonIdleState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(167, Byte), Integer))
        Guna2TabControl7.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Guna2TabControl7.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Guna2TabControl7.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Guna2TabControl7.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Guna2TabControl7.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Guna2TabControl7.TabButtonSelectedState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(255, Byte), Integer))
        Guna2TabControl7.TabButtonSize = New System.Drawing.Size(220, 40)
        Guna2TabControl7.TabIndex = 1
        Guna2TabControl7.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Guna2TabControl7.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        '
        'T_Session
        '
        T_Session.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        T_Session.Controls.Add(btnCloturer_session)
        T_Session.Controls.Add(Guna2GradientButton20)
        T_Session.Controls.Add(BtnValider_session_P)
        T_Session.Controls.Add(Guna2ImageButton5)
        T_Session.Controls.Add(List_session)
        T_Session.Controls.Add(Guna2ImageButton10)
        T_Session.Controls.Add(Guna2Separator22)
        T_Session.Controls.Add(Label81)
        T_Session.Controls.Add(Label97)
        T_Session.Controls.Add(txtdenom_session)
        T_Session.Controls.Add(Guna2TextBox10)
        T_Session.Controls.Add(txtid_session)
        T_Session.ImageIndex = 12
        T_Session.Location = New System.Drawing.Point(4, 44)
        T_Session.Margin = New System.Windows.Forms.Padding(2)
        T_Session.Name = "T_Session"
        T_Session.Padding = New System.Windows.Forms.Padding(2)
        T_Session.Size = New System.Drawing.Size(1118, 605)
        T_Session.TabIndex = 0
        T_Session.Text = "Création  Session"
        '
        'btnCloturer_session
        '
        btnCloturer_session.Anchor = System.Windows.Forms.AnchorStyles.Top
        btnCloturer_session.BackColor = System.Drawing.Color.Transparent
        btnCloturer_session.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        btnCloturer_session.BorderRadius = 8
        btnCloturer_session.BorderThickness = 1
        btnCloturer_session.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        btnCloturer_session.CheckedState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        btnCloturer_session.CustomizableEdges.BottomLeft = False
        btnCloturer_session.CustomizableEdges.BottomRight = False
        btnCloturer_session.CustomizableEdges.TopLeft = False
        btnCloturer_session.CustomizableEdges.TopRight = False
        btnCloturer_session.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        btnCloturer_session.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        btnCloturer_session.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        btnCloturer_session.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        btnCloturer_session.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        btnCloturer_session.Enabled = False
        btnCloturer_session.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        btnCloturer_session.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        btnCloturer_session.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        btnCloturer_session.ForeColor = System.Drawing.Color.White
        btnCloturer_session.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        btnCloturer_session.Location = New System.Drawing.Point(744, 153)
        btnCloturer_session.Margin = New System.Windows.Forms.Padding(2)
        btnCloturer_session.Name = "btnCloturer_session"
        btnCloturer_session.PressedColor = System.Drawing.Color.Peru
        btnCloturer_session.Size = New System.Drawing.Size(100, 41)
        btnCloturer_session.TabIndex = 337
        btnCloturer_session.Text = "Cloturer"
        '
        'Guna2GradientButton20
        '
        Guna2GradientButton20.Anchor = System.Windows.Forms.AnchorStyles.Top
        Guna2GradientButton20.BackColor = System.Drawing.Color.Transparent
        Guna2GradientButton20.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Guna2GradientButton20.BorderRadius = 14
        Guna2GradientButton20.BorderThickness = 1
        Guna2GradientButton20.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Guna2GradientButton20.CheckedState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Guna2GradientButton20.CustomizableEdges.BottomLeft = False
        Guna2GradientButton20.CustomizableEdges.TopLeft = False
        Guna2GradientButton20.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Guna2GradientButton20.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Guna2GradientButton20.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton20.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton20.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Guna2GradientButton20.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Guna2GradientButton20.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Guna2GradientButton20.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Guna2GradientButton20.ForeColor = System.Drawing.Color.LightGray
        Guna2GradientButton20.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Guna2GradientButton20.Image = My.Resources.Resources.back
        Guna2GradientButton20.Location = New System.Drawing.Point(841, 153)
        Guna2GradientButton20.Margin = New System.Windows.Forms.Padding(2)
        Guna2GradientButton20.Name = "Guna2GradientButton20"
        Guna2GradientButton20.PressedColor = System.Drawing.Color.Peru
        Guna2GradientButton20.Size = New System.Drawing.Size(100, 41)
        Guna2GradientButton20.TabIndex = 336
        Guna2GradientButton20.Text = "Annuler"
        '
        'BtnValider_session_P
        '
        BtnValider_session_P.Anchor = System.Windows.Forms.AnchorStyles.Top
        BtnValider_session_P.BackColor = System.Drawing.Color.Transparent
        BtnValider_session_P.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        BtnValider_session_P.BorderRadius = 14
        BtnValider_session_P.BorderThickness = 1
        BtnValider_session_P.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        BtnValider_session_P.CheckedState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        BtnValider_session_P.CustomizableEdges.BottomRight = False
        BtnValider_session_P.CustomizableEdges.TopRight = False
        BtnValider_session_P.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        BtnValider_session_P.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        BtnValider_session_P.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        BtnValider_session_P.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        BtnValider_session_P.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        BtnValider_session_P.Enabled = False
        BtnValider_session_P.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        BtnValider_session_P.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        BtnValider_session_P.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        BtnValider_session_P.ForeColor = System.Drawing.Color.White
        BtnValider_session_P.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        BtnValider_session_P.Location = New System.Drawing.Point(644, 153)
        BtnValider_session_P.Margin = New System.Windows.Forms.Padding(2)
        BtnValider_session_P.Name = "BtnValider_session_P"
        BtnValider_session_P.PressedColor = System.Drawing.Color.Peru
        BtnValider_session_P.Size = New System.Drawing.Size(100, 41)
        BtnValider_session_P.TabIndex = 335
        BtnValider_session_P.Text = "Valider"
        '
        'Guna2ImageButton5
        '
        Guna2ImageButton5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Guna2ImageButton5.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Guna2ImageButton5.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Guna2ImageButton5.Image = My.Resources.Resources.add__3_
        Guna2ImageButton5.ImageOffset = New System.Drawing.Point(0, 0)
        Guna2ImageButton5.ImageRotate = 0!
        Guna2ImageButton5.ImageSize = New System.Drawing.Size(30, 30)
        Guna2ImageButton5.Location = New System.Drawing.Point(578, 152)
        Guna2ImageButton5.Margin = New System.Windows.Forms.Padding(2)
        Guna2ImageButton5.Name = "Guna2ImageButton5"
        Guna2ImageButton5.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Guna2ImageButton5.Size = New System.Drawing.Size(52, 42)
        Guna2ImageButton5.TabIndex = 333
        '
        'List_session
        '
        List_session.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        List_session.FormattingEnabled = True
        List_session.ItemHeight = 21
        List_session.Location = New System.Drawing.Point(180, 292)
        List_session.Name = "List_session"
        List_session.Size = New System.Drawing.Size(761, 277)
        List_session.TabIndex = 332
        '
        'Guna2ImageButton10
        '
        Guna2ImageButton10.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Guna2ImageButton10.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Guna2ImageButton10.Image = My.Resources.Resources.sync
        Guna2ImageButton10.ImageOffset = New System.Drawing.Point(0, 0)
        Guna2ImageButton10.ImageRotate = 0!
        Guna2ImageButton10.ImageSize = New System.Drawing.Size(25, 25)
        Guna2ImageButton10.Location = New System.Drawing.Point(363, 9)
        Guna2ImageButton10.Margin = New System.Windows.Forms.Padding(2)
        Guna2ImageButton10.Name = "Guna2ImageButton10"
        Guna2ImageButton10.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Guna2ImageButton10.Size = New System.Drawing.Size(62, 47)
        Guna2ImageButton10.TabIndex = 104
        '
        'Guna2Separator22
        '
        Guna2Separator22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Guna2Separator22.BackColor = System.Drawing.Color.Transparent
        Guna2Separator22.FillColor = System.Drawing.Color.SlateGray
        Guna2Separator22.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Guna2Separator22.Location = New System.Drawing.Point(3, 72)
        Guna2Separator22.Margin = New System.Windows.Forms.Padding(2)
        Guna2Separator22.Name = "Guna2Separator22"
        Guna2Separator22.Size = New System.Drawing.Size(1121, 10)
        Guna2Separator22.TabIndex = 93
        '
        'Label81
        '
        Label81.Anchor = System.Windows.Forms.AnchorStyles.Top
        Label81.AutoSize = True
        Label81.BackColor = System.Drawing.Color.Transparent
        Label81.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label81.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Label81.Location = New System.Drawing.Point(171, 198)
        Label81.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label81.Name = "Label81"
        Label81.Size = New System.Drawing.Size(124, 20)
        Label81.TabIndex = 91
        Label81.Text = "Dénommination"
        '
        'Label97
        '
        Label97.Anchor = System.Windows.Forms.AnchorStyles.Top
        Label97.AutoSize = True
        Label97.BackColor = System.Drawing.Color.Transparent
        Label97.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label97.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Label97.Location = New System.Drawing.Point(176, 129)
        Label97.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label97.Name = "Label97"
        Label97.Size = New System.Drawing.Size(87, 20)
        Label97.TabIndex = 90
        Label97.Text = "Réference"
        Label97.Visible = False
        '
        'txtdenom_session
        '
        txtdenom_session.Anchor = System.Windows.Forms.AnchorStyles.Top
        txtdenom_session.BorderColor = System.Drawing.Color.SlateGray
        txtdenom_session.BorderRadius = 6
        txtdenom_session.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        txtdenom_session.Cursor = System.Windows.Forms.Cursors.IBeam
        txtdenom_session.DefaultText = ""
        txtdenom_session.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        txtdenom_session.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        txtdenom_session.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtdenom_session.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtdenom_session.Enabled = False
        txtdenom_session.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        txtdenom_session.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtdenom_session.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        txtdenom_session.ForeColor = System.Drawing.Color.Gainsboro
        txtdenom_session.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtdenom_session.Location = New System.Drawing.Point(175, 222)
        txtdenom_session.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        txtdenom_session.Name = "txtdenom_session"
        txtdenom_session.PlaceholderText = ""
        txtdenom_session.SelectedText = ""
        txtdenom_session.Size = New System.Drawing.Size(766, 38)
        txtdenom_session.TabIndex = 87
        '
        'Guna2TextBox10
        '
        Guna2TextBox10.BorderColor = System.Drawing.Color.SlateGray
        Guna2TextBox10.BorderRadius = 6
        Guna2TextBox10.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Guna2TextBox10.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2TextBox10.DefaultText = ""
        Guna2TextBox10.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Guna2TextBox10.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Guna2TextBox10.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Guna2TextBox10.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Guna2TextBox10.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Guna2TextBox10.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Guna2TextBox10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Guna2TextBox10.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Guna2TextBox10.IconLeft = My.Resources.Resources.Rech
        Guna2TextBox10.IconLeftOffset = New System.Drawing.Point(10, 0)
        Guna2TextBox10.IconLeftSize = New System.Drawing.Size(15, 15)
        Guna2TextBox10.Location = New System.Drawing.Point(17, 17)
        Guna2TextBox10.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Guna2TextBox10.Name = "Guna2TextBox10"
        Guna2TextBox10.PlaceholderForeColor = System.Drawing.Color.DimGray
        Guna2TextBox10.PlaceholderText = "Rechercher"
        Guna2TextBox10.SelectedText = ""
        Guna2TextBox10.Size = New System.Drawing.Size(336, 38)
        Guna2TextBox10.TabIndex = 89
        '
        'txtid_session
        '
        txtid_session.Anchor = System.Windows.Forms.AnchorStyles.Top
        txtid_session.BorderColor = System.Drawing.Color.SlateGray
        txtid_session.BorderRadius = 6
        txtid_session.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        txtid_session.Cursor = System.Windows.Forms.Cursors.IBeam
        txtid_session.DefaultText = ""
        txtid_session.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        txtid_session.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        txtid_session.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtid_session.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtid_session.Enabled = False
        txtid_session.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        txtid_session.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtid_session.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        txtid_session.ForeColor = System.Drawing.Color.Gainsboro
        txtid_session.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtid_session.Location = New System.Drawing.Point(175, 153)
        txtid_session.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        txtid_session.Name = "txtid_session"
        txtid_session.PlaceholderText = ""
        txtid_session.ReadOnly = True
        txtid_session.SelectedText = ""
        txtid_session.Size = New System.Drawing.Size(318, 38)
        txtid_session.TabIndex = 86
        txtid_session.Visible = False
        '
        'T_Echeance
        '
        T_Echeance.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        T_Echeance.Controls.Add(Guna2GradientButton48)
        T_Echeance.Controls.Add(BtnValider_Echeance)
        T_Echeance.Controls.Add(Guna2ImageButton31)
        T_Echeance.Controls.Add(List_echeance)
        T_Echeance.Controls.Add(Guna2Separator21)
        T_Echeance.Controls.Add(Label37)
        T_Echeance.Controls.Add(Label39)
        T_Echeance.Controls.Add(txtDenom_echeance)
        T_Echeance.Controls.Add(txtid_echance)
        T_Echeance.Controls.Add(Guna2ImageButton32)
        T_Echeance.Controls.Add(Guna2TextBox3)
        T_Echeance.ImageIndex = 6
        T_Echeance.Location = New System.Drawing.Point(4, 44)
        T_Echeance.Margin = New System.Windows.Forms.Padding(2)
        T_Echeance.Name = "T_Echeance"
        T_Echeance.Padding = New System.Windows.Forms.Padding(2)
        T_Echeance.Size = New System.Drawing.Size(1118, 605)
        T_Echeance.TabIndex = 1
        T_Echeance.Text = "Création Echéance"
        '
        'Guna2GradientButton48
        '
        Guna2GradientButton48.Anchor = System.Windows.Forms.AnchorStyles.Top
        Guna2GradientButton48.BackColor = System.Drawing.Color.Transparent
        Guna2GradientButton48.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Guna2GradientButton48.BorderRadius = 14
        Guna2GradientButton48.BorderThickness = 1
        Guna2GradientButton48.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Guna2GradientButton48.CheckedState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Guna2GradientButton48.CustomizableEdges.BottomLeft = False
        Guna2GradientButton48.CustomizableEdges.TopLeft = False
        Guna2GradientButton48.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Guna2GradientButton48.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Guna2GradientButton48.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton48.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Guna2GradientButton48.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Guna2GradientButton48.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Guna2GradientButton48.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Guna2GradientButton48.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Guna2GradientButton48.ForeColor = System.Drawing.Color.LightGray
        Guna2GradientButton48.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Guna2GradientButton48.Image = My.Resources.Resources.back
        Guna2GradientButton48.Location = New System.Drawing.Point(837, 166)
        Guna2GradientButton48.Margin = New System.Windows.Forms.Padding(2)
        Guna2GradientButton48.Name = "Guna2GradientButton48"
        Guna2GradientButton48.PressedColor = System.Drawing.Color.Peru
        Guna2GradientButton48.Size = New System.Drawing.Size(100, 41)
        Guna2GradientButton48.TabIndex = 348
        Guna2GradientButton48.Text = "Annuler"
        '
        'BtnValider_Echeance
        '
        BtnValider_Echeance.Anchor = System.Windows.Forms.AnchorStyles.Top
        BtnValider_Echeance.BackColor = System.Drawing.Color.Transparent
        BtnValider_Echeance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        BtnValider_Echeance.BorderRadius = 14
        BtnValider_Echeance.BorderThickness = 1
        BtnValider_Echeance.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        BtnValider_Echeance.CheckedState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        BtnValider_Echeance.CustomizableEdges.BottomRight = False
        BtnValider_Echeance.CustomizableEdges.TopRight = False
        BtnValider_Echeance.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        BtnValider_Echeance.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        BtnValider_Echeance.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        BtnValider_Echeance.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        BtnValider_Echeance.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        BtnValider_Echeance.Enabled = False
        BtnValider_Echeance.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        BtnValider_Echeance.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        BtnValider_Echeance.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        BtnValider_Echeance.ForeColor = System.Drawing.Color.White
        BtnValider_Echeance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        BtnValider_Echeance.Location = New System.Drawing.Point(739, 166)
        BtnValider_Echeance.Margin = New System.Windows.Forms.Padding(2)
        BtnValider_Echeance.Name = "BtnValider_Echeance"
        BtnValider_Echeance.PressedColor = System.Drawing.Color.Peru
        BtnValider_Echeance.Size = New System.Drawing.Size(100, 41)
        BtnValider_Echeance.TabIndex = 347
        BtnValider_Echeance.Text = "Valider"
        '
        'Guna2ImageButton31
        '
        Guna2ImageButton31.Anchor = System.Windows.Forms.AnchorStyles.Top
        Guna2ImageButton31.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Guna2ImageButton31.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Guna2ImageButton31.Image = My.Resources.Resources.add__3_
        Guna2ImageButton31.ImageOffset = New System.Drawing.Point(0, 0)
        Guna2ImageButton31.ImageRotate = 0!
        Guna2ImageButton31.ImageSize = New System.Drawing.Size(30, 30)
        Guna2ImageButton31.Location = New System.Drawing.Point(675, 166)
        Guna2ImageButton31.Margin = New System.Windows.Forms.Padding(2)
        Guna2ImageButton31.Name = "Guna2ImageButton31"
        Guna2ImageButton31.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Guna2ImageButton31.Size = New System.Drawing.Size(52, 42)
        Guna2ImageButton31.TabIndex = 346
        '
        'List_echeance
        '
        List_echeance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        List_echeance.FormattingEnabled = True
        List_echeance.ItemHeight = 21
        List_echeance.Location = New System.Drawing.Point(176, 305)
        List_echeance.Name = "List_echeance"
        List_echeance.Size = New System.Drawing.Size(761, 277)
        List_echeance.TabIndex = 345
        '
        'Guna2Separator21
        '
        Guna2Separator21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Guna2Separator21.BackColor = System.Drawing.Color.Transparent
        Guna2Separator21.FillColor = System.Drawing.Color.SlateGray
        Guna2Separator21.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Guna2Separator21.Location = New System.Drawing.Point(-1, 80)
        Guna2Separator21.Margin = New System.Windows.Forms.Padding(2)
        Guna2Separator21.Name = "Guna2Separator21"
        Guna2Separator21.Size = New System.Drawing.Size(1121, 10)
        Guna2Separator21.TabIndex = 343
        '
        'Label37
        '
        Label37.Anchor = System.Windows.Forms.AnchorStyles.Top
        Label37.AutoSize = True
        Label37.BackColor = System.Drawing.Color.Transparent
        Label37.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label37.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Label37.Location = New System.Drawing.Point(167, 211)
        Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(124, 20)
        Label37.TabIndex = 342
        Label37.Text = "Dénommination"
        '
        'Label39
        '
        Label39.Anchor = System.Windows.Forms.AnchorStyles.Top
        Label39.AutoSize = True
        Label39.BackColor = System.Drawing.Color.Transparent
        Label39.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label39.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Label39.Location = New System.Drawing.Point(172, 142)
        Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label39.Name = "Label39"
        Label39.Size = New System.Drawing.Size(87, 20)
        Label39.TabIndex = 341
        Label39.Text = "Réference"
        Label39.Visible = False
        '
        'txtDenom_echeance
        '
        txtDenom_echeance.Anchor = System.Windows.Forms.AnchorStyles.Top
        txtDenom_echeance.BorderColor = System.Drawing.Color.SlateGray
        txtDenom_echeance.BorderRadius = 6
        txtDenom_echeance.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        txtDenom_echeance.Cursor = System.Windows.Forms.Cursors.IBeam
        txtDenom_echeance.DefaultText = ""
        txtDenom_echeance.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        txtDenom_echeance.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        txtDenom_echeance.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtDenom_echeance.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtDenom_echeance.Enabled = False
        txtDenom_echeance.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        txtDenom_echeance.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtDenom_echeance.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        txtDenom_echeance.ForeColor = System.Drawing.Color.Gainsboro
        txtDenom_echeance.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtDenom_echeance.Location = New System.Drawing.Point(171, 235)
        txtDenom_echeance.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        txtDenom_echeance.Name = "txtDenom_echeance"
        txtDenom_echeance.PlaceholderText = ""
        txtDenom_echeance.SelectedText = ""
        txtDenom_echeance.Size = New System.Drawing.Size(766, 38)
        txtDenom_echeance.TabIndex = 339
        '
        'txtid_echance
        '
        txtid_echance.Anchor = System.Windows.Forms.AnchorStyles.Top
        txtid_echance.BorderColor = System.Drawing.Color.SlateGray
        txtid_echance.BorderRadius = 6
        txtid_echance.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        txtid_echance.Cursor = System.Windows.Forms.Cursors.IBeam
        txtid_echance.DefaultText = ""
        txtid_echance.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        txtid_echance.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        txtid_echance.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtid_echance.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        txtid_echance.Enabled = False
        txtid_echance.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        txtid_echance.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtid_echance.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        txtid_echance.ForeColor = System.Drawing.Color.Gainsboro
        txtid_echance.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        txtid_echance.Location = New System.Drawing.Point(171, 166)
        txtid_echance.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        txtid_echance.Name = "txtid_echance"
        txtid_echance.PlaceholderText = ""
        txtid_echance.ReadOnly = True
        txtid_echance.SelectedText = ""
        txtid_echance.Size = New System.Drawing.Size(318, 38)
        txtid_echance.TabIndex = 338
        txtid_echance.Visible = False
        '
        'Guna2ImageButton32
        '
        Guna2ImageButton32.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Guna2ImageButton32.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Guna2ImageButton32.Image = My.Resources.Resources.sync
        Guna2ImageButton32.ImageOffset = New System.Drawing.Point(0, 0)
        Guna2ImageButton32.ImageRotate = 0!
        Guna2ImageButton32.ImageSize = New System.Drawing.Size(25, 25)
        Guna2ImageButton32.Location = New System.Drawing.Point(359, 22)
        Guna2ImageButton32.Margin = New System.Windows.Forms.Padding(2)
        Guna2ImageButton32.Name = "Guna2ImageButton32"
        Guna2ImageButton32.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Guna2ImageButton32.Size = New System.Drawing.Size(62, 47)
        Guna2ImageButton32.TabIndex = 344
        '
        'Guna2TextBox3
        '
        Guna2TextBox3.BorderColor = System.Drawing.Color.SlateGray
        Guna2TextBox3.BorderRadius = 6
        Guna2TextBox3.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Guna2TextBox3.Cursor = System.Windows.Forms.Cursors.IBeam
        Guna2TextBox3.DefaultText = ""
        Guna2TextBox3.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Guna2TextBox3.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Guna2TextBox3.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Guna2TextBox3.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Guna2TextBox3.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Guna2TextBox3.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Guna2TextBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Guna2TextBox3.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Guna2TextBox3.IconLeft = My.Resources.Resources.Rech
        Guna2TextBox3.IconLeftOffset = New System.Drawing.Point(10, 0)
        Guna2TextBox3.IconLeftSize = New System.Drawing.Size(15, 15)
        Guna2TextBox3.Location = New System.Drawing.Point(13, 30)
        Guna2TextBox3.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Guna2TextBox3.Name = "Guna2TextBox3"
        Guna2TextBox3.PlaceholderForeColor = System.Drawing.Color.DimGray
        Guna2TextBox3.PlaceholderText = "Rechercher"
        Guna2TextBox3.SelectedText = ""
        Guna2TextBox3.Size = New System.Drawing.Size(336, 38)
        Guna2TextBox3.TabIndex = 340
        '
        'ImageList1
        '
        ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        ImageList1.TransparentColor = System.Drawing.Color.Transparent
        ImageList1.Images.SetKeyName(0, "homepage.png")
        ImageList1.Images.SetKeyName(1, "add-user.png")
        ImageList1.Images.SetKeyName(2, "parametres (1).png")
        ImageList1.Images.SetKeyName(3, "curseurs.png")
        ImageList1.Images.SetKeyName(4, "parametres.png")
        ImageList1.Images.SetKeyName(5, "rapport-dactivite.png")
        ImageList1.Images.SetKeyName(6, "banque-en-nuage.png")
        ImageList1.Images.SetKeyName(7, "croissance.png")
        ImageList1.Images.SetKeyName(8, "une-entente.png")
        ImageList1.Images.SetKeyName(9, "livreur.png")
        ImageList1.Images.SetKeyName(10, "verifier.png")
        ImageList1.Images.SetKeyName(11, "add (4).png")
        ImageList1.Images.SetKeyName(12, "elections.png")
        ImageList1.Images.SetKeyName(13, "home.png")
        ImageList1.Images.SetKeyName(14, "voting-box (1).png")
        ImageList1.Images.SetKeyName(15, "user.png")
        ImageList1.Images.SetKeyName(16, "money-bag.png")
        ImageList1.Images.SetKeyName(17, "gears.png")
        ImageList1.Images.SetKeyName(18, "loudspeaker.png")
        ImageList1.Images.SetKeyName(19, "chat.png")
        ImageList1.Images.SetKeyName(20, "whatsapp (1).png")
        ImageList1.Images.SetKeyName(21, "email (2).png")
        ImageList1.Images.SetKeyName(22, "email (1).png")
        '
        'ListView1
        '
        ListView1.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid
        ListView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ListView1.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        ListView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        ListView1.Font = New System.Drawing.Font("Century Gothic", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ListView1.ForeColor = System.Drawing.Color.LightGray
        ListView1.FullRowSelect = True
        ListView1.HideSelection = False
        ListView1.LargeImageList = ImageList7
        ListView1.Location = New System.Drawing.Point(5, 62)
        ListView1.Margin = New System.Windows.Forms.Padding(2)
        ListView1.Name = "ListView1"
        ListView1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        ListView1.ShowItemToolTips = True
        ListView1.Size = New System.Drawing.Size(658, 582)
        ListView1.SmallImageList = ImageList7
        ListView1.TabIndex = 101
        ListView1.UseCompatibleStateImageBehavior = False
        '
        'ImageList7
        '
        ImageList7.ImageStream = CType(resources.GetObject("ImageList7.ImageStream"), System.Windows.Forms.ImageListStreamer)
        ImageList7.TransparentColor = System.Drawing.Color.Transparent
        ImageList7.Images.SetKeyName(0, "homepage.png")
        ImageList7.Images.SetKeyName(1, "parametres (1).png")
        ImageList7.Images.SetKeyName(2, "curseurs.png")
        ImageList7.Images.SetKeyName(3, "parametres.png")
        ImageList7.Images.SetKeyName(4, "rapport-dactivite.png")
        ImageList7.Images.SetKeyName(5, "banque-en-nuage.png")
        ImageList7.Images.SetKeyName(6, "croissance.png")
        ImageList7.Images.SetKeyName(7, "une-entente.png")
        ImageList7.Images.SetKeyName(8, "livreur.png")
        ImageList7.Images.SetKeyName(9, "verifier.png")
        ImageList7.Images.SetKeyName(10, "traits.png")
        '
        'ImageList4
        '
        ImageList4.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        ImageList4.ImageSize = New System.Drawing.Size(180, 170)
        ImageList4.TransparentColor = System.Drawing.Color.Transparent
        '
        'Guna2VScrollBar3
        '
        Guna2VScrollBar3.AutoRoundedCorners = True
        Guna2VScrollBar3.BindingContainer = dtgv_User
        Guna2VScrollBar3.BorderRadius = 9
        Guna2VScrollBar3.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Guna2VScrollBar3.InUpdate = False
        Guna2VScrollBar3.LargeChange = 10
        Guna2VScrollBar3.Location = New System.Drawing.Point(1223, 445)
        Guna2VScrollBar3.Margin = New System.Windows.Forms.Padding(2)
        Guna2VScrollBar3.Minimum = 1
        Guna2VScrollBar3.Name = "Guna2VScrollBar3"
        Guna2VScrollBar3.ScrollbarSize = 21
        Guna2VScrollBar3.Size = New System.Drawing.Size(21, 249)
        Guna2VScrollBar3.TabIndex = 105
        Guna2VScrollBar3.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Inset
        Guna2VScrollBar3.Value = 1
        dtgv_User.AllowUserToAddRows = False
        dtgv_User.AllowUserToDeleteRows = False
    End Sub

End Class
