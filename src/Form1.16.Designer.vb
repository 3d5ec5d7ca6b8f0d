Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l’aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l’aide de l’éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart20()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Guna2ImageButton16.TabIndex = 108
        Me.T_Communication.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Communication.Controls.Add(Me.Label83)
        Me.T_Communication.Controls.Add(Me.txtObjet_)
        Me.T_Communication.Controls.Add(Me.Guna2VScrollBar12)
        Me.T_Communication.Controls.Add(Me.Lab_repoort_mail)
        Me.T_Communication.Controls.Add(Me.Guna2ProgressBar2)
        Me.T_Communication.Controls.Add(Me.dtgv_comm)
        Me.T_Communication.Controls.Add(Me.Guna2GroupBox19)
        Me.T_Communication.Controls.Add(Me.Guna2GroupBox18)
        Me.T_Communication.Controls.Add(Me.panel_txtmessage)
        Me.T_Communication.Controls.Add(Me.Guna2GradientButton46)
        Me.T_Communication.Controls.Add(Me.txtrecherche_Comm)
        Me.T_Communication.Controls.Add(Me.Guna2ImageButton34)
        Me.T_Communication.Controls.Add(Me.btnenvoyer_msg)
        Me.T_Communication.ImageIndex = 18
        Me.T_Communication.Location = New System.Drawing.Point(204, 4)
        Me.T_Communication.Name = "T_Communication"
        Me.T_Communication.Padding = New System.Windows.Forms.Padding(3)
        Me.T_Communication.Size = New System.Drawing.Size(1367, 763)
        Me.T_Communication.TabIndex = 8
        Me.T_Communication.Text = "Communication"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Century Gothic", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label83.Location = New System.Drawing.Point(76, 384)
        Me.Label83.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(92, 19)
        Me.Label83.TabIndex = 308
        Me.Label83.Text = "Objet/Titre"
        '
        'txtObjet_
        '
        Me.txtObjet_.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtObjet_.BorderColor = System.Drawing.Color.SlateGray
        Me.txtObjet_.BorderRadius = 6
        Me.txtObjet_.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtObjet_.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtObjet_.DefaultText = ""
        Me.txtObjet_.DisabledState.BorderColor = System.Drawing.Color.DimGray
        Me.txtObjet_.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtObjet_.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtObjet_.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtObjet_.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtObjet_.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtObjet_.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtObjet_.ForeColor = System.Drawing.Color.Black
        Me.txtObjet_.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtObjet_.Location = New System.Drawing.Point(80, 415)
        Me.txtObjet_.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtObjet_.Name = "txtObjet_"
        Me.txtObjet_.PlaceholderText = ""
        Me.txtObjet_.SelectedText = ""
        Me.txtObjet_.Size = New System.Drawing.Size(1223, 42)
        Me.txtObjet_.TabIndex = 336
        '
        'Guna2VScrollBar12
        '
        Me.Guna2VScrollBar12.AutoRoundedCorners = True
        Me.Guna2VScrollBar12.BindingContainer = Me.dtgv_comm
        Me.Guna2VScrollBar12.BorderRadius = 9
        Me.Guna2VScrollBar12.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2VScrollBar12.InUpdate = False
        Me.Guna2VScrollBar12.LargeChange = 10
        Me.Guna2VScrollBar12.Location = New System.Drawing.Point(1283, 141)
        Me.Guna2VScrollBar12.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar12.Minimum = 1
        Me.Guna2VScrollBar12.Name = "Guna2VScrollBar12"
        Me.Guna2VScrollBar12.ScrollbarSize = 21
        Me.Guna2VScrollBar12.Size = New System.Drawing.Size(21, 239)
        Me.Guna2VScrollBar12.TabIndex = 333
        Me.Guna2VScrollBar12.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Inset
        Me.Guna2VScrollBar12.Value = 1
        '
        'dtgv_comm
        '
        Me.dtgv_comm.AllowUserToAddRows = False
        Me.dtgv_comm.AllowUserToDeleteRows = False
        DataGridViewCellStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle46.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_comm.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle46
        Me.dtgv_comm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgv_comm.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle42.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_comm.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle42
        Me.dtgv_comm.ColumnHeadersHeight = 50
        Me.dtgv_comm.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn19})
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle43.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle43.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_comm.DefaultCellStyle = DataGridViewCellStyle43
        Me.dtgv_comm.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_comm.Location = New System.Drawing.Point(537, 141)
        Me.dtgv_comm.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv_comm.Name = "dtgv_comm"
        Me.dtgv_comm.ReadOnly = True
        Me.dtgv_comm.RowHeadersVisible = False
        Me.dtgv_comm.RowHeadersWidth = 21
        DataGridViewCellStyle44.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle44.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_comm.RowsDefaultCellStyle = DataGridViewCellStyle44
        Me.dtgv_comm.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_comm.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.dtgv_comm.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dtgv_comm.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Silver
        Me.dtgv_comm.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_comm.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_comm.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtgv_comm.RowTemplate.Height = 40
        Me.dtgv_comm.Size = New System.Drawing.Size(767, 239)
        Me.dtgv_comm.TabIndex = 331
        Me.dtgv_comm.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_comm.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_comm.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_comm.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_comm.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_comm.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.dtgv_comm.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_comm.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_comm.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_comm.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_comm.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_comm.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_comm.ThemeStyle.HeaderStyle.Height = 50
        Me.dtgv_comm.ThemeStyle.ReadOnly = True
        Me.dtgv_comm.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_comm.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_comm.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_comm.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_comm.ThemeStyle.RowsStyle.Height = 40
        Me.dtgv_comm.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_comm.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "id"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.FillWeight = 250.0!
        Me.DataGridViewTextBoxColumn16.HeaderText = "Identité"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.FillWeight = 130.0!
        Me.DataGridViewTextBoxColumn17.HeaderText = "Telephone"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.FillWeight = 300.0!
        Me.DataGridViewTextBoxColumn18.HeaderText = "E-mail"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn19.HeaderText = "Statut"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'Lab_repoort_mail
        '
        Me.Lab_repoort_mail.AutoSize = True
        Me.Lab_repoort_mail.BackColor = System.Drawing.Color.Transparent
        Me.Lab_repoort_mail.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_repoort_mail.ForeColor = System.Drawing.Color.LightGreen
        Me.Lab_repoort_mail.Location = New System.Drawing.Point(540, 93)
        Me.Lab_repoort_mail.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_repoort_mail.Name = "Lab_repoort_mail"
        Me.Lab_repoort_mail.Size = New System.Drawing.Size(0, 21)
        Me.Lab_repoort_mail.TabIndex = 334
        '
        'Guna2ProgressBar2
        '
        Me.Guna2ProgressBar2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ProgressBar2.BackColor = System.Drawing.Color.Transparent
        Me.Guna2ProgressBar2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2ProgressBar2.BorderRadius = 4
        Me.Guna2ProgressBar2.BorderThickness = 1
        Me.Guna2ProgressBar2.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2ProgressBar2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Guna2ProgressBar2.ForeColor = System.Drawing.Color.Gainsboro
        Me.Guna2ProgressBar2.Location = New System.Drawing.Point(537, 119)
        Me.Guna2ProgressBar2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ProgressBar2.Name = "Guna2ProgressBar2"
        Me.Guna2ProgressBar2.ProgressColor = System.Drawing.Color.MediumTurquoise
        Me.Guna2ProgressBar2.ProgressColor2 = System.Drawing.Color.Red
        Me.Guna2ProgressBar2.ShowText = True
        Me.Guna2ProgressBar2.Size = New System.Drawing.Size(766, 16)
        Me.Guna2ProgressBar2.TabIndex = 332
        Me.Guna2ProgressBar2.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.Guna2ProgressBar2.UseTransparentBackground = True
        Me.Guna2ProgressBar2.Visible = False
        '
        'Guna2GroupBox19
        '
        Me.Guna2GroupBox19.BorderColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2GroupBox19.BorderRadius = 12
        Me.Guna2GroupBox19.BorderThickness = 2
        Me.Guna2GroupBox19.Controls.Add(Me.Label80)
        Me.Guna2GroupBox19.Controls.Add(Me.Label175)
        Me.Guna2GroupBox19.Controls.Add(Me.Guna2PictureBox1)
        Me.Guna2GroupBox19.Controls.Add(Me.Guna2PictureBox3)
        Me.Guna2GroupBox19.Controls.Add(Me.Tg_notification_mob)
        Me.Guna2GroupBox19.Controls.Add(Me.Tg_Email)
        Me.Guna2GroupBox19.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2GroupBox19.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox19.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Guna2GroupBox19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Guna2GroupBox19.Location = New System.Drawing.Point(80, 196)
        Me.Guna2GroupBox19.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox19.Name = "Guna2GroupBox19"
        Me.Guna2GroupBox19.Size = New System.Drawing.Size(416, 174)
        Me.Guna2GroupBox19.TabIndex = 276
        Me.Guna2GroupBox19.Text = "Mode d'envoie"
        Me.Guna2GroupBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label80.Location = New System.Drawing.Point(54, 117)
        Me.Label80.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(146, 20)
        Me.Label80.TabIndex = 307
        Me.Label80.Text = "Notification mobile"
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label175.Location = New System.Drawing.Point(54, 66)
        Me.Label175.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(51, 20)
        Me.Label175.TabIndex = 307
        Me.Label175.Text = "E-mail"
        '
        'Guna2PictureBox1
        '
        Me.Guna2PictureBox1.BorderRadius = 6
        Me.Guna2PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Guna2PictureBox1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2PictureBox1.Image = Global.QUAREVAN.My.Resources.Resources.notification
        Me.Guna2PictureBox1.ImageRotate = 0!
        Me.Guna2PictureBox1.Location = New System.Drawing.Point(20, 115)
        Me.Guna2PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2PictureBox1.Name = "Guna2PictureBox1"
        Me.Guna2PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Guna2PictureBox1.TabIndex = 107
        Me.Guna2PictureBox1.TabStop = False
        '
        'Guna2PictureBox3
        '
        Me.Guna2PictureBox3.BorderRadius = 6
        Me.Guna2PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Guna2PictureBox3.FillColor = System.Drawing.Color.Transparent
        Me.Guna2PictureBox3.Image = Global.QUAREVAN.My.Resources.Resources.email__1_
        Me.Guna2PictureBox3.ImageRotate = 0!
        Me.Guna2PictureBox3.Location = New System.Drawing.Point(20, 65)
        Me.Guna2PictureBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2PictureBox3.Name = "Guna2PictureBox3"
        Me.Guna2PictureBox3.Size = New System.Drawing.Size(20, 20)
        Me.Guna2PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Guna2PictureBox3.TabIndex = 107
        Me.Guna2PictureBox3.TabStop = False
        '
        'Tg_notification_mob
        '
        Me.Tg_notification_mob.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tg_notification_mob.CheckedState.BorderThickness = 5
        Me.Tg_notification_mob.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tg_notification_mob.CheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.Tg_notification_mob.CheckedState.InnerBorderThickness = 4
        Me.Tg_notification_mob.CheckedState.InnerColor = System.Drawing.Color.White
        Me.Tg_notification_mob.Location = New System.Drawing.Point(347, 109)
        Me.Tg_notification_mob.Name = "Tg_notification_mob"
        Me.Tg_notification_mob.Size = New System.Drawing.Size(46, 30)
        Me.Tg_notification_mob.TabIndex = 106
        Me.Tg_notification_mob.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Tg_notification_mob.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Tg_notification_mob.UncheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.Tg_notification_mob.UncheckedState.InnerColor = System.Drawing.Color.White
        '
        'Tg_Email
        '
        Me.Tg_Email.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tg_Email.CheckedState.BorderThickness = 5
        Me.Tg_Email.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tg_Email.CheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.Tg_Email.CheckedState.InnerBorderThickness = 4
        Me.Tg_Email.CheckedState.InnerColor = System.Drawing.Color.White
        Me.Tg_Email.Location = New System.Drawing.Point(347, 65)
        Me.Tg_Email.Name = "Tg_Email"
        Me.Tg_Email.Size = New System.Drawing.Size(46, 30)
        Me.Tg_Email.TabIndex = 106
        Me.Tg_Email.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Tg_Email.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Tg_Email.UncheckedState.InnerBorderColor = System.Drawing.Color.White
        Me.Tg_Email.UncheckedState.InnerColor = System.Drawing.Color.White
        '
        'Guna2GroupBox18
        '
        Me.Guna2GroupBox18.BorderColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2GroupBox18.BorderRadius = 12
        Me.Guna2GroupBox18.BorderThickness = 2
        Me.Guna2GroupBox18.Controls.Add(Me.RB_Tous)
        Me.Guna2GroupBox18.Controls.Add(Me.RB_Individuel)
        Me.Guna2GroupBox18.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2GroupBox18.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox18.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Guna2GroupBox18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Guna2GroupBox18.Location = New System.Drawing.Point(80, 39)
        Me.Guna2GroupBox18.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox18.Name = "Guna2GroupBox18"
        Me.Guna2GroupBox18.Size = New System.Drawing.Size(413, 133)
        Me.Guna2GroupBox18.TabIndex = 275
        Me.Guna2GroupBox18.Text = "Critères d'envoi"
        '
        'RB_Tous
        '
        Me.RB_Tous.AutoSize = True
        Me.RB_Tous.BackColor = System.Drawing.Color.Transparent
        Me.RB_Tous.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RB_Tous.ForeColor = System.Drawing.Color.Gainsboro
        Me.RB_Tous.Location = New System.Drawing.Point(26, 92)
        Me.RB_Tous.Name = "RB_Tous"
        Me.RB_Tous.Size = New System.Drawing.Size(175, 27)
        Me.RB_Tous.TabIndex = 273
        Me.RB_Tous.TabStop = True
        Me.RB_Tous.Text = "Envoyer pour tous "
        Me.RB_Tous.UseVisualStyleBackColor = False
        '
        'RB_Individuel
        '
        Me.RB_Individuel.AutoSize = True
        Me.RB_Individuel.BackColor = System.Drawing.Color.Transparent
        Me.RB_Individuel.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RB_Individuel.ForeColor = System.Drawing.Color.Gainsboro
        Me.RB_Individuel.Location = New System.Drawing.Point(26, 57)
        Me.RB_Individuel.Name = "RB_Individuel"
        Me.RB_Individuel.Size = New System.Drawing.Size(105, 27)
        Me.RB_Individuel.TabIndex = 274
        Me.RB_Individuel.TabStop = True
        Me.RB_Individuel.Text = "Individuel"
        Me.RB_Individuel.UseVisualStyleBackColor = False
        '
        'panel_txtmessage
        '
        Me.panel_txtmessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panel_txtmessage.BorderColor = System.Drawing.Color.Silver
        Me.panel_txtmessage.BorderRadius = 12
        Me.panel_txtmessage.BorderThickness = 1
        Me.panel_txtmessage.Controls.Add(Me.txtMessage)
        Me.panel_txtmessage.Enabled = False
        Me.panel_txtmessage.FillColor = System.Drawing.Color.White
        Me.panel_txtmessage.Location = New System.Drawing.Point(80, 480)
        Me.panel_txtmessage.Name = "panel_txtmessage"
        Me.panel_txtmessage.Size = New System.Drawing.Size(1223, 217)
        Me.panel_txtmessage.TabIndex = 272
        '
        'txtMessage
        '
        Me.txtMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMessage.BackColor = System.Drawing.Color.White
        Me.txtMessage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMessage.ForeColor = System.Drawing.Color.Black
        Me.txtMessage.Location = New System.Drawing.Point(11, 14)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(1191, 193)
        Me.txtMessage.TabIndex = 270
        Me.txtMessage.Text = ""
        '
        'Guna2GradientButton46
        '
        Me.Guna2GradientButton46.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton46.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton46.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton46.BorderRadius = 8
        Me.Guna2GradientButton46.BorderThickness = 2
        Me.Guna2GradientButton46.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton46.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton46.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton46.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton46.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton46.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton46.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton46.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton46.ForeColor = System.Drawing.Color.LightGray
        Me.Guna2GradientButton46.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton46.Image = Global.QUAREVAN.My.Resources.Resources.back
        Me.Guna2GradientButton46.Location = New System.Drawing.Point(1154, 38)
        Me.Guna2GradientButton46.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton46.Name = "Guna2GradientButton46"
        Me.Guna2GradientButton46.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton46.Size = New System.Drawing.Size(128, 41)
        Me.Guna2GradientButton46.TabIndex = 335
        Me.Guna2GradientButton46.Text = "Annuler"
        '
        'txtrecherche_Comm
        '
        Me.txtrecherche_Comm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtrecherche_Comm.BorderColor = System.Drawing.Color.SlateGray
        Me.txtrecherche_Comm.BorderRadius = 6
        Me.txtrecherche_Comm.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtrecherche_Comm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtrecherche_Comm.DefaultText = ""
        Me.txtrecherche_Comm.DisabledState.BorderColor = System.Drawing.Color.DimGray
        Me.txtrecherche_Comm.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtrecherche_Comm.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrecherche_Comm.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrecherche_Comm.Enabled = False
        Me.txtrecherche_Comm.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtrecherche_Comm.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrecherche_Comm.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtrecherche_Comm.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrecherche_Comm.IconLeft = Global.QUAREVAN.My.Resources.Resources.Rech
        Me.txtrecherche_Comm.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.txtrecherche_Comm.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.txtrecherche_Comm.Location = New System.Drawing.Point(537, 39)
        Me.txtrecherche_Comm.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtrecherche_Comm.Name = "txtrecherche_Comm"
        Me.txtrecherche_Comm.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.txtrecherche_Comm.PlaceholderText = "Rechercher"
        Me.txtrecherche_Comm.SelectedText = ""
        Me.txtrecherche_Comm.Size = New System.Drawing.Size(592, 40)
        Me.txtrecherche_Comm.TabIndex = 330
        '
        'Guna2ImageButton34
        '
        Me.Guna2ImageButton34.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton34.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton34.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Guna2ImageButton34.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton34.Image = Global.QUAREVAN.My.Resources.Resources.delete_button
        Me.Guna2ImageButton34.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton34.ImageRotate = 0!
        Me.Guna2ImageButton34.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton34.Location = New System.Drawing.Point(1252, 705)
        Me.Guna2ImageButton34.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton34.Name = "Guna2ImageButton34"
        Me.Guna2ImageButton34.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton34.Size = New System.Drawing.Size(52, 42)
        Me.Guna2ImageButton34.TabIndex = 329
        '
        'btnenvoyer_msg
        '
        Me.btnenvoyer_msg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnenvoyer_msg.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnenvoyer_msg.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnenvoyer_msg.Enabled = False
        Me.btnenvoyer_msg.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnenvoyer_msg.Image = Global.QUAREVAN.My.Resources.Resources.dm
        Me.btnenvoyer_msg.ImageOffset = New System.Drawing.Point(0, 0)
        Me.btnenvoyer_msg.ImageRotate = 0!
        Me.btnenvoyer_msg.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnenvoyer_msg.Location = New System.Drawing.Point(1183, 705)
        Me.btnenvoyer_msg.Margin = New System.Windows.Forms.Padding(2)
        Me.btnenvoyer_msg.Name = "btnenvoyer_msg"
        Me.btnenvoyer_msg.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnenvoyer_msg.Size = New System.Drawing.Size(52, 42)
        Me.btnenvoyer_msg.TabIndex = 328
        '
        'T_Rapport
        '
        Me.T_Rapport.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Rapport.Controls.Add(Me.Guna2Panel4)
        Me.T_Rapport.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Rapport.ImageIndex = 5
        Me.T_Rapport.Location = New System.Drawing.Point(204, 4)
        Me.T_Rapport.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Rapport.Name = "T_Rapport"
        Me.T_Rapport.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Rapport.Size = New System.Drawing.Size(1367, 763)
        Me.T_Rapport.TabIndex = 5
        Me.T_Rapport.Text = "Rapport"
        '
        'Guna2Panel4
        '
        Me.Guna2Panel4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel4.BorderRadius = 12
        Me.Guna2Panel4.BorderThickness = 1
        Me.Guna2Panel4.Controls.Add(Me.Guna2TabControl5)
        Me.Guna2Panel4.CustomBorderColor = System.Drawing.Color.DimGray
        Me.Guna2Panel4.FillColor = System.Drawing.Color.Transparent
        Me.Guna2Panel4.Location = New System.Drawing.Point(35, 24)
        Me.Guna2Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Panel4.Name = "Guna2Panel4"
        Me.Guna2Panel4.Size = New System.Drawing.Size(1271, 729)
        Me.Guna2Panel4.TabIndex = 4
        '
        'Guna2TabControl5
        '
        Me.Guna2TabControl5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2TabControl5.Controls.Add(Me.TabPage26)
        Me.Guna2TabControl5.Controls.Add(Me.TabPage27)
        Me.Guna2TabControl5.ItemSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl5.Location = New System.Drawing.Point(0, 2)
        Me.Guna2TabControl5.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2TabControl5.Name = "Guna2TabControl5"
        Me.Guna2TabControl5.SelectedIndex = 0
        Me.Guna2TabControl5.Size = New System.Drawing.Size(1271, 733)
        Me.Guna2TabControl5.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl5.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl5.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl5.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl5.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl5.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl5.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl5.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl5.TabButtonIdleState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Guna2TabControl5.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl5.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl5.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Guna2TabControl5.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl5.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl5.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Guna2TabControl5.TabButtonSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl5.TabIndex = 0
        Me.Guna2TabControl5.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl5.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        '
        'TabPage26
        '
        Me.TabPage26.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.TabPage26.Controls.Add(Me.ReportViewer6)
        Me.TabPage26.Controls.Add(Me.BtnRehcer_Rap)
        Me.TabPage26.Controls.Add(Me.coStatut)
        Me.TabPage26.Controls.Add(Me.Date_Rap)
        Me.TabPage26.Controls.Add(Me.Label41)
        Me.TabPage26.Controls.Add(Me.Label82)
        Me.TabPage26.Controls.Add(Me.Guna2GroupBox20)
        Me.TabPage26.Location = New System.Drawing.Point(4, 44)
        Me.TabPage26.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage26.Size = New System.Drawing.Size(1263, 685)
        Me.TabPage26.TabIndex = 0
        Me.TabPage26.Text = "Rapport  des avocats"
        '
        'ReportViewer6
        '
        Me.ReportViewer6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportViewer6.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.ReportViewer6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReportViewer6.Location = New System.Drawing.Point(16, 201)
        Me.ReportViewer6.Margin = New System.Windows.Forms.Padding(4)
        Me.ReportViewer6.Name = "ReportViewer6"
        Me.ReportViewer6.Size = New System.Drawing.Size(1231, 478)
        Me.ReportViewer6.TabIndex = 328
        '
        'BtnRehcer_Rap
        '
        Me.BtnRehcer_Rap.BackColor = System.Drawing.Color.Transparent
        Me.BtnRehcer_Rap.BorderColor = System.Drawing.Color.DimGray
        Me.BtnRehcer_Rap.BorderRadius = 8
        Me.BtnRehcer_Rap.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnRehcer_Rap.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnRehcer_Rap.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnRehcer_Rap.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnRehcer_Rap.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnRehcer_Rap.Enabled = False
        Me.BtnRehcer_Rap.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnRehcer_Rap.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.BtnRehcer_Rap.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.BtnRehcer_Rap.ForeColor = System.Drawing.Color.White
        Me.BtnRehcer_Rap.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnRehcer_Rap.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BtnRehcer_Rap.ImageOffset = New System.Drawing.Point(10, 0)
        Me.BtnRehcer_Rap.Location = New System.Drawing.Point(639, 136)
        Me.BtnRehcer_Rap.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnRehcer_Rap.Name = "BtnRehcer_Rap"
        Me.BtnRehcer_Rap.PressedColor = System.Drawing.Color.Peru
        Me.BtnRehcer_Rap.Size = New System.Drawing.Size(172, 41)
        Me.BtnRehcer_Rap.TabIndex = 327
        Me.BtnRehcer_Rap.Text = "Rechercher"
        Me.BtnRehcer_Rap.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BtnRehcer_Rap.TextOffset = New System.Drawing.Point(10, 0)
        '
        'coStatut
        '
        Me.coStatut.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.coStatut.BorderColor = System.Drawing.Color.SlateGray
        Me.coStatut.BorderRadius = 6
        Me.coStatut.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.coStatut.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.coStatut.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.coStatut.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.coStatut.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coStatut.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coStatut.Enabled = False
        Me.coStatut.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.coStatut.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coStatut.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coStatut.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.coStatut.ForeColor = System.Drawing.Color.Gainsboro
        Me.coStatut.ItemHeight = 30
        Me.coStatut.Items.AddRange(New Object() {"à la liste", "au tableau"})
        Me.coStatut.Location = New System.Drawing.Point(437, 70)
        Me.coStatut.Margin = New System.Windows.Forms.Padding(2)
        Me.coStatut.Name = "coStatut"
        Me.coStatut.Size = New System.Drawing.Size(374, 36)
        Me.coStatut.Sorted = True
        Me.coStatut.TabIndex = 326
        '
        'Date_Rap
        '
        Me.Date_Rap.BorderRadius = 7
        Me.Date_Rap.Checked = True
        Me.Date_Rap.Enabled = False
        Me.Date_Rap.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Date_Rap.ForeColor = System.Drawing.Color.Black
        Me.Date_Rap.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Date_Rap.Location = New System.Drawing.Point(437, 141)
        Me.Date_Rap.Margin = New System.Windows.Forms.Padding(2)
        Me.Date_Rap.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.Date_Rap.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.Date_Rap.Name = "Date_Rap"
        Me.Date_Rap.Size = New System.Drawing.Size(171, 36)
        Me.Date_Rap.TabIndex = 158
        Me.Date_Rap.Value = New Date(2025, 7, 2, 14, 52, 48, 0)
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(433, 119)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(45, 20)
        Me.Label41.TabIndex = 157
        Me.Label41.Text = "Date"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Label82.Location = New System.Drawing.Point(433, 48)
        Me.Label82.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(50, 20)
        Me.Label82.TabIndex = 156
        Me.Label82.Text = "Statut"
        '
        'Guna2GroupBox20
        '
        Me.Guna2GroupBox20.BorderColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2GroupBox20.BorderRadius = 10
        Me.Guna2GroupBox20.Controls.Add(Me.rb_afficher_tout_Rap)
        Me.Guna2GroupBox20.Controls.Add(Me.RB_statut)
        Me.Guna2GroupBox20.Controls.Add(Me.Rb_serment)
        Me.Guna2GroupBox20.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2GroupBox20.CustomBorderThickness = New System.Windows.Forms.Padding(0, 30, 0, 0)
        Me.Guna2GroupBox20.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox20.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2GroupBox20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Guna2GroupBox20.Location = New System.Drawing.Point(33, 48)
        Me.Guna2GroupBox20.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox20.Name = "Guna2GroupBox20"
        Me.Guna2GroupBox20.Size = New System.Drawing.Size(378, 129)
        Me.Guna2GroupBox20.TabIndex = 4
        Me.Guna2GroupBox20.Text = "Critères de recherche"
        Me.Guna2GroupBox20.TextOffset = New System.Drawing.Point(0, -4)
        '
        'rb_afficher_tout_Rap
        '
        Me.rb_afficher_tout_Rap.AutoSize = True
        Me.rb_afficher_tout_Rap.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rb_afficher_tout_Rap.CheckedState.BorderThickness = 0
        Me.rb_afficher_tout_Rap.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rb_afficher_tout_Rap.CheckedState.InnerColor = System.Drawing.Color.White
        Me.rb_afficher_tout_Rap.CheckedState.InnerOffset = -4
        Me.rb_afficher_tout_Rap.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.rb_afficher_tout_Rap.Location = New System.Drawing.Point(213, 51)
        Me.rb_afficher_tout_Rap.Margin = New System.Windows.Forms.Padding(2)
        Me.rb_afficher_tout_Rap.Name = "rb_afficher_tout_Rap"
        Me.rb_afficher_tout_Rap.Size = New System.Drawing.Size(126, 27)
        Me.rb_afficher_tout_Rap.TabIndex = 164
        Me.rb_afficher_tout_Rap.Text = "Afficher tout"
        Me.rb_afficher_tout_Rap.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.rb_afficher_tout_Rap.UncheckedState.BorderThickness = 2
        Me.rb_afficher_tout_Rap.UncheckedState.FillColor = System.Drawing.Color.Transparent
        Me.rb_afficher_tout_Rap.UncheckedState.InnerColor = System.Drawing.Color.Transparent
        '
        'RB_statut
        '
        Me.RB_statut.AutoSize = True
        Me.RB_statut.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RB_statut.CheckedState.BorderThickness = 0
        Me.RB_statut.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RB_statut.CheckedState.InnerColor = System.Drawing.Color.White
        Me.RB_statut.CheckedState.InnerOffset = -4
        Me.RB_statut.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RB_statut.Location = New System.Drawing.Point(30, 80)
        Me.RB_statut.Margin = New System.Windows.Forms.Padding(2)
        Me.RB_statut.Name = "RB_statut"
        Me.RB_statut.Size = New System.Drawing.Size(104, 27)
        Me.RB_statut.TabIndex = 163
        Me.RB_statut.Text = "Par statut"
        Me.RB_statut.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.RB_statut.UncheckedState.BorderThickness = 2
        Me.RB_statut.UncheckedState.FillColor = System.Drawing.Color.Transparent
        Me.RB_statut.UncheckedState.InnerColor = System.Drawing.Color.Transparent
        '
        'Rb_serment
        '
        Me.Rb_serment.AutoSize = True
        Me.Rb_serment.CheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Rb_serment.CheckedState.BorderThickness = 0
        Me.Rb_serment.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Rb_serment.CheckedState.InnerColor = System.Drawing.Color.White
        Me.Rb_serment.CheckedState.InnerOffset = -4
        Me.Rb_serment.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Rb_serment.Location = New System.Drawing.Point(30, 51)
        Me.Rb_serment.Margin = New System.Windows.Forms.Padding(2)
        Me.Rb_serment.Name = "Rb_serment"
        Me.Rb_serment.Size = New System.Drawing.Size(122, 27)
        Me.Rb_serment.TabIndex = 163
        Me.Rb_serment.Text = "Par serment"
        Me.Rb_serment.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Rb_serment.UncheckedState.BorderThickness = 2
        Me.Rb_serment.UncheckedState.FillColor = System.Drawing.Color.Transparent
        Me.Rb_serment.UncheckedState.InnerColor = System.Drawing.Color.Transparent
        '
        'Lab_idavocat
        '
        Me.Lab_idavocat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_idavocat.AutoSize = True
        Me.Lab_idavocat.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_idavocat.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_idavocat.Location = New System.Drawing.Point(373, 5)
        Me.Lab_idavocat.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_idavocat.Name = "Lab_idavocat"
        Me.Lab_idavocat.Size = New System.Drawing.Size(112, 20)
        Me.Lab_idavocat.TabIndex = 41
        Me.Lab_idavocat.Text = "Lab_idavocat"
        Me.Lab_idavocat.Visible = False
        '
        'Guna2ProgressBar1
        '
        Me.Guna2ProgressBar1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2ProgressBar1.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2ProgressBar1.BorderRadius = 12
        Me.Guna2ProgressBar1.BorderThickness = 3
        Me.Guna2ProgressBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Guna2ProgressBar1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2ProgressBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Guna2ProgressBar1.ForeColor = System.Drawing.Color.Gray
        Me.Guna2ProgressBar1.Location = New System.Drawing.Point(0, 0)
        Me.Guna2ProgressBar1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ProgressBar1.Name = "Guna2ProgressBar1"
        Me.Guna2ProgressBar1.ProgressColor = System.Drawing.Color.MediumTurquoise
        Me.Guna2ProgressBar1.ProgressColor2 = System.Drawing.Color.Green
        Me.Guna2ProgressBar1.Size = New System.Drawing.Size(1605, 10)
        Me.Guna2ProgressBar1.TabIndex = 56
        Me.Guna2ProgressBar1.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.Guna2ProgressBar1.UseTransparentBackground = True
        '
        'PanelchildreenForm
        '
        Me.PanelchildreenForm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelchildreenForm.BackColor = System.Drawing.Color.Transparent
        Me.PanelchildreenForm.Controls.Add(Me.Lab_nom_user_inno)
        Me.PanelchildreenForm.Controls.Add(Me.Check_Admin_senior)
        Me.PanelchildreenForm.Controls.Add(Me.LinkLabel1)
        Me.PanelchildreenForm.Controls.Add(Me.Guna2ProgressBar1)
        Me.PanelchildreenForm.Controls.Add(Me.Menu_)
        Me.PanelchildreenForm.Controls.Add(Me.Lab_titre)
        Me.PanelchildreenForm.Location = New System.Drawing.Point(-5, 55)
        Me.PanelchildreenForm.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelchildreenForm.Name = "PanelchildreenForm"
        Me.PanelchildreenForm.Size = New System.Drawing.Size(1605, 840)
        Me.PanelchildreenForm.TabIndex = 3
        '
        'Lab_nom_user_inno
        '
        Me.Lab_nom_user_inno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_nom_user_inno.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_nom_user_inno.ForeColor = System.Drawing.Color.Gainsboro
        Me.Lab_nom_user_inno.Location = New System.Drawing.Point(1112, 14)
        Me.Lab_nom_user_inno.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_nom_user_inno.Name = "Lab_nom_user_inno"
        Me.Lab_nom_user_inno.Size = New System.Drawing.Size(299, 32)
        Me.Lab_nom_user_inno.TabIndex = 141
        Me.Lab_nom_user_inno.Text = "Marc Durand"
        Me.Lab_nom_user_inno.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lab_nom_user_inno.Visible = False
        '
        'Check_Admin_senior
        '
        Me.Check_Admin_senior.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Check_Admin_senior.AutoSize = True
        Me.Check_Admin_senior.ForeColor = System.Drawing.Color.Black
        Me.Check_Admin_senior.Location = New System.Drawing.Point(63, 12)
    End Sub

End Class
