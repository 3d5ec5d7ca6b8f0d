<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmListeAvocat
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.txtRechercher = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Guna2ContextMenuStrip1 = New Guna.UI2.WinForms.Guna2ContextMenuStrip()
        Me.ImporterVersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnCloseForm = New Guna.UI2.WinForms.Guna2Button()
        Me.dtgv_liste_avocat = New Guna.UI2.WinForms.Guna2DataGridView()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Guna2VScrollBar9 = New Guna.UI2.WinForms.Guna2VScrollBar()
        Me.Guna2ContextMenuStrip1.SuspendLayout()
        CType(Me.dtgv_liste_avocat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.UseTransparentDrag = True
        '
        'txtRechercher
        '
        Me.txtRechercher.BackColor = System.Drawing.Color.Transparent
        Me.txtRechercher.BorderColor = System.Drawing.Color.Gray
        Me.txtRechercher.BorderRadius = 8
        Me.txtRechercher.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRechercher.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRechercher.DefaultText = ""
        Me.txtRechercher.DisabledState.BorderColor = System.Drawing.Color.Gray
        Me.txtRechercher.DisabledState.FillColor = System.Drawing.Color.White
        Me.txtRechercher.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRechercher.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtRechercher.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtRechercher.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRechercher.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.txtRechercher.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtRechercher.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtRechercher.IconLeft = My.Resources.Resources.Rech
        Me.txtRechercher.IconLeftOffset = New System.Drawing.Point(5, 0)
        Me.txtRechercher.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.txtRechercher.Location = New System.Drawing.Point(35, 23)
        Me.txtRechercher.Margin = New System.Windows.Forms.Padding(3, 6, 3, 6)
        Me.txtRechercher.Name = "txtRechercher"
        Me.txtRechercher.PlaceholderForeColor = System.Drawing.Color.DarkGray
        Me.txtRechercher.PlaceholderText = "Rechercher"
        Me.txtRechercher.SelectedText = ""
        Me.txtRechercher.Size = New System.Drawing.Size(487, 41)
        Me.txtRechercher.TabIndex = 22
        '
        'Guna2ContextMenuStrip1
        '
        Me.Guna2ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.Guna2ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImporterVersToolStripMenuItem, Me.CopierToolStripMenuItem})
        Me.Guna2ContextMenuStrip1.Name = "Guna2ContextMenuStrip1"
        Me.Guna2ContextMenuStrip1.RenderStyle.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2ContextMenuStrip1.RenderStyle.BorderColor = System.Drawing.Color.Gainsboro
        Me.Guna2ContextMenuStrip1.RenderStyle.ColorTable = Nothing
        Me.Guna2ContextMenuStrip1.RenderStyle.RoundedEdges = True
        Me.Guna2ContextMenuStrip1.RenderStyle.SelectionArrowColor = System.Drawing.Color.White
        Me.Guna2ContextMenuStrip1.RenderStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2ContextMenuStrip1.RenderStyle.SelectionForeColor = System.Drawing.Color.White
        Me.Guna2ContextMenuStrip1.RenderStyle.SeparatorColor = System.Drawing.Color.Gainsboro
        Me.Guna2ContextMenuStrip1.RenderStyle.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.Guna2ContextMenuStrip1.Size = New System.Drawing.Size(167, 52)
        '
        'ImporterVersToolStripMenuItem
        '
        Me.ImporterVersToolStripMenuItem.Name = "ImporterVersToolStripMenuItem"
        Me.ImporterVersToolStripMenuItem.Size = New System.Drawing.Size(166, 24)
        Me.ImporterVersToolStripMenuItem.Text = "Importer vers"
        '
        'CopierToolStripMenuItem
        '
        Me.CopierToolStripMenuItem.Name = "CopierToolStripMenuItem"
        Me.CopierToolStripMenuItem.Size = New System.Drawing.Size(166, 24)
        Me.CopierToolStripMenuItem.Text = "Copier"
        '
        'BtnCloseForm
        '
        Me.BtnCloseForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseForm.BackColor = System.Drawing.Color.Transparent
        Me.BtnCloseForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCloseForm.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCloseForm.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnCloseForm.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnCloseForm.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnCloseForm.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnCloseForm.FillColor = System.Drawing.Color.Transparent
        Me.BtnCloseForm.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnCloseForm.ForeColor = System.Drawing.Color.White
        Me.BtnCloseForm.Image = My.Resources.Resources.F1
        Me.BtnCloseForm.ImageSize = New System.Drawing.Size(30, 30)
        Me.BtnCloseForm.Location = New System.Drawing.Point(1008, 6)
        Me.BtnCloseForm.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.BtnCloseForm.Name = "BtnCloseForm"
        Me.BtnCloseForm.Size = New System.Drawing.Size(56, 58)
        Me.BtnCloseForm.TabIndex = 24
        '
        'dtgv_liste_avocat
        '
        Me.dtgv_liste_avocat.AllowUserToAddRows = False
        Me.dtgv_liste_avocat.AllowUserToDeleteRows = False
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle49.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle49.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle49.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_liste_avocat.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle49
        Me.dtgv_liste_avocat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgv_liste_avocat.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle50.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle50.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle50.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle50.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle50.SelectionForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle50.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_liste_avocat.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle50
        Me.dtgv_liste_avocat.ColumnHeadersHeight = 50
        Me.dtgv_liste_avocat.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.Column1, Me.Column2, Me.Column3})
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle51.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle51.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle51.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle51.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_liste_avocat.DefaultCellStyle = DataGridViewCellStyle51
        Me.dtgv_liste_avocat.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_liste_avocat.Location = New System.Drawing.Point(37, 102)
        Me.dtgv_liste_avocat.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.dtgv_liste_avocat.Name = "dtgv_liste_avocat"
        Me.dtgv_liste_avocat.ReadOnly = True
        Me.dtgv_liste_avocat.RowHeadersVisible = False
        Me.dtgv_liste_avocat.RowHeadersWidth = 21
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle52.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle52.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle52.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_liste_avocat.RowsDefaultCellStyle = DataGridViewCellStyle52
        Me.dtgv_liste_avocat.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_liste_avocat.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.dtgv_liste_avocat.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_liste_avocat.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Silver
        Me.dtgv_liste_avocat.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_liste_avocat.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_liste_avocat.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtgv_liste_avocat.RowTemplate.Height = 30
        Me.dtgv_liste_avocat.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dtgv_liste_avocat.Size = New System.Drawing.Size(1018, 607)
        Me.dtgv_liste_avocat.TabIndex = 98
        Me.dtgv_liste_avocat.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_liste_avocat.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_liste_avocat.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_liste_avocat.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_liste_avocat.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_liste_avocat.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.dtgv_liste_avocat.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_liste_avocat.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_liste_avocat.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_liste_avocat.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_liste_avocat.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_liste_avocat.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_liste_avocat.ThemeStyle.HeaderStyle.Height = 50
        Me.dtgv_liste_avocat.ThemeStyle.ReadOnly = True
        Me.dtgv_liste_avocat.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_liste_avocat.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_liste_avocat.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_liste_avocat.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_liste_avocat.ThemeStyle.RowsStyle.Height = 30
        Me.dtgv_liste_avocat.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_liste_avocat.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn28.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Nom"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "Post-nom"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "Prénom"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        '
        'Column1
        '
        Me.Column1.HeaderText = "Statut"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "Etat"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.FillWeight = 50.0!
        Me.Column3.HeaderText = "Sexe"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Guna2VScrollBar9
        '
        Me.Guna2VScrollBar9.AutoRoundedCorners = True
        Me.Guna2VScrollBar9.BindingContainer = Me.dtgv_liste_avocat
        Me.Guna2VScrollBar9.BorderRadius = 9
        Me.Guna2VScrollBar9.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2VScrollBar9.InUpdate = False
        Me.Guna2VScrollBar9.LargeChange = 10
        Me.Guna2VScrollBar9.Location = New System.Drawing.Point(1034, 102)
        Me.Guna2VScrollBar9.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Guna2VScrollBar9.Minimum = 1
        Me.Guna2VScrollBar9.Name = "Guna2VScrollBar9"
        Me.Guna2VScrollBar9.ScrollbarSize = 21
        Me.Guna2VScrollBar9.Size = New System.Drawing.Size(21, 607)
        Me.Guna2VScrollBar9.TabIndex = 115
        Me.Guna2VScrollBar9.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Inset
        Me.Guna2VScrollBar9.Value = 1
        '
        'FrmListeAvocat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1141, 737)
        Me.Controls.Add(Me.Guna2VScrollBar9)
        Me.Controls.Add(Me.dtgv_liste_avocat)
        Me.Controls.Add(Me.BtnCloseForm)
        Me.Controls.Add(Me.txtRechercher)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FrmListeAvocat"
        Me.Text = "FrmListeAvocat"
        Me.Guna2ContextMenuStrip1.ResumeLayout(False)
        CType(Me.dtgv_liste_avocat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents BtnCloseForm As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents txtRechercher As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Guna2ContextMenuStrip1 As Guna.UI2.WinForms.Guna2ContextMenuStrip
    Friend WithEvents ImporterVersToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CopierToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents dtgv_liste_avocat As Guna.UI2.WinForms.Guna2DataGridView
    Friend WithEvents DataGridViewTextBoxColumn28 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As DataGridViewTextBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Guna2VScrollBar9 As Guna.UI2.WinForms.Guna2VScrollBar
End Class
