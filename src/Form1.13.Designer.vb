Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart17()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Guna2Panel7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Guna2Panel7.BackColor = System.Drawing.Color.Transparent
        Guna2Panel7.BorderRadius = 12
        Guna2Panel7.BorderThickness = 1
        Guna2Panel7.Controls.Add(Me.Guna2TabControl6)
        Guna2Panel7.CustomBorderColor = System.Drawing.Color.DimGray
        Guna2Panel7.FillColor = System.Drawing.Color.Transparent
        Guna2Panel7.Location = New System.Drawing.Point(10, 31)
        Guna2Panel7.Margin = New System.Windows.Forms.Padding(2)
        Guna2Panel7.Name = "Guna2Panel7"
        Guna2Panel7.Size = New System.Drawing.Size(1192, 642)
        Guna2Panel7.TabIndex = 319
        '
        'Guna2TabControl6
        '
        Me.Guna2TabControl6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2TabControl6.Controls.Add(Me.TabPage8)
        Me.Guna2TabControl6.Controls.Add(Me.TabPage9)
        Me.Guna2TabControl6.ItemSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl6.Location = New System.Drawing.Point(0, 4)
        Me.Guna2TabControl6.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2TabControl6.Name = "Guna2TabControl6"
        Me.Guna2TabControl6.SelectedIndex = 0
        Me.Guna2TabControl6.Size = New System.Drawing.Size(1188, 635)
        Me.Guna2TabControl6.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl6.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl6.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl6.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl6.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl6.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl6.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl6.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl6.TabButtonIdleState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Guna2TabControl6.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl6.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl6.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Guna2TabControl6.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl6.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl6.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Guna2TabControl6.TabButtonSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl6.TabIndex = 0
        Me.Guna2TabControl6.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl6.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.White
        Me.TabPage8.Controls.Add(Me.ListView_Resultat)
        Me.TabPage8.Controls.Add(Me.Guna2GradientButton5)
        Me.TabPage8.Controls.Add(Me.btnImprimerPDF)
        Me.TabPage8.Controls.Add(Me.Guna2GradientButton27)
        Me.TabPage8.Controls.Add(Me.Label114)
        Me.TabPage8.Controls.Add(Me.coType_elec_resultat)
        Me.TabPage8.Controls.Add(Me.Label116)
        Me.TabPage8.Controls.Add(Me.Label115)
        Me.TabPage8.Controls.Add(Me.Label117)
        Me.TabPage8.Controls.Add(Me.cosession_resultat)
        Me.TabPage8.Controls.Add(Me.lblTotalVotants)
        Me.TabPage8.Controls.Add(Me.lblTotalCandidats)
        Me.TabPage8.Location = New System.Drawing.Point(4, 44)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(1180, 587)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "Résultat"
        '
        'ListView_Resultat
        '
        Me.ListView_Resultat.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid
        Me.ListView_Resultat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView_Resultat.BackColor = System.Drawing.Color.White
        Me.ListView_Resultat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_Resultat.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_Resultat.ForeColor = System.Drawing.Color.Black
        Me.ListView_Resultat.FullRowSelect = True
        Me.ListView_Resultat.HideSelection = False
        Me.ListView_Resultat.LargeImageList = Me.ImageList4
        Me.ListView_Resultat.Location = New System.Drawing.Point(8, 160)
        Me.ListView_Resultat.Margin = New System.Windows.Forms.Padding(2)
        Me.ListView_Resultat.Name = "ListView_Resultat"
        Me.ListView_Resultat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListView_Resultat.ShowItemToolTips = True
        Me.ListView_Resultat.Size = New System.Drawing.Size(1170, 417)
        Me.ListView_Resultat.SmallImageList = Me.ImageList4
        Me.ListView_Resultat.TabIndex = 103
        Me.ListView_Resultat.UseCompatibleStateImageBehavior = False
        Me.ListView_Resultat.Visible = False
        '
        'Guna2GradientButton5
        '
        Me.Guna2GradientButton5.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton5.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton5.BorderRadius = 8
        Me.Guna2GradientButton5.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton5.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton5.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton5.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton5.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton5.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton5.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton5.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton5.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton5.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton5.Location = New System.Drawing.Point(1001, 38)
        Me.Guna2GradientButton5.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton5.Name = "Guna2GradientButton5"
        Me.Guna2GradientButton5.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton5.Size = New System.Drawing.Size(152, 41)
        Me.Guna2GradientButton5.TabIndex = 318
        Me.Guna2GradientButton5.Text = "Voir en direct"
        '
        'btnImprimerPDF
        '
        Me.btnImprimerPDF.BackColor = System.Drawing.Color.Transparent
        Me.btnImprimerPDF.BorderColor = System.Drawing.Color.DimGray
        Me.btnImprimerPDF.BorderRadius = 8
        Me.btnImprimerPDF.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnImprimerPDF.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnImprimerPDF.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnImprimerPDF.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnImprimerPDF.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnImprimerPDF.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnImprimerPDF.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnImprimerPDF.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnImprimerPDF.ForeColor = System.Drawing.Color.White
        Me.btnImprimerPDF.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnImprimerPDF.Location = New System.Drawing.Point(832, 38)
        Me.btnImprimerPDF.Margin = New System.Windows.Forms.Padding(2)
        Me.btnImprimerPDF.Name = "btnImprimerPDF"
        Me.btnImprimerPDF.PressedColor = System.Drawing.Color.Peru
        Me.btnImprimerPDF.Size = New System.Drawing.Size(152, 41)
        Me.btnImprimerPDF.TabIndex = 318
        Me.btnImprimerPDF.Text = "Imprimer"
        '
        'Guna2GradientButton27
        '
        Me.Guna2GradientButton27.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton27.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton27.BorderRadius = 8
        Me.Guna2GradientButton27.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton27.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton27.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton27.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton27.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton27.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton27.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton27.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton27.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton27.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton27.Location = New System.Drawing.Point(659, 38)
        Me.Guna2GradientButton27.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton27.Name = "Guna2GradientButton27"
        Me.Guna2GradientButton27.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton27.Size = New System.Drawing.Size(152, 41)
        Me.Guna2GradientButton27.TabIndex = 318
        Me.Guna2GradientButton27.Text = "rechercher"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Century Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Location = New System.Drawing.Point(22, 17)
        Me.Label114.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(74, 21)
        Me.Label114.TabIndex = 149
        Me.Label114.Text = "Sessions"
        '
        'coType_elec_resultat
        '
        Me.coType_elec_resultat.BackColor = System.Drawing.Color.White
        Me.coType_elec_resultat.BorderColor = System.Drawing.Color.SlateGray
        Me.coType_elec_resultat.BorderRadius = 6
        Me.coType_elec_resultat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.coType_elec_resultat.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coType_elec_resultat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coType_elec_resultat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.coType_elec_resultat.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coType_elec_resultat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coType_elec_resultat.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.coType_elec_resultat.ForeColor = System.Drawing.Color.Gainsboro
        Me.coType_elec_resultat.ItemHeight = 30
        Me.coType_elec_resultat.Items.AddRange(New Object() {"Batonnier", "Membre du conseil de l'ordre"})
        Me.coType_elec_resultat.Location = New System.Drawing.Point(276, 43)
        Me.coType_elec_resultat.Margin = New System.Windows.Forms.Padding(2)
        Me.coType_elec_resultat.Name = "coType_elec_resultat"
        Me.coType_elec_resultat.Size = New System.Drawing.Size(364, 36)
        Me.coType_elec_resultat.Sorted = True
        Me.coType_elec_resultat.TabIndex = 274
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Century Gothic", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Location = New System.Drawing.Point(17, 111)
        Me.Label116.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(300, 26)
        Me.Label116.TabIndex = 149
        Me.Label116.Text = "Nombre total des votants  :"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Century Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.Location = New System.Drawing.Point(277, 19)
        Me.Label115.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(150, 21)
        Me.Label115.TabIndex = 149
        Me.Label115.Text = "Types d'éléctions"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Century Gothic", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Black
        Me.Label117.Location = New System.Drawing.Point(517, 111)
        Me.Label117.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(325, 26)
        Me.Label117.TabIndex = 149
        Me.Label117.Text = "Nombre total des candidats :"
        '
        'cosession_resultat
        '
        Me.cosession_resultat.BackColor = System.Drawing.Color.White
        Me.cosession_resultat.BorderColor = System.Drawing.Color.SlateGray
        Me.cosession_resultat.BorderRadius = 6
        Me.cosession_resultat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.cosession_resultat.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cosession_resultat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cosession_resultat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.cosession_resultat.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cosession_resultat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cosession_resultat.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.cosession_resultat.ForeColor = System.Drawing.Color.Gainsboro
        Me.cosession_resultat.ItemHeight = 30
        Me.cosession_resultat.Items.AddRange(New Object() {"Vote 2025"})
        Me.cosession_resultat.Location = New System.Drawing.Point(20, 43)
        Me.cosession_resultat.Margin = New System.Windows.Forms.Padding(2)
        Me.cosession_resultat.Name = "cosession_resultat"
        Me.cosession_resultat.Size = New System.Drawing.Size(223, 36)
        Me.cosession_resultat.Sorted = True
        Me.cosession_resultat.TabIndex = 150
        '
        'lblTotalVotants
        '
        Me.lblTotalVotants.AutoSize = True
        Me.lblTotalVotants.Font = New System.Drawing.Font("Century Gothic", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVotants.ForeColor = System.Drawing.Color.Red
        Me.lblTotalVotants.Location = New System.Drawing.Point(320, 111)
        Me.lblTotalVotants.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTotalVotants.Name = "lblTotalVotants"
        Me.lblTotalVotants.Size = New System.Drawing.Size(21, 26)
        Me.lblTotalVotants.TabIndex = 149
        Me.lblTotalVotants.Text = "-"
        '
        'lblTotalCandidats
        '
        Me.lblTotalCandidats.AutoSize = True
        Me.lblTotalCandidats.Font = New System.Drawing.Font("Century Gothic", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCandidats.ForeColor = System.Drawing.Color.Red
        Me.lblTotalCandidats.Location = New System.Drawing.Point(847, 111)
        Me.lblTotalCandidats.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTotalCandidats.Name = "lblTotalCandidats"
        Me.lblTotalCandidats.Size = New System.Drawing.Size(21, 26)
        Me.lblTotalCandidats.TabIndex = 149
        Me.lblTotalCandidats.Text = "-"
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.TabPage9.Controls.Add(Me.Guna2GradientButton29)
        Me.TabPage9.Controls.Add(Me.Label137)
        Me.TabPage9.Controls.Add(Me.Cotype_elec_Stat)
        Me.TabPage9.Controls.Add(Me.Label140)
        Me.TabPage9.Controls.Add(Me.cosession_stat)
        Me.TabPage9.Controls.Add(Me.Chart_Resultats)
        Me.TabPage9.Location = New System.Drawing.Point(4, 44)
        Me.TabPage9.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage9.Size = New System.Drawing.Size(1180, 587)
        Me.TabPage9.TabIndex = 0
        Me.TabPage9.Text = "Statistiques"
        '
        'Guna2GradientButton29
        '
        Me.Guna2GradientButton29.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton29.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton29.BorderRadius = 8
        Me.Guna2GradientButton29.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton29.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton29.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton29.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton29.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton29.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton29.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton29.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton29.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton29.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton29.Location = New System.Drawing.Point(772, 29)
        Me.Guna2GradientButton29.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton29.Name = "Guna2GradientButton29"
        Me.Guna2GradientButton29.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton29.Size = New System.Drawing.Size(207, 41)
        Me.Guna2GradientButton29.TabIndex = 323
        Me.Guna2GradientButton29.Text = "rechercher"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label137.Location = New System.Drawing.Point(19, 12)
        Me.Label137.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(66, 20)
        Me.Label137.TabIndex = 319
        Me.Label137.Text = "Sessions"
        '
        'Cotype_elec_Stat
        '
        Me.Cotype_elec_Stat.BackColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Cotype_elec_Stat.BorderColor = System.Drawing.Color.SlateGray
        Me.Cotype_elec_Stat.BorderRadius = 6
        Me.Cotype_elec_Stat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Cotype_elec_Stat.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Cotype_elec_Stat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cotype_elec_Stat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Cotype_elec_Stat.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Cotype_elec_Stat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Cotype_elec_Stat.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.Cotype_elec_Stat.ForeColor = System.Drawing.Color.Gainsboro
        Me.Cotype_elec_Stat.ItemHeight = 30
        Me.Cotype_elec_Stat.Items.AddRange(New Object() {"Batonnier", "Membre du conseil de l'ordre"})
        Me.Cotype_elec_Stat.Location = New System.Drawing.Point(334, 34)
        Me.Cotype_elec_Stat.Margin = New System.Windows.Forms.Padding(2)
        Me.Cotype_elec_Stat.Name = "Cotype_elec_Stat"
        Me.Cotype_elec_Stat.Size = New System.Drawing.Size(416, 36)
        Me.Cotype_elec_Stat.Sorted = True
        Me.Cotype_elec_Stat.TabIndex = 322
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label140.Location = New System.Drawing.Point(330, 12)
        Me.Label140.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(131, 20)
        Me.Label140.TabIndex = 320
        Me.Label140.Text = "Types d'éléctions"
        '
        'cosession_stat
        '
        Me.cosession_stat.BackColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.cosession_stat.BorderColor = System.Drawing.Color.SlateGray
        Me.cosession_stat.BorderRadius = 6
        Me.cosession_stat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.cosession_stat.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cosession_stat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cosession_stat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.cosession_stat.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cosession_stat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cosession_stat.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.cosession_stat.ForeColor = System.Drawing.Color.Gainsboro
        Me.cosession_stat.ItemHeight = 30
        Me.cosession_stat.Items.AddRange(New Object() {"Vote 2025"})
        Me.cosession_stat.Location = New System.Drawing.Point(22, 34)
        Me.cosession_stat.Margin = New System.Windows.Forms.Padding(2)
        Me.cosession_stat.Name = "cosession_stat"
        Me.cosession_stat.Size = New System.Drawing.Size(297, 36)
        Me.cosession_stat.Sorted = True
        Me.cosession_stat.TabIndex = 321
        '
        'Chart_Resultats
        '
        Me.Chart_Resultats.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea4.Name = "ChartArea1"
        Me.Chart_Resultats.ChartAreas.Add(ChartArea4)
        Legend4.Name = "Legend1"
        Me.Chart_Resultats.Legends.Add(Legend4)
        Me.Chart_Resultats.Location = New System.Drawing.Point(24, 92)
        Me.Chart_Resultats.Name = "Chart_Resultats"
        Series4.ChartArea = "ChartArea1"
        Series4.Legend = "Legend1"
        Series4.Name = "Series1"
        Me.Chart_Resultats.Series.Add(Series4)
        Me.Chart_Resultats.Size = New System.Drawing.Size(1108, 477)
        Me.Chart_Resultats.TabIndex = 0
        Me.Chart_Resultats.Text = "Chart1"
        Me.Chart_Resultats.Visible = False
        '
        'T_Quorum
        '
        Me.T_Quorum.Controls.Add(Me.Guna2Panel8)
        Me.T_Quorum.Controls.Add(Me.Label147)
        Me.T_Quorum.Location = New System.Drawing.Point(4, 44)
        Me.T_Quorum.Name = "T_Quorum"
        Me.T_Quorum.Padding = New System.Windows.Forms.Padding(3)
        Me.T_Quorum.Size = New System.Drawing.Size(1240, 678)
        Me.T_Quorum.TabIndex = 5
        Me.T_Quorum.Text = "Quorum service"
        Me.T_Quorum.UseVisualStyleBackColor = True
        '
        'Guna2Panel8
        '
        Me.Guna2Panel8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel8.BorderRadius = 12
        Me.Guna2Panel8.BorderThickness = 1
        Me.Guna2Panel8.Controls.Add(Me.Menu_Quorum)
        Me.Guna2Panel8.CustomBorderColor = System.Drawing.Color.DimGray
        Me.Guna2Panel8.FillColor = System.Drawing.Color.Transparent
        Me.Guna2Panel8.Location = New System.Drawing.Point(41, 23)
        Me.Guna2Panel8.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Panel8.Name = "Guna2Panel8"
        Me.Guna2Panel8.Size = New System.Drawing.Size(1166, 640)
        Me.Guna2Panel8.TabIndex = 320
        '
        'Menu_Quorum
        '
        Me.Menu_Quorum.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Menu_Quorum.Controls.Add(Me.T_Demarrer_Q)
        Me.Menu_Quorum.Controls.Add(Me.T_Compteur_Q)
        Me.Menu_Quorum.ItemSize = New System.Drawing.Size(180, 40)
        Me.Menu_Quorum.Location = New System.Drawing.Point(0, 4)
        Me.Menu_Quorum.Margin = New System.Windows.Forms.Padding(2)
        Me.Menu_Quorum.Name = "Menu_Quorum"
        Me.Menu_Quorum.SelectedIndex = 0
        Me.Menu_Quorum.Size = New System.Drawing.Size(1162, 633)
        Me.Menu_Quorum.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_Quorum.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Menu_Quorum.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_Quorum.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Menu_Quorum.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Menu_Quorum.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_Quorum.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_Quorum.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_Quorum.TabButtonIdleState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Menu_Quorum.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_Quorum.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_Quorum.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Menu_Quorum.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_Quorum.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Menu_Quorum.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Menu_Quorum.TabButtonSize = New System.Drawing.Size(180, 40)
        Me.Menu_Quorum.TabIndex = 0
        Me.Menu_Quorum.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_Quorum.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        '
        'T_Demarrer_Q
        '
        Me.T_Demarrer_Q.BackColor = System.Drawing.Color.White
        Me.T_Demarrer_Q.Controls.Add(Me.btnDemmarrer_Q)
        Me.T_Demarrer_Q.Controls.Add(Me.Label150)
        Me.T_Demarrer_Q.Controls.Add(Me.coSession_Quorum)
        Me.T_Demarrer_Q.Location = New System.Drawing.Point(4, 44)
        Me.T_Demarrer_Q.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Demarrer_Q.Name = "T_Demarrer_Q"
        Me.T_Demarrer_Q.Size = New System.Drawing.Size(1154, 585)
        Me.T_Demarrer_Q.TabIndex = 2
        Me.T_Demarrer_Q.Text = "Demarrage"
        '
        'btnDemmarrer_Q
        '
        Me.btnDemmarrer_Q.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnDemmarrer_Q.BackColor = System.Drawing.Color.Transparent
        Me.btnDemmarrer_Q.BorderColor = System.Drawing.Color.DimGray
        Me.btnDemmarrer_Q.BorderRadius = 8
        Me.btnDemmarrer_Q.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnDemmarrer_Q.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnDemmarrer_Q.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnDemmarrer_Q.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnDemmarrer_Q.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnDemmarrer_Q.Enabled = False
        Me.btnDemmarrer_Q.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnDemmarrer_Q.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnDemmarrer_Q.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnDemmarrer_Q.ForeColor = System.Drawing.Color.White
        Me.btnDemmarrer_Q.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnDemmarrer_Q.Location = New System.Drawing.Point(461, 319)
        Me.btnDemmarrer_Q.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDemmarrer_Q.Name = "btnDemmarrer_Q"
        Me.btnDemmarrer_Q.PressedColor = System.Drawing.Color.Peru
        Me.btnDemmarrer_Q.Size = New System.Drawing.Size(291, 41)
        Me.btnDemmarrer_Q.TabIndex = 318
        Me.btnDemmarrer_Q.Text = "Demarrer"
        '
        'Label150
        '
        Me.Label150.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label150.AutoSize = True
        Me.Label150.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.ForeColor = System.Drawing.Color.Black
        Me.Label150.Location = New System.Drawing.Point(299, 221)
        Me.Label150.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(77, 23)
        Me.Label150.TabIndex = 149
        Me.Label150.Text = "Session"
        '
        'coSession_Quorum
        '
        Me.coSession_Quorum.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.coSession_Quorum.BackColor = System.Drawing.Color.White
        Me.coSession_Quorum.BorderColor = System.Drawing.Color.SlateGray
        Me.coSession_Quorum.BorderRadius = 6
        Me.coSession_Quorum.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.coSession_Quorum.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coSession_Quorum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coSession_Quorum.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.coSession_Quorum.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coSession_Quorum.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coSession_Quorum.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.coSession_Quorum.ForeColor = System.Drawing.Color.Gainsboro
        Me.coSession_Quorum.ItemHeight = 30
        Me.coSession_Quorum.Items.AddRange(New Object() {"Vote 2025"})
        Me.coSession_Quorum.Location = New System.Drawing.Point(297, 253)
        Me.coSession_Quorum.Margin = New System.Windows.Forms.Padding(2)
        Me.coSession_Quorum.Name = "coSession_Quorum"
        Me.coSession_Quorum.Size = New System.Drawing.Size(651, 36)
        Me.coSession_Quorum.Sorted = True
        Me.coSession_Quorum.TabIndex = 150
        '
        'T_Compteur_Q
        '
        Me.T_Compteur_Q.BackColor = System.Drawing.Color.White
        Me.T_Compteur_Q.Controls.Add(Me.lblTotalAvocats)
        Me.T_Compteur_Q.Controls.Add(Me.Guna2CustomGradientPanel12)
        Me.T_Compteur_Q.Controls.Add(Me.Guna2CustomGradientPanel11)
        Me.T_Compteur_Q.Controls.Add(Me.Guna2CustomGradientPanel10)
        Me.T_Compteur_Q.Controls.Add(Me.Guna2CustomGradientPanel9)
        Me.T_Compteur_Q.Controls.Add(Me.Guna2CustomGradientPanel8)
        Me.T_Compteur_Q.Controls.Add(Me.Guna2CustomGradientPanel7)
        Me.T_Compteur_Q.Controls.Add(Me.Guna2GradientButton33)
        Me.T_Compteur_Q.Controls.Add(Me.Guna2CircleProgressBar1)
        Me.T_Compteur_Q.Controls.Add(Me.txt_check_carte_avocat_Q)
        Me.T_Compteur_Q.Location = New System.Drawing.Point(4, 44)
        Me.T_Compteur_Q.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Compteur_Q.Name = "T_Compteur_Q"
        Me.T_Compteur_Q.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Compteur_Q.Size = New System.Drawing.Size(1154, 585)
        Me.T_Compteur_Q.TabIndex = 0
        Me.T_Compteur_Q.Text = "Compteur"
        '
        'lblTotalAvocats
        '
        Me.lblTotalAvocats.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalAvocats.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalAvocats.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTotalAvocats.Font = New System.Drawing.Font("Century Gothic", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalAvocats.ForeColor = System.Drawing.Color.Black
        Me.lblTotalAvocats.Location = New System.Drawing.Point(2, 10)
        Me.lblTotalAvocats.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTotalAvocats.Name = "lblTotalAvocats"
        Me.lblTotalAvocats.Size = New System.Drawing.Size(1143, 60)
        Me.lblTotalAvocats.TabIndex = 327
        Me.lblTotalAvocats.Text = "--"
        Me.lblTotalAvocats.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Guna2CustomGradientPanel12
        '
        Me.Guna2CustomGradientPanel12.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Guna2CustomGradientPanel12.BackColor = System.Drawing.Color.Transparent
        Me.Guna2CustomGradientPanel12.BorderRadius = 20
        Me.Guna2CustomGradientPanel12.Controls.Add(Me.lblTotalVotants_attendu)
        Me.Guna2CustomGradientPanel12.CustomizableEdges.BottomRight = False
        Me.Guna2CustomGradientPanel12.CustomizableEdges.TopLeft = False
        Me.Guna2CustomGradientPanel12.CustomizableEdges.TopRight = False
        Me.Guna2CustomGradientPanel12.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Guna2CustomGradientPanel12.FillColor2 = System.Drawing.Color.WhiteSmoke
        Me.Guna2CustomGradientPanel12.FillColor3 = System.Drawing.Color.Gainsboro
        Me.Guna2CustomGradientPanel12.FillColor4 = System.Drawing.Color.Gainsboro
        Me.Guna2CustomGradientPanel12.Location = New System.Drawing.Point(537, 433)
        Me.Guna2CustomGradientPanel12.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2CustomGradientPanel12.Name = "Guna2CustomGradientPanel12"
        Me.Guna2CustomGradientPanel12.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2CustomGradientPanel12.Size = New System.Drawing.Size(559, 70)
        Me.Guna2CustomGradientPanel12.TabIndex = 326
        '
        'lblTotalVotants_attendu
        '
        Me.lblTotalVotants_attendu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalVotants_attendu.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalVotants_attendu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTotalVotants_attendu.Font = New System.Drawing.Font("Century Gothic", 28.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVotants_attendu.ForeColor = System.Drawing.Color.Black
        Me.lblTotalVotants_attendu.Location = New System.Drawing.Point(20, 2)
        Me.lblTotalVotants_attendu.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTotalVotants_attendu.Name = "lblTotalVotants_attendu"
        Me.lblTotalVotants_attendu.Size = New System.Drawing.Size(522, 65)
        Me.lblTotalVotants_attendu.TabIndex = 2
        Me.lblTotalVotants_attendu.Text = "--"
        Me.lblTotalVotants_attendu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Guna2CustomGradientPanel11
        '
        Me.Guna2CustomGradientPanel11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Guna2CustomGradientPanel11.BackColor = System.Drawing.Color.Transparent
        Me.Guna2CustomGradientPanel11.BorderRadius = 20
        Me.Guna2CustomGradientPanel11.Controls.Add(Me.lblProcurations)
        Me.Guna2CustomGradientPanel11.CustomizableEdges.BottomRight = False
        Me.Guna2CustomGradientPanel11.CustomizableEdges.TopLeft = False
        Me.Guna2CustomGradientPanel11.CustomizableEdges.TopRight = False
        Me.Guna2CustomGradientPanel11.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Guna2CustomGradientPanel11.FillColor2 = System.Drawing.Color.WhiteSmoke
        Me.Guna2CustomGradientPanel11.FillColor3 = System.Drawing.Color.Gainsboro
        Me.Guna2CustomGradientPanel11.FillColor4 = System.Drawing.Color.Gainsboro
        Me.Guna2CustomGradientPanel11.Location = New System.Drawing.Point(690, 295)
        Me.Guna2CustomGradientPanel11.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2CustomGradientPanel11.Name = "Guna2CustomGradientPanel11"
        Me.Guna2CustomGradientPanel11.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2CustomGradientPanel11.Size = New System.Drawing.Size(404, 70)
        Me.Guna2CustomGradientPanel11.TabIndex = 325
        '
        'lblProcurations
        '
        Me.lblProcurations.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblProcurations.BackColor = System.Drawing.Color.Transparent
        Me.lblProcurations.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblProcurations.Font = New System.Drawing.Font("Century Gothic", 28.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcurations.ForeColor = System.Drawing.Color.Black
        Me.lblProcurations.Location = New System.Drawing.Point(14, 4)
        Me.lblProcurations.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblProcurations.Name = "lblProcurations"
        Me.lblProcurations.Size = New System.Drawing.Size(373, 62)
        Me.lblProcurations.TabIndex = 2
        Me.lblProcurations.Text = "--"
        Me.lblProcurations.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Guna2CustomGradientPanel10
        '
        Me.Guna2CustomGradientPanel10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Guna2CustomGradientPanel10.BackColor = System.Drawing.Color.Transparent
        Me.Guna2CustomGradientPanel10.BorderRadius = 20
        Me.Guna2CustomGradientPanel10.Controls.Add(Me.lblPhysiques)
        Me.Guna2CustomGradientPanel10.CustomizableEdges.BottomRight = False
        Me.Guna2CustomGradientPanel10.CustomizableEdges.TopLeft = False
        Me.Guna2CustomGradientPanel10.CustomizableEdges.TopRight = False
        Me.Guna2CustomGradientPanel10.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Guna2CustomGradientPanel10.FillColor2 = System.Drawing.Color.WhiteSmoke
        Me.Guna2CustomGradientPanel10.FillColor3 = System.Drawing.Color.Gainsboro
        Me.Guna2CustomGradientPanel10.FillColor4 = System.Drawing.Color.Gainsboro
        Me.Guna2CustomGradientPanel10.Location = New System.Drawing.Point(692, 162)
        Me.Guna2CustomGradientPanel10.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2CustomGradientPanel10.Name = "Guna2CustomGradientPanel10"
        Me.Guna2CustomGradientPanel10.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2CustomGradientPanel10.Size = New System.Drawing.Size(404, 70)
        Me.Guna2CustomGradientPanel10.TabIndex = 324
        '
        'lblPhysiques
        '
        Me.lblPhysiques.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPhysiques.BackColor = System.Drawing.Color.Transparent
        Me.lblPhysiques.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPhysiques.Font = New System.Drawing.Font("Century Gothic", 28.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhysiques.ForeColor = System.Drawing.Color.Black
        Me.lblPhysiques.Location = New System.Drawing.Point(17, 3)
        Me.lblPhysiques.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblPhysiques.Name = "lblPhysiques"
        Me.lblPhysiques.Size = New System.Drawing.Size(370, 64)
        Me.lblPhysiques.TabIndex = 2
        Me.lblPhysiques.Text = "--"
        Me.lblPhysiques.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Guna2CustomGradientPanel9
        '
        Me.Guna2CustomGradientPanel9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Guna2CustomGradientPanel9.BackColor = System.Drawing.Color.Transparent
        Me.Guna2CustomGradientPanel9.BorderRadius = 18
        Me.Guna2CustomGradientPanel9.Controls.Add(Me.Label162)
        Me.Guna2CustomGradientPanel9.CustomizableEdges.BottomRight = False
        Me.Guna2CustomGradientPanel9.CustomizableEdges.TopLeft = False
        Me.Guna2CustomGradientPanel9.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2CustomGradientPanel9.FillColor2 = System.Drawing.Color.DarkSeaGreen
        Me.Guna2CustomGradientPanel9.FillColor3 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2CustomGradientPanel9.FillColor4 = System.Drawing.Color.DarkSeaGreen
        Me.Guna2CustomGradientPanel9.Location = New System.Drawing.Point(433, 379)
        Me.Guna2CustomGradientPanel9.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2CustomGradientPanel9.Name = "Guna2CustomGradientPanel9"
        Me.Guna2CustomGradientPanel9.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2CustomGradientPanel9.Size = New System.Drawing.Size(663, 54)
        Me.Guna2CustomGradientPanel9.TabIndex = 323
        '
        'Label162
        '
        Me.Label162.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label162.BackColor = System.Drawing.Color.Transparent
        Me.Label162.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label162.Font = New System.Drawing.Font("Century Gothic", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ForeColor = System.Drawing.Color.White
        Me.Label162.Location = New System.Drawing.Point(130, 4)
        Me.Label162.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(531, 40)
        Me.Label162.TabIndex = 2
        Me.Label162.Text = "TOTAL VOTANTS ATTENDUS"
        '
        'Guna2CustomGradientPanel8
        '
        Me.Guna2CustomGradientPanel8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Guna2CustomGradientPanel8.BackColor = System.Drawing.Color.Transparent
        Me.Guna2CustomGradientPanel8.BorderRadius = 18
        Me.Guna2CustomGradientPanel8.Controls.Add(Me.Label146)
        Me.Guna2CustomGradientPanel8.CustomizableEdges.BottomRight = False
        Me.Guna2CustomGradientPanel8.CustomizableEdges.TopLeft = False
        Me.Guna2CustomGradientPanel8.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2CustomGradientPanel8.FillColor2 = System.Drawing.Color.DarkSeaGreen
        Me.Guna2CustomGradientPanel8.FillColor3 = System.Drawing.Color.DarkSeaGreen
        Me.Guna2CustomGradientPanel8.FillColor4 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2CustomGradientPanel8.Location = New System.Drawing.Point(433, 241)
        Me.Guna2CustomGradientPanel8.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2CustomGradientPanel8.Name = "Guna2CustomGradientPanel8"
        Me.Guna2CustomGradientPanel8.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2CustomGradientPanel8.Size = New System.Drawing.Size(663, 54)
        Me.Guna2CustomGradientPanel8.TabIndex = 322
        '
        'Label146
        '
        Me.Label146.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label146.BackColor = System.Drawing.Color.Transparent
        Me.Label146.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label146.Font = New System.Drawing.Font("Century Gothic", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.White
        Me.Label146.Location = New System.Drawing.Point(138, 0)
        Me.Label146.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(577, 40)
        Me.Label146.TabIndex = 2
        Me.Label146.Text = "PROCURATIONS ATTENDUES"
        '
        'Guna2CustomGradientPanel7
        '
        Me.Guna2CustomGradientPanel7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Guna2CustomGradientPanel7.BackColor = System.Drawing.Color.Transparent
        Me.Guna2CustomGradientPanel7.BorderRadius = 18
        Me.Guna2CustomGradientPanel7.Controls.Add(Me.Label161)
        Me.Guna2CustomGradientPanel7.CustomizableEdges.BottomRight = False
        Me.Guna2CustomGradientPanel7.CustomizableEdges.TopLeft = False
        Me.Guna2CustomGradientPanel7.FillColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2CustomGradientPanel7.FillColor2 = System.Drawing.Color.DarkSeaGreen
        Me.Guna2CustomGradientPanel7.FillColor3 = System.Drawing.Color.DarkSeaGreen
        Me.Guna2CustomGradientPanel7.FillColor4 = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2CustomGradientPanel7.Location = New System.Drawing.Point(433, 108)
        Me.Guna2CustomGradientPanel7.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2CustomGradientPanel7.Name = "Guna2CustomGradientPanel7"
        Me.Guna2CustomGradientPanel7.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2CustomGradientPanel7.Size = New System.Drawing.Size(663, 54)
        Me.Guna2CustomGradientPanel7.TabIndex = 321
        '
        'Label161
        '
        Me.Label161.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label161.BackColor = System.Drawing.Color.Transparent
        Me.Label161.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label161.Font = New System.Drawing.Font("Century Gothic", 22.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ForeColor = System.Drawing.Color.White
        Me.Label161.Location = New System.Drawing.Point(138, 4)
        Me.Label161.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(546, 40)
        Me.Label161.TabIndex = 2
        Me.Label161.Text = "PARTICIPANT PHYSIQUES"
        '
        'Guna2GradientButton33
        '
        Me.Guna2GradientButton33.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton33.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton33.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton33.BorderRadius = 8
        Me.Guna2GradientButton33.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton33.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton33.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton33.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton33.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton33.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton33.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton33.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton33.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton33.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton33.Location = New System.Drawing.Point(974, 541)
        Me.Guna2GradientButton33.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton33.Name = "Guna2GradientButton33"
        Me.Guna2GradientButton33.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton33.Size = New System.Drawing.Size(122, 41)
        Me.Guna2GradientButton33.TabIndex = 319
        Me.Guna2GradientButton33.Text = "Arreter"
        '
        'Guna2CircleProgressBar1
        '
        Me.Guna2CircleProgressBar1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2CircleProgressBar1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2CircleProgressBar1.FillColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Guna2CircleProgressBar1.FillThickness = 50
        Me.Guna2CircleProgressBar1.Font = New System.Drawing.Font("Segoe UI", 46.0!, System.Drawing.FontStyle.Bold)
        Me.Guna2CircleProgressBar1.ForeColor = System.Drawing.Color.Black
        Me.Guna2CircleProgressBar1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2CircleProgressBar1.ImageSize = New System.Drawing.Size(175, 175)
        Me.Guna2CircleProgressBar1.Location = New System.Drawing.Point(46, 138)
        Me.Guna2CircleProgressBar1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2CircleProgressBar1.Minimum = 0
        Me.Guna2CircleProgressBar1.Name = "Guna2CircleProgressBar1"
    End Sub

End Class
