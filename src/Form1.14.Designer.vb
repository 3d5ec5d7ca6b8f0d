Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart18()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Guna2CircleProgressBar1.ProgressColor2 = System.Drawing.Color.DodgerBlue
        Me.Guna2CircleProgressBar1.ProgressEndCap = System.Drawing.Drawing2D.LineCap.Round
        Me.Guna2CircleProgressBar1.ProgressOffset = 5
        Me.Guna2CircleProgressBar1.ProgressStartCap = System.Drawing.Drawing2D.LineCap.Round
        Me.Guna2CircleProgressBar1.ProgressThickness = 70
        Me.Guna2CircleProgressBar1.ShadowDecoration.BorderRadius = 15
        Me.Guna2CircleProgressBar1.ShadowDecoration.Color = System.Drawing.Color.White
        Me.Guna2CircleProgressBar1.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2CircleProgressBar1.ShowText = True
        Me.Guna2CircleProgressBar1.Size = New System.Drawing.Size(368, 368)
        Me.Guna2CircleProgressBar1.TabIndex = 151
        Me.Guna2CircleProgressBar1.Text = "Guna2CircleProgressBar1"
        Me.Guna2CircleProgressBar1.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit
        Me.txt_check_carte_avocat_Q.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_check_carte_avocat_Q.BorderColor = System.Drawing.Color.White
        Me.txt_check_carte_avocat_Q.BorderRadius = 6
        Me.txt_check_carte_avocat_Q.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txt_check_carte_avocat_Q.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_check_carte_avocat_Q.DefaultText = ""
        Me.txt_check_carte_avocat_Q.DisabledState.BorderColor = System.Drawing.Color.Gray
        Me.txt_check_carte_avocat_Q.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txt_check_carte_avocat_Q.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txt_check_carte_avocat_Q.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txt_check_carte_avocat_Q.Enabled = False
        Me.txt_check_carte_avocat_Q.FocusedState.BorderColor = System.Drawing.Color.White
        Me.txt_check_carte_avocat_Q.FocusedState.FillColor = System.Drawing.Color.White
        Me.txt_check_carte_avocat_Q.FocusedState.ForeColor = System.Drawing.Color.White
        Me.txt_check_carte_avocat_Q.Font = New System.Drawing.Font("Segoe UI", 13!, System.Drawing.FontStyle.Bold)
        Me.txt_check_carte_avocat_Q.ForeColor = System.Drawing.Color.White
        Me.txt_check_carte_avocat_Q.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt_check_carte_avocat_Q.Location = New System.Drawing.Point(15, 589)
        Me.txt_check_carte_avocat_Q.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txt_check_carte_avocat_Q.Name = "txt_check_carte_avocat_Q"
        Me.txt_check_carte_avocat_Q.PlaceholderText = ""
        Me.txt_check_carte_avocat_Q.SelectedText = ""
        Me.txt_check_carte_avocat_Q.Size = New System.Drawing.Size(763, 41)
        Me.txt_check_carte_avocat_Q.TabIndex = 328
        Me.txt_check_carte_avocat_Q.TabStop = False
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Century Gothic", 13!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.Red
        Me.Label147.Location = New System.Drawing.Point(887, 88)
        Me.Label147.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(21, 26)
        Me.Label147.TabIndex = 151
        Me.Label147.Text = "-"
        Me.T_Procuration.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Procuration.Controls.Add(Me.pic_feed_back)
        Me.T_Procuration.Controls.Add(Me.Guna2ImageButton36)
        Me.T_Procuration.Controls.Add(Me.Guna2ImageButton21)
        Me.T_Procuration.Controls.Add(Me.Guna2GroupBox2)
        Me.T_Procuration.Controls.Add(Me.Btnvalider_procuration)
        Me.T_Procuration.Controls.Add(Me.Guna2GroupBox1)
        Me.T_Procuration.Controls.Add(Me.txtcode_carte_Votant)
        Me.T_Procuration.Controls.Add(Me.Label145)
        Me.T_Procuration.Controls.Add(Me.txtcarte_pro)
        Me.T_Procuration.Controls.Add(Me.Label144)
        Me.T_Procuration.Controls.Add(Me.Label2)
        Me.T_Procuration.Controls.Add(Me.CoSession_procuration)
        Me.T_Procuration.Controls.Add(Me.Guna2GradientButton32)
        Me.T_Procuration.Location = New System.Drawing.Point(4, 44)
        Me.T_Procuration.Name = "T_Procuration"
        Me.T_Procuration.Padding = New System.Windows.Forms.Padding(3)
        Me.T_Procuration.Size = New System.Drawing.Size(1240, 678)
        Me.T_Procuration.TabIndex = 6
        Me.T_Procuration.Text = "Service procuration"
        Me.pic_feed_back.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pic_feed_back.BorderRadius = 6
        Me.pic_feed_back.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic_feed_back.FillColor = System.Drawing.Color.Transparent
        Me.pic_feed_back.Image = My.Resources.Resources.credit_card_ezgif_com_gif_maker
        Me.pic_feed_back.ImageRotate = 0!
        Me.pic_feed_back.InitialImage = Nothing
        Me.pic_feed_back.Location = New System.Drawing.Point(1043, 0)
        Me.pic_feed_back.Margin = New System.Windows.Forms.Padding(2)
        Me.pic_feed_back.Name = "pic_feed_back"
        Me.pic_feed_back.Size = New System.Drawing.Size(146, 124)
        Me.pic_feed_back.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_feed_back.TabIndex = 284
        Me.pic_feed_back.TabStop = False
        Me.Guna2ImageButton36.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Guna2ImageButton36.CheckedState.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        Me.Guna2ImageButton36.CheckedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton36.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton36.Image = My.Resources.Resources.barcode_scanner
        Me.Guna2ImageButton36.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton36.ImageRotate = 0!
        Me.Guna2ImageButton36.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton36.Location = New System.Drawing.Point(822, 52)
        Me.Guna2ImageButton36.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton36.Name = "Guna2ImageButton36"
        Me.Guna2ImageButton36.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton36.Size = New System.Drawing.Size(52, 45)
        Me.Guna2ImageButton36.TabIndex = 283
        Me.Guna2ImageButton21.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Guna2ImageButton21.CheckedState.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        Me.Guna2ImageButton21.CheckedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton21.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton21.Image = My.Resources.Resources.barcode_scanner
        Me.Guna2ImageButton21.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton21.ImageRotate = 0!
        Me.Guna2ImageButton21.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton21.Location = New System.Drawing.Point(354, 52)
        Me.Guna2ImageButton21.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton21.Name = "Guna2ImageButton21"
        Me.Guna2ImageButton21.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton21.Size = New System.Drawing.Size(52, 45)
        Me.Guna2ImageButton21.TabIndex = 282
        Me.Guna2GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Guna2GroupBox2.BorderColor = System.Drawing.Color.White
        Me.Guna2GroupBox2.BorderRadius = 12
        Me.Guna2GroupBox2.Controls.Add(Me.Photo_votant)
        Me.Guna2GroupBox2.Controls.Add(Me.txtStatut_Votant)
        Me.Guna2GroupBox2.Controls.Add(Me.txtEtat_votant)
        Me.Guna2GroupBox2.Controls.Add(Me.Label154)
        Me.Guna2GroupBox2.Controls.Add(Me.Label155)
        Me.Guna2GroupBox2.Controls.Add(Me.txtnum_ONA_Votant)
        Me.Guna2GroupBox2.Controls.Add(Me.Label158)
        Me.Guna2GroupBox2.Controls.Add(Me.txtNoms_Votant)
        Me.Guna2GroupBox2.Controls.Add(Me.Label159)
        Me.Guna2GroupBox2.Controls.Add(Me.txtid_votant_p)
        Me.Guna2GroupBox2.CustomBorderColor = System.Drawing.Color.Teal
        Me.Guna2GroupBox2.CustomBorderThickness = New System.Windows.Forms.Padding(0, 35, 0, 0)
        Me.Guna2GroupBox2.Enabled = False
        Me.Guna2GroupBox2.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold)
        Me.Guna2GroupBox2.ForeColor = System.Drawing.Color.White
        Me.Guna2GroupBox2.Location = New System.Drawing.Point(664, 229)
        Me.Guna2GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox2.Name = "Guna2GroupBox2"
        Me.Guna2GroupBox2.Size = New System.Drawing.Size(471, 405)
        Me.Guna2GroupBox2.TabIndex = 279
        Me.Guna2GroupBox2.Text = "Votant"
        Me.Guna2GroupBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Guna2GroupBox2.TextOffset = New System.Drawing.Point(0, -3)
        Me.Photo_votant.BorderRadius = 6
        Me.Photo_votant.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Photo_votant.FillColor = System.Drawing.Color.Transparent
        Me.Photo_votant.ImageRotate = 0!
        Me.Photo_votant.InitialImage = Nothing
        Me.Photo_votant.Location = New System.Drawing.Point(295, 50)
        Me.Photo_votant.Margin = New System.Windows.Forms.Padding(2)
        Me.Photo_votant.Name = "Photo_votant"
        Me.Photo_votant.Size = New System.Drawing.Size(135, 135)
        Me.Photo_votant.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Photo_votant.TabIndex = 51
        Me.Photo_votant.TabStop = False
        Me.txtStatut_Votant.BorderColor = System.Drawing.Color.SlateGray
        Me.txtStatut_Votant.BorderRadius = 6
        Me.txtStatut_Votant.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtStatut_Votant.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatut_Votant.DefaultText = ""
        Me.txtStatut_Votant.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtStatut_Votant.DisabledState.FillColor = System.Drawing.Color.White
        Me.txtStatut_Votant.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtStatut_Votant.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtStatut_Votant.Enabled = False
        Me.txtStatut_Votant.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtStatut_Votant.Font = New System.Drawing.Font("Segoe UI", 13!, System.Drawing.FontStyle.Bold)
        Me.txtStatut_Votant.ForeColor = System.Drawing.Color.Black
        Me.txtStatut_Votant.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtStatut_Votant.Location = New System.Drawing.Point(24, 268)
        Me.txtStatut_Votant.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtStatut_Votant.Name = "txtStatut_Votant"
        Me.txtStatut_Votant.PlaceholderText = ""
        Me.txtStatut_Votant.SelectedText = ""
        Me.txtStatut_Votant.Size = New System.Drawing.Size(406, 42)
        Me.txtStatut_Votant.TabIndex = 274
        Me.txtEtat_votant.BorderColor = System.Drawing.Color.SlateGray
        Me.txtEtat_votant.BorderRadius = 6
        Me.txtEtat_votant.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtEtat_votant.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEtat_votant.DefaultText = ""
        Me.txtEtat_votant.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtEtat_votant.DisabledState.FillColor = System.Drawing.Color.White
        Me.txtEtat_votant.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtEtat_votant.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtEtat_votant.Enabled = False
        Me.txtEtat_votant.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEtat_votant.Font = New System.Drawing.Font("Segoe UI", 13!, System.Drawing.FontStyle.Bold)
        Me.txtEtat_votant.ForeColor = System.Drawing.Color.Black
        Me.txtEtat_votant.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEtat_votant.Location = New System.Drawing.Point(24, 343)
        Me.txtEtat_votant.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtEtat_votant.Name = "txtEtat_votant"
        Me.txtEtat_votant.PlaceholderText = ""
        Me.txtEtat_votant.SelectedText = ""
        Me.txtEtat_votant.Size = New System.Drawing.Size(406, 42)
        Me.txtEtat_votant.TabIndex = 268
        Me.Label154.AutoSize = True
        Me.Label154.BackColor = System.Drawing.Color.Transparent
        Me.Label154.Font = New System.Drawing.Font("Century Gothic", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.ForeColor = System.Drawing.Color.Black
        Me.Label154.Location = New System.Drawing.Point(24, 314)
        Me.Label154.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(37, 19)
        Me.Label154.TabIndex = 272
        Me.Label154.Text = "Etat"
        Me.Label155.AutoSize = True
        Me.Label155.BackColor = System.Drawing.Color.Transparent
        Me.Label155.Font = New System.Drawing.Font("Century Gothic", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.ForeColor = System.Drawing.Color.Black
        Me.Label155.Location = New System.Drawing.Point(24, 239)
        Me.Label155.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(51, 19)
        Me.Label155.TabIndex = 272
        Me.Label155.Text = "Statut"
        Me.txtnum_ONA_Votant.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnum_ONA_Votant.BorderRadius = 6
        Me.txtnum_ONA_Votant.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnum_ONA_Votant.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnum_ONA_Votant.DefaultText = ""
        Me.txtnum_ONA_Votant.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnum_ONA_Votant.DisabledState.FillColor = System.Drawing.Color.White
        Me.txtnum_ONA_Votant.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtnum_ONA_Votant.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnum_ONA_Votant.Enabled = False
        Me.txtnum_ONA_Votant.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnum_ONA_Votant.Font = New System.Drawing.Font("Segoe UI", 13!, System.Drawing.FontStyle.Bold)
        Me.txtnum_ONA_Votant.ForeColor = System.Drawing.Color.Black
        Me.txtnum_ONA_Votant.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnum_ONA_Votant.Location = New System.Drawing.Point(27, 97)
        Me.txtnum_ONA_Votant.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnum_ONA_Votant.Name = "txtnum_ONA_Votant"
        Me.txtnum_ONA_Votant.PlaceholderText = ""
        Me.txtnum_ONA_Votant.SelectedText = ""
        Me.txtnum_ONA_Votant.Size = New System.Drawing.Size(225, 42)
        Me.txtnum_ONA_Votant.TabIndex = 264
        Me.Label158.AutoSize = True
        Me.Label158.BackColor = System.Drawing.Color.Transparent
        Me.Label158.Font = New System.Drawing.Font("Century Gothic", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.ForeColor = System.Drawing.Color.Black
        Me.Label158.Location = New System.Drawing.Point(24, 159)
        Me.Label158.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(49, 19)
        Me.Label158.TabIndex = 271
        Me.Label158.Text = "Nom"
        Me.txtNoms_Votant.BorderColor = System.Drawing.Color.SlateGray
        Me.txtNoms_Votant.BorderRadius = 6
        Me.txtNoms_Votant.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtNoms_Votant.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNoms_Votant.DefaultText = ""
        Me.txtNoms_Votant.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtNoms_Votant.DisabledState.FillColor = System.Drawing.Color.White
        Me.txtNoms_Votant.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtNoms_Votant.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNoms_Votant.Enabled = False
        Me.txtNoms_Votant.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNoms_Votant.Font = New System.Drawing.Font("Segoe UI", 13!, System.Drawing.FontStyle.Bold)
        Me.txtNoms_Votant.ForeColor = System.Drawing.Color.Black
        Me.txtNoms_Votant.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNoms_Votant.Location = New System.Drawing.Point(27, 188)
        Me.txtNoms_Votant.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtNoms_Votant.Name = "txtNoms_Votant"
        Me.txtNoms_Votant.PlaceholderText = ""
        Me.txtNoms_Votant.SelectedText = ""
        Me.txtNoms_Votant.Size = New System.Drawing.Size(403, 42)
        Me.txtNoms_Votant.TabIndex = 265
        Me.Label159.AutoSize = True
        Me.Label159.BackColor = System.Drawing.Color.Transparent
        Me.Label159.Font = New System.Drawing.Font("Century Gothic", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = System.Drawing.Color.Black
        Me.Label159.Location = New System.Drawing.Point(24, 70)
        Me.Label159.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(120, 19)
        Me.Label159.TabIndex = 270
        Me.Label159.Text = "Numero ONA"
        Me.txtid_votant_p.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtid_votant_p.AutoSize = True
        Me.txtid_votant_p.Font = New System.Drawing.Font("Century Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtid_votant_p.ForeColor = System.Drawing.Color.Black
        Me.txtid_votant_p.Location = New System.Drawing.Point(178, 71)
        Me.txtid_votant_p.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txtid_votant_p.Name = "txtid_votant_p"
        Me.txtid_votant_p.Size = New System.Drawing.Size(28, 20)
        Me.txtid_votant_p.TabIndex = 269
        Me.txtid_votant_p.Text = ""
        Me.txtid_votant_p.Visible = False
        Me.Btnvalider_procuration.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Btnvalider_procuration.BackColor = System.Drawing.Color.Transparent
        Me.Btnvalider_procuration.BorderColor = System.Drawing.Color.DimGray
        Me.Btnvalider_procuration.BorderRadius = 8
        Me.Btnvalider_procuration.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Btnvalider_procuration.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Btnvalider_procuration.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Btnvalider_procuration.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Btnvalider_procuration.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Btnvalider_procuration.Enabled = False
        Me.Btnvalider_procuration.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Btnvalider_procuration.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Btnvalider_procuration.Font = New System.Drawing.Font("Century Gothic", 9!)
        Me.Btnvalider_procuration.ForeColor = System.Drawing.Color.White
        Me.Btnvalider_procuration.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Btnvalider_procuration.Location = New System.Drawing.Point(856, 148)
        Me.Btnvalider_procuration.Margin = New System.Windows.Forms.Padding(2)
        Me.Btnvalider_procuration.Name = "Btnvalider_procuration"
        Me.Btnvalider_procuration.PressedColor = System.Drawing.Color.Peru
        Me.Btnvalider_procuration.Size = New System.Drawing.Size(140, 41)
        Me.Btnvalider_procuration.TabIndex = 277
        Me.Btnvalider_procuration.Text = "Valider"
        Me.Guna2GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Guna2GroupBox1.BorderColor = System.Drawing.Color.White
        Me.Guna2GroupBox1.BorderRadius = 12
        Me.Guna2GroupBox1.Controls.Add(Me.Photo_procurant)
        Me.Guna2GroupBox1.Controls.Add(Me.txtStatut_Pro)
        Me.Guna2GroupBox1.Controls.Add(Me.txtEtat_Pro)
        Me.Guna2GroupBox1.Controls.Add(Me.Label153)
        Me.Guna2GroupBox1.Controls.Add(Me.Label152)
        Me.Guna2GroupBox1.Controls.Add(Me.txtnm_ONA_Pro)
        Me.Guna2GroupBox1.Controls.Add(Me.Label148)
        Me.Guna2GroupBox1.Controls.Add(Me.txtnoms_Pro)
        Me.Guna2GroupBox1.Controls.Add(Me.Label149)
        Me.Guna2GroupBox1.Controls.Add(Me.txtid_Pro_P)
        Me.Guna2GroupBox1.CustomBorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox1.CustomBorderThickness = New System.Windows.Forms.Padding(0, 35, 0, 0)
        Me.Guna2GroupBox1.Enabled = False
        Me.Guna2GroupBox1.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Bold)
        Me.Guna2GroupBox1.ForeColor = System.Drawing.Color.White
        Me.Guna2GroupBox1.Location = New System.Drawing.Point(175, 229)
        Me.Guna2GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox1.Name = "Guna2GroupBox1"
        Me.Guna2GroupBox1.Size = New System.Drawing.Size(471, 407)
        Me.Guna2GroupBox1.TabIndex = 276
        Me.Guna2GroupBox1.Text = "Procurant"
        Me.Guna2GroupBox1.TextOffset = New System.Drawing.Point(0, -3)
        Me.Photo_procurant.BorderRadius = 6
        Me.Photo_procurant.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Photo_procurant.FillColor = System.Drawing.Color.Transparent
        Me.Photo_procurant.ImageRotate = 0!
        Me.Photo_procurant.InitialImage = Nothing
        Me.Photo_procurant.Location = New System.Drawing.Point(293, 45)
        Me.Photo_procurant.Margin = New System.Windows.Forms.Padding(2)
        Me.Photo_procurant.Name = "Photo_procurant"
        Me.Photo_procurant.Size = New System.Drawing.Size(141, 140)
        Me.Photo_procurant.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Photo_procurant.TabIndex = 51
        Me.Photo_procurant.TabStop = False
        Me.txtStatut_Pro.BorderColor = System.Drawing.Color.SlateGray
        Me.txtStatut_Pro.BorderRadius = 6
        Me.txtStatut_Pro.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtStatut_Pro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatut_Pro.DefaultText = ""
        Me.txtStatut_Pro.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtStatut_Pro.DisabledState.FillColor = System.Drawing.Color.White
        Me.txtStatut_Pro.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtStatut_Pro.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtStatut_Pro.Enabled = False
        Me.txtStatut_Pro.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtStatut_Pro.Font = New System.Drawing.Font("Segoe UI", 13!, System.Drawing.FontStyle.Bold)
        Me.txtStatut_Pro.ForeColor = System.Drawing.Color.Black
        Me.txtStatut_Pro.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtStatut_Pro.Location = New System.Drawing.Point(23, 269)
        Me.txtStatut_Pro.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtStatut_Pro.Name = "txtStatut_Pro"
        Me.txtStatut_Pro.PlaceholderText = ""
        Me.txtStatut_Pro.SelectedText = ""
        Me.txtStatut_Pro.Size = New System.Drawing.Size(407, 42)
        Me.txtStatut_Pro.TabIndex = 274
        Me.txtEtat_Pro.BorderColor = System.Drawing.Color.SlateGray
        Me.txtEtat_Pro.BorderRadius = 6
        Me.txtEtat_Pro.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtEtat_Pro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEtat_Pro.DefaultText = ""
        Me.txtEtat_Pro.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtEtat_Pro.DisabledState.FillColor = System.Drawing.Color.White
        Me.txtEtat_Pro.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtEtat_Pro.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtEtat_Pro.Enabled = False
        Me.txtEtat_Pro.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEtat_Pro.Font = New System.Drawing.Font("Segoe UI", 13!, System.Drawing.FontStyle.Bold)
        Me.txtEtat_Pro.ForeColor = System.Drawing.Color.Black
        Me.txtEtat_Pro.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEtat_Pro.Location = New System.Drawing.Point(27, 345)
        Me.txtEtat_Pro.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtEtat_Pro.Name = "txtEtat_Pro"
        Me.txtEtat_Pro.PlaceholderText = ""
        Me.txtEtat_Pro.SelectedText = ""
        Me.txtEtat_Pro.Size = New System.Drawing.Size(407, 42)
        Me.txtEtat_Pro.TabIndex = 268
        Me.Label153.AutoSize = True
        Me.Label153.BackColor = System.Drawing.Color.Transparent
        Me.Label153.Font = New System.Drawing.Font("Century Gothic", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.ForeColor = System.Drawing.Color.Black
        Me.Label153.Location = New System.Drawing.Point(23, 315)
        Me.Label153.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(37, 19)
        Me.Label153.TabIndex = 272
        Me.Label153.Text = "Etat"
        Me.Label152.AutoSize = True
        Me.Label152.BackColor = System.Drawing.Color.Transparent
        Me.Label152.Font = New System.Drawing.Font("Century Gothic", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.ForeColor = System.Drawing.Color.Black
        Me.Label152.Location = New System.Drawing.Point(23, 240)
        Me.Label152.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(51, 19)
        Me.Label152.TabIndex = 272
        Me.Label152.Text = "Statut"
        Me.txtnm_ONA_Pro.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnm_ONA_Pro.BorderRadius = 6
        Me.txtnm_ONA_Pro.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnm_ONA_Pro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnm_ONA_Pro.DefaultText = ""
        Me.txtnm_ONA_Pro.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnm_ONA_Pro.DisabledState.FillColor = System.Drawing.Color.White
        Me.txtnm_ONA_Pro.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtnm_ONA_Pro.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnm_ONA_Pro.Enabled = False
        Me.txtnm_ONA_Pro.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnm_ONA_Pro.Font = New System.Drawing.Font("Segoe UI", 13!, System.Drawing.FontStyle.Bold)
        Me.txtnm_ONA_Pro.ForeColor = System.Drawing.Color.Black
        Me.txtnm_ONA_Pro.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnm_ONA_Pro.Location = New System.Drawing.Point(27, 97)
        Me.txtnm_ONA_Pro.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnm_ONA_Pro.Name = "txtnm_ONA_Pro"
        Me.txtnm_ONA_Pro.PlaceholderText = ""
        Me.txtnm_ONA_Pro.SelectedText = ""
        Me.txtnm_ONA_Pro.Size = New System.Drawing.Size(216, 42)
        Me.txtnm_ONA_Pro.TabIndex = 264
        Me.Label148.AutoSize = True
        Me.Label148.BackColor = System.Drawing.Color.Transparent
        Me.Label148.Font = New System.Drawing.Font("Century Gothic", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(24, 159)
        Me.Label148.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(49, 19)
        Me.Label148.TabIndex = 271
        Me.Label148.Text = "Nom"
        Me.txtnoms_Pro.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnoms_Pro.BorderRadius = 6
        Me.txtnoms_Pro.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnoms_Pro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnoms_Pro.DefaultText = ""
        Me.txtnoms_Pro.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnoms_Pro.DisabledState.FillColor = System.Drawing.Color.White
        Me.txtnoms_Pro.DisabledState.ForeColor = System.Drawing.Color.Black
        Me.txtnoms_Pro.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnoms_Pro.Enabled = False
        Me.txtnoms_Pro.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnoms_Pro.Font = New System.Drawing.Font("Segoe UI", 13!, System.Drawing.FontStyle.Bold)
        Me.txtnoms_Pro.ForeColor = System.Drawing.Color.Black
        Me.txtnoms_Pro.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnoms_Pro.Location = New System.Drawing.Point(27, 188)
        Me.txtnoms_Pro.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnoms_Pro.Name = "txtnoms_Pro"
        Me.txtnoms_Pro.PlaceholderText = ""
        Me.txtnoms_Pro.SelectedText = ""
        Me.txtnoms_Pro.Size = New System.Drawing.Size(404, 42)
        Me.txtnoms_Pro.TabIndex = 265
        Me.Label149.AutoSize = True
        Me.Label149.BackColor = System.Drawing.Color.Transparent
        Me.Label149.Font = New System.Drawing.Font("Century Gothic", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.Location = New System.Drawing.Point(24, 70)
        Me.Label149.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(120, 19)
        Me.Label149.TabIndex = 270
        Me.Label149.Text = "Numero ONA"
        Me.txtid_Pro_P.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtid_Pro_P.AutoSize = True
        Me.txtid_Pro_P.Font = New System.Drawing.Font("Century Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtid_Pro_P.ForeColor = System.Drawing.Color.Black
        Me.txtid_Pro_P.Location = New System.Drawing.Point(189, 73)
        Me.txtid_Pro_P.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txtid_Pro_P.Name = "txtid_Pro_P"
        Me.txtid_Pro_P.Size = New System.Drawing.Size(28, 20)
        Me.txtid_Pro_P.TabIndex = 269
        Me.txtid_Pro_P.Text = ""
        Me.txtid_Pro_P.Visible = False
        Me.txtcode_carte_Votant.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtcode_carte_Votant.AutoRoundedCorners = True
        Me.txtcode_carte_Votant.BackColor = System.Drawing.Color.Transparent
        Me.txtcode_carte_Votant.BorderColor = System.Drawing.SystemColors.Control
        Me.txtcode_carte_Votant.BorderRadius = 1
        Me.txtcode_carte_Votant.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtcode_carte_Votant.BorderThickness = 0
        Me.txtcode_carte_Votant.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtcode_carte_Votant.DefaultText = ""
        Me.txtcode_carte_Votant.DisabledState.BorderColor = System.Drawing.Color.Gray
        Me.txtcode_carte_Votant.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtcode_carte_Votant.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtcode_carte_Votant.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtcode_carte_Votant.FillColor = System.Drawing.Color.SteelBlue
        Me.txtcode_carte_Votant.FocusedState.BorderColor = System.Drawing.SystemColors.Control
        Me.txtcode_carte_Votant.FocusedState.FillColor = System.Drawing.SystemColors.Control
        Me.txtcode_carte_Votant.FocusedState.ForeColor = System.Drawing.SystemColors.Control
        Me.txtcode_carte_Votant.Font = New System.Drawing.Font("Segoe UI", 13!, System.Drawing.FontStyle.Bold)
        Me.txtcode_carte_Votant.ForeColor = System.Drawing.SystemColors.Control
        Me.txtcode_carte_Votant.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtcode_carte_Votant.Location = New System.Drawing.Point(668, 65)
        Me.txtcode_carte_Votant.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtcode_carte_Votant.Name = "txtcode_carte_Votant"
        Me.txtcode_carte_Votant.PlaceholderText = ""
        Me.txtcode_carte_Votant.SelectedText = ""
        Me.txtcode_carte_Votant.Size = New System.Drawing.Size(5, 20)
        Me.txtcode_carte_Votant.TabIndex = 261
        Me.txtcode_carte_Votant.TabStop = False
        Me.Label145.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("Century Gothic", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.Black
        Me.Label145.Location = New System.Drawing.Point(686, 65)
        Me.Label145.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(134, 19)
        Me.Label145.TabIndex = 262
        Me.Label145.Text = "Carte du votant"
        Me.txtcarte_pro.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtcarte_pro.AutoRoundedCorners = True
        Me.txtcarte_pro.BackColor = System.Drawing.Color.Transparent
        Me.txtcarte_pro.BorderColor = System.Drawing.SystemColors.Control
        Me.txtcarte_pro.BorderRadius = 1
        Me.txtcarte_pro.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtcarte_pro.BorderThickness = 0
        Me.txtcarte_pro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtcarte_pro.DefaultText = ""
        Me.txtcarte_pro.DisabledState.BorderColor = System.Drawing.Color.Gray
        Me.txtcarte_pro.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtcarte_pro.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtcarte_pro.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtcarte_pro.FillColor = System.Drawing.Color.SteelBlue
        Me.txtcarte_pro.FocusedState.BorderColor = System.Drawing.SystemColors.Control
        Me.txtcarte_pro.FocusedState.FillColor = System.Drawing.SystemColors.Control
        Me.txtcarte_pro.FocusedState.ForeColor = System.Drawing.SystemColors.Control
        Me.txtcarte_pro.Font = New System.Drawing.Font("Segoe UI", 13!, System.Drawing.FontStyle.Bold)
        Me.txtcarte_pro.ForeColor = System.Drawing.SystemColors.Control
        Me.txtcarte_pro.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtcarte_pro.Location = New System.Drawing.Point(173, 65)
        Me.txtcarte_pro.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtcarte_pro.Name = "txtcarte_pro"
        Me.txtcarte_pro.PlaceholderText = ""
        Me.txtcarte_pro.SelectedText = ""
        Me.txtcarte_pro.Size = New System.Drawing.Size(5, 20)
        Me.txtcarte_pro.TabIndex = 261
        Me.txtcarte_pro.TabStop = False
        Me.Label144.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Century Gothic", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.ForeColor = System.Drawing.Color.Black
        Me.Label144.Location = New System.Drawing.Point(187, 65)
        Me.Label144.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(162, 19)
        Me.Label144.TabIndex = 262
        Me.Label144.Text = "Carte du procurant"
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 10!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(177, 127)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 19)
        Me.Label2.TabIndex = 151
        Me.Label2.Text = "Sessions"
        Me.CoSession_procuration.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CoSession_procuration.BackColor = System.Drawing.Color.White
        Me.CoSession_procuration.BorderColor = System.Drawing.Color.SlateGray
        Me.CoSession_procuration.BorderRadius = 6
        Me.CoSession_procuration.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.CoSession_procuration.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CoSession_procuration.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoSession_procuration.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoSession_procuration.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoSession_procuration.Font = New System.Drawing.Font("Segoe UI", 13!, System.Drawing.FontStyle.Bold)
        Me.CoSession_procuration.ForeColor = System.Drawing.Color.Black
        Me.CoSession_procuration.ItemHeight = 30
        Me.CoSession_procuration.Items.AddRange(New Object() {"Vote 2025"})
        Me.CoSession_procuration.Location = New System.Drawing.Point(175, 153)
        Me.CoSession_procuration.Margin = New System.Windows.Forms.Padding(2)
        Me.CoSession_procuration.Name = "CoSession_procuration"
        Me.CoSession_procuration.Size = New System.Drawing.Size(648, 36)
        Me.CoSession_procuration.Sorted = True
        Me.CoSession_procuration.TabIndex = 152
        Me.Guna2GradientButton32.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Guna2GradientButton32.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton32.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton32.BorderRadius = 8
        Me.Guna2GradientButton32.BorderThickness = 2
        Me.Guna2GradientButton32.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton32.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton32.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton32.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton32.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton32.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton32.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton32.Font = New System.Drawing.Font("Century Gothic", 9!)
        Me.Guna2GradientButton32.ForeColor = System.Drawing.Color.LightGray
        Me.Guna2GradientButton32.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton32.Image = My.Resources.Resources.back
        Me.Guna2GradientButton32.Location = New System.Drawing.Point(1000, 148)
        Me.Guna2GradientButton32.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton32.Name = "Guna2GradientButton32"
        Me.Guna2GradientButton32.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton32.Size = New System.Drawing.Size(134, 41)
        Me.Guna2GradientButton32.TabIndex = 278
        Me.Guna2GradientButton32.Text = "Annuler"
        Me.T_Finance.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Finance.Controls.Add(Me.Guna2Panel2)
        Me.T_Finance.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Finance.ImageIndex = 16
        Me.T_Finance.Location = New System.Drawing.Point(204, 4)
        Me.T_Finance.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Finance.Name = "T_Finance"
        Me.T_Finance.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Finance.Size = New System.Drawing.Size(1367, 763)
        Me.T_Finance.TabIndex = 4
        Me.T_Finance.Text = "Finance"
        Me.Guna2Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel2.BorderRadius = 12
        Me.Guna2Panel2.BorderThickness = 1
        Me.Guna2Panel2.Controls.Add(Me.Guna2TabControl4)
        Me.Guna2Panel2.CustomBorderColor = System.Drawing.Color.DimGray
        Me.Guna2Panel2.FillColor = System.Drawing.Color.Transparent
        Me.Guna2Panel2.Location = New System.Drawing.Point(68, 25)
        Me.Guna2Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Panel2.Name = "Guna2Panel2"
        Me.Guna2Panel2.Size = New System.Drawing.Size(1242, 719)
        Me.Guna2Panel2.TabIndex = 3
        Me.Guna2TabControl4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2TabControl4.Controls.Add(Me.TabPage28)
        Me.Guna2TabControl4.Controls.Add(Me.TabPage22)
        Me.Guna2TabControl4.Controls.Add(Me.TabPage23)
        Me.Guna2TabControl4.ItemSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl4.Location = New System.Drawing.Point(0, 2)
        Me.Guna2TabControl4.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2TabControl4.Name = "Guna2TabControl4"
        Me.Guna2TabControl4.SelectedIndex = 0
        Me.Guna2TabControl4.Size = New System.Drawing.Size(1238, 712)
        Me.Guna2TabControl4.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl4.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl4.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10!)
        Me.Guna2TabControl4.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl4.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl4.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl4.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl4.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 10!)
        Me.Guna2TabControl4.TabButtonIdleState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Guna2TabControl4.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl4.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl4.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Guna2TabControl4.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10!)
        Me.Guna2TabControl4.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl4.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Guna2TabControl4.TabButtonSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl4.TabIndex = 0
        Me.Guna2TabControl4.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl4.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        Me.TabPage28.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.TabPage28.Controls.Add(Me.Guna2GradientButton47)
        Me.TabPage28.Controls.Add(Me.ReportViewer4)
        Me.TabPage28.Controls.Add(Me.Panel4)
        Me.TabPage28.Controls.Add(Me.BtnValider_Enrt_Fin)
        Me.TabPage28.Controls.Add(Me.Guna2TextBox30)
        Me.TabPage28.Controls.Add(Me.coEcheance_Entr_fin)
        Me.TabPage28.Controls.Add(Me.Label99)
        Me.TabPage28.Controls.Add(Me.coDevise_Entr_Fin)
        Me.TabPage28.Controls.Add(Me.Label16)
        Me.TabPage28.Controls.Add(Me.Label22)
        Me.TabPage28.Controls.Add(Me.Label98)
        Me.TabPage28.Controls.Add(Me.Label26)
        Me.TabPage28.Controls.Add(Me.Label100)
        Me.TabPage28.Controls.Add(Me.Label96)
        Me.TabPage28.Controls.Add(Me.txtidavocat_Av_Fin)
        Me.TabPage28.Controls.Add(Me.txtid_Entree_f)
        Me.TabPage28.Controls.Add(Me.txtStatut_Av_Fin)
        Me.TabPage28.Controls.Add(Me.txtnomcomplet_Av_F)
        Me.TabPage28.Controls.Add(Me.txtmotif_Entr_Fin)
        Me.TabPage28.Controls.Add(Me.txtsomme_Payer_Av_Fin)
        Me.TabPage28.Controls.Add(Me.txtMonant_Entr_Fin)
        Me.TabPage28.Location = New System.Drawing.Point(4, 44)
        Me.TabPage28.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.Size = New System.Drawing.Size(1230, 664)
        Me.TabPage28.TabIndex = 2
        Me.TabPage28.Text = "Entrée de caisse"
        Me.Guna2GradientButton47.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton47.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton47.BorderRadius = 8
        Me.Guna2GradientButton47.BorderThickness = 2
        Me.Guna2GradientButton47.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton47.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton47.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton47.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton47.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton47.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton47.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton47.Font = New System.Drawing.Font("Century Gothic", 9!)
        Me.Guna2GradientButton47.ForeColor = System.Drawing.Color.LightGray
        Me.Guna2GradientButton47.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton47.Image = My.Resources.Resources.back
        Me.Guna2GradientButton47.Location = New System.Drawing.Point(728, 267)
        Me.Guna2GradientButton47.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton47.Name = "Guna2GradientButton47"
        Me.Guna2GradientButton47.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton47.Size = New System.Drawing.Size(128, 41)
        Me.Guna2GradientButton47.TabIndex = 336
        Me.Guna2GradientButton47.Text = "Annuler"
        Me.ReportViewer4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportViewer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.ReportViewer4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReportViewer4.Location = New System.Drawing.Point(4, 329)
    End Sub

End Class
