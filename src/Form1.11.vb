Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Drawing.Imaging
Imports System.IO.Ports
Imports Accord.Video
Imports Accord.Video.DirectShow
Imports NHunspell
Imports Guna.UI2.WinForms.Enums
Imports System.Runtime.InteropServices
Imports System.Speech.Synthesis
Imports DPFPGuiNET
Imports DPFPShrNET
Imports DPFPVerNET
Imports Guna.UI2.WinForms
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Net.Http
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.Guna2TabControl1.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl1.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl1.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Guna2TabControl1.TabButtonSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl1.TabIndex = 0
        Me.Guna2TabControl1.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl1.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        '
        'T_Biometrie
        '
        Me.T_Biometrie.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Biometrie.Controls.Add(Me.Guna2GroupBox7)
        Me.T_Biometrie.Controls.Add(Me.txtStatut_A_Biom)
        Me.T_Biometrie.Controls.Add(Me.Guna2GradientButton6)
        Me.T_Biometrie.Controls.Add(Me.Guna2ImageButton2)
        Me.T_Biometrie.Controls.Add(Me.Label14)
        Me.T_Biometrie.Controls.Add(Me.coSexe_A_Biom)
        Me.T_Biometrie.Controls.Add(Me.Label15)
        Me.T_Biometrie.Controls.Add(Me.date_serment_A_Biom)
        Me.T_Biometrie.Controls.Add(Me.Label27)
        Me.T_Biometrie.Controls.Add(Me.Label28)
        Me.T_Biometrie.Controls.Add(Me.Label29)
        Me.T_Biometrie.Controls.Add(Me.Label30)
        Me.T_Biometrie.Controls.Add(Me.Label31)
        Me.T_Biometrie.Controls.Add(Me.Label65)
        Me.T_Biometrie.Controls.Add(Me.Label86)
        Me.T_Biometrie.Controls.Add(Me.Label87)
        Me.T_Biometrie.Controls.Add(Me.txtEtat_A_Biom)
        Me.T_Biometrie.Controls.Add(Me.txtNationalite_A_Biom)
        Me.T_Biometrie.Controls.Add(Me.txtPrenom_a_Biom)
        Me.T_Biometrie.Controls.Add(Me.txtpostnom_A_Biom)
        Me.T_Biometrie.Controls.Add(Me.txtnom_A_biom)
        Me.T_Biometrie.Controls.Add(Me.txtnum_ONA_Biom)
        Me.T_Biometrie.Controls.Add(Me.txtid_A_Biom)
        Me.T_Biometrie.Controls.Add(Me.PanelFingPrint)
        Me.T_Biometrie.Controls.Add(Me.Guna2Separator2)
        Me.T_Biometrie.Controls.Add(Me.txtrech_Av_biom)
        Me.T_Biometrie.Location = New System.Drawing.Point(4, 44)
        Me.T_Biometrie.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Biometrie.Name = "T_Biometrie"
        Me.T_Biometrie.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Biometrie.Size = New System.Drawing.Size(1234, 644)
        Me.T_Biometrie.TabIndex = 0
        Me.T_Biometrie.Text = "Biometrie"
        '
        'Guna2GroupBox7
        '
        Me.Guna2GroupBox7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Guna2GroupBox7.BorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox7.BorderRadius = 12
        Me.Guna2GroupBox7.Controls.Add(Me.Guna2GradientButton25)
        Me.Guna2GroupBox7.Controls.Add(Me.Photo_A_Biom)
        Me.Guna2GroupBox7.CustomBorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox7.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2GroupBox7.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox7.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Guna2GroupBox7.ForeColor = System.Drawing.Color.Silver
        Me.Guna2GroupBox7.Location = New System.Drawing.Point(1023, 232)
        Me.Guna2GroupBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox7.Name = "Guna2GroupBox7"
        Me.Guna2GroupBox7.Size = New System.Drawing.Size(182, 198)
        Me.Guna2GroupBox7.TabIndex = 330
        Me.Guna2GroupBox7.Text = "Photo"
        Me.Guna2GroupBox7.TextOffset = New System.Drawing.Point(45, 0)
        '
        'Guna2GradientButton25
        '
        Me.Guna2GradientButton25.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton25.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton25.BorderRadius = 12
        Me.Guna2GradientButton25.BorderThickness = 2
        Me.Guna2GradientButton25.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton25.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton25.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton25.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton25.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton25.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton25.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton25.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton25.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton25.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton25.Location = New System.Drawing.Point(-88, 472)
        Me.Guna2GradientButton25.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton25.Name = "Guna2GradientButton25"
        Me.Guna2GradientButton25.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton25.Size = New System.Drawing.Size(349, 46)
        Me.Guna2GradientButton25.TabIndex = 254
        Me.Guna2GradientButton25.Text = "Quitter"
        '
        'Photo_A_Biom
        '
        Me.Photo_A_Biom.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Photo_A_Biom.BorderRadius = 6
        Me.Photo_A_Biom.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Photo_A_Biom.FillColor = System.Drawing.Color.Transparent
        Me.Photo_A_Biom.Image = My.Resources.Resources.add_user
        Me.Photo_A_Biom.ImageRotate = 0!
        Me.Photo_A_Biom.Location = New System.Drawing.Point(21, 38)
        Me.Photo_A_Biom.Margin = New System.Windows.Forms.Padding(2)
        Me.Photo_A_Biom.Name = "Photo_A_Biom"
        Me.Photo_A_Biom.Size = New System.Drawing.Size(145, 151)
        Me.Photo_A_Biom.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Photo_A_Biom.TabIndex = 51
        Me.Photo_A_Biom.TabStop = False
        '
        'txtStatut_A_Biom
        '
        Me.txtStatut_A_Biom.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtStatut_A_Biom.BorderColor = System.Drawing.Color.SlateGray
        Me.txtStatut_A_Biom.BorderRadius = 6
        Me.txtStatut_A_Biom.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtStatut_A_Biom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatut_A_Biom.DefaultText = ""
        Me.txtStatut_A_Biom.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtStatut_A_Biom.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtStatut_A_Biom.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtStatut_A_Biom.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtStatut_A_Biom.Enabled = False
        Me.txtStatut_A_Biom.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtStatut_A_Biom.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtStatut_A_Biom.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtStatut_A_Biom.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtStatut_A_Biom.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtStatut_A_Biom.Location = New System.Drawing.Point(350, 175)
        Me.txtStatut_A_Biom.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtStatut_A_Biom.Name = "txtStatut_A_Biom"
        Me.txtStatut_A_Biom.PlaceholderText = ""
        Me.txtStatut_A_Biom.SelectedText = ""
        Me.txtStatut_A_Biom.Size = New System.Drawing.Size(405, 42)
        Me.txtStatut_A_Biom.TabIndex = 149
        '
        'Guna2GradientButton6
        '
        Me.Guna2GradientButton6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Guna2GradientButton6.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton6.BorderRadius = 8
        Me.Guna2GradientButton6.BorderThickness = 2
        Me.Guna2GradientButton6.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton6.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton6.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton6.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton6.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton6.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton6.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton6.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton6.ForeColor = System.Drawing.Color.LightGray
        Me.Guna2GradientButton6.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton6.Image = My.Resources.Resources.back
        Me.Guna2GradientButton6.Location = New System.Drawing.Point(1054, 552)
        Me.Guna2GradientButton6.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton6.Name = "Guna2GradientButton6"
        Me.Guna2GradientButton6.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton6.Size = New System.Drawing.Size(128, 41)
        Me.Guna2GradientButton6.TabIndex = 148
        Me.Guna2GradientButton6.Text = "Annuler"
        '
        'Guna2ImageButton2
        '
        Me.Guna2ImageButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton2.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton2.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton2.Image = My.Resources.Resources.add__3_
        Me.Guna2ImageButton2.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton2.ImageRotate = 0!
        Me.Guna2ImageButton2.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton2.Location = New System.Drawing.Point(1153, 10)
        Me.Guna2ImageButton2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton2.Name = "Guna2ImageButton2"
        Me.Guna2ImageButton2.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton2.Size = New System.Drawing.Size(52, 42)
        Me.Guna2ImageButton2.TabIndex = 147
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label14.Location = New System.Drawing.Point(344, 150)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 20)
        Me.Label14.TabIndex = 144
        Me.Label14.Text = "Statut"
        '
        'coSexe_A_Biom
        '
        Me.coSexe_A_Biom.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.coSexe_A_Biom.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.coSexe_A_Biom.BorderColor = System.Drawing.Color.SlateGray
        Me.coSexe_A_Biom.BorderRadius = 6
        Me.coSexe_A_Biom.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.coSexe_A_Biom.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coSexe_A_Biom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coSexe_A_Biom.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.coSexe_A_Biom.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coSexe_A_Biom.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coSexe_A_Biom.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.coSexe_A_Biom.ForeColor = System.Drawing.Color.White
        Me.coSexe_A_Biom.ItemHeight = 30
        Me.coSexe_A_Biom.Items.AddRange(New Object() {"F", "M"})
        Me.coSexe_A_Biom.Location = New System.Drawing.Point(8, 482)
        Me.coSexe_A_Biom.Margin = New System.Windows.Forms.Padding(2)
        Me.coSexe_A_Biom.Name = "coSexe_A_Biom"
        Me.coSexe_A_Biom.Size = New System.Drawing.Size(154, 36)
        Me.coSexe_A_Biom.Sorted = True
        Me.coSexe_A_Biom.TabIndex = 145
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label15.Location = New System.Drawing.Point(4, 458)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(43, 20)
        Me.Label15.TabIndex = 143
        Me.Label15.Text = "Sexe"
        '
        'date_serment_A_Biom
        '
        Me.date_serment_A_Biom.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.date_serment_A_Biom.BorderRadius = 7
        Me.date_serment_A_Biom.Checked = True
        Me.date_serment_A_Biom.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.date_serment_A_Biom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.date_serment_A_Biom.Location = New System.Drawing.Point(346, 105)
        Me.date_serment_A_Biom.Margin = New System.Windows.Forms.Padding(2)
        Me.date_serment_A_Biom.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.date_serment_A_Biom.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.date_serment_A_Biom.Name = "date_serment_A_Biom"
        Me.date_serment_A_Biom.Size = New System.Drawing.Size(176, 36)
        Me.date_serment_A_Biom.TabIndex = 141
        Me.date_serment_A_Biom.Value = New Date(2025, 7, 2, 0, 0, 0, 0)
        '
        'Label27
        '
        Me.Label27.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label27.Location = New System.Drawing.Point(570, 75)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 20)
        Me.Label27.TabIndex = 135
        Me.Label27.Text = "Etat"
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label28.Location = New System.Drawing.Point(8, 538)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(88, 20)
        Me.Label28.TabIndex = 134
        Me.Label28.Text = "Nationalité"
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label29.Location = New System.Drawing.Point(4, 384)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(65, 20)
        Me.Label29.TabIndex = 133
        Me.Label29.Text = "Prénom"
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label30.Location = New System.Drawing.Point(4, 306)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(71, 20)
        Me.Label30.TabIndex = 139
        Me.Label30.Text = "Postnom"
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label31.Location = New System.Drawing.Point(4, 230)
        Me.Label31.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(43, 20)
        Me.Label31.TabIndex = 132
        Me.Label31.Text = "Nom"
        '
        'Label65
        '
        Me.Label65.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label65.Location = New System.Drawing.Point(343, 81)
        Me.Label65.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(131, 20)
        Me.Label65.TabIndex = 140
        Me.Label65.Text = "Date de serment"
        '
        'Label86
        '
        Me.Label86.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label86.Location = New System.Drawing.Point(4, 156)
        Me.Label86.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(106, 20)
        Me.Label86.TabIndex = 131
        Me.Label86.Text = "Numero ONA"
        '
        'Label87
        '
        Me.Label87.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label87.Location = New System.Drawing.Point(4, 72)
        Me.Label87.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(28, 20)
        Me.Label87.TabIndex = 130
        Me.Label87.Text = "Id "
        '
        'txtEtat_A_Biom
        '
        Me.txtEtat_A_Biom.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtEtat_A_Biom.BorderColor = System.Drawing.Color.SlateGray
        Me.txtEtat_A_Biom.BorderRadius = 6
        Me.txtEtat_A_Biom.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtEtat_A_Biom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEtat_A_Biom.DefaultText = ""
        Me.txtEtat_A_Biom.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtEtat_A_Biom.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtEtat_A_Biom.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtEtat_A_Biom.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtEtat_A_Biom.Enabled = False
        Me.txtEtat_A_Biom.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtEtat_A_Biom.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEtat_A_Biom.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtEtat_A_Biom.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtEtat_A_Biom.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEtat_A_Biom.Location = New System.Drawing.Point(572, 100)
        Me.txtEtat_A_Biom.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtEtat_A_Biom.Name = "txtEtat_A_Biom"
        Me.txtEtat_A_Biom.PlaceholderText = ""
        Me.txtEtat_A_Biom.SelectedText = ""
        Me.txtEtat_A_Biom.Size = New System.Drawing.Size(405, 42)
        Me.txtEtat_A_Biom.TabIndex = 126
        '
        'txtNationalite_A_Biom
        '
        Me.txtNationalite_A_Biom.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNationalite_A_Biom.BorderColor = System.Drawing.Color.SlateGray
        Me.txtNationalite_A_Biom.BorderRadius = 6
        Me.txtNationalite_A_Biom.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtNationalite_A_Biom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNationalite_A_Biom.DefaultText = ""
        Me.txtNationalite_A_Biom.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtNationalite_A_Biom.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtNationalite_A_Biom.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtNationalite_A_Biom.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNationalite_A_Biom.Enabled = False
        Me.txtNationalite_A_Biom.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtNationalite_A_Biom.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNationalite_A_Biom.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtNationalite_A_Biom.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtNationalite_A_Biom.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNationalite_A_Biom.Location = New System.Drawing.Point(12, 562)
        Me.txtNationalite_A_Biom.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtNationalite_A_Biom.Name = "txtNationalite_A_Biom"
        Me.txtNationalite_A_Biom.PlaceholderText = ""
        Me.txtNationalite_A_Biom.SelectedText = ""
        Me.txtNationalite_A_Biom.Size = New System.Drawing.Size(308, 42)
        Me.txtNationalite_A_Biom.TabIndex = 125
        '
        'txtPrenom_a_Biom
        '
        Me.txtPrenom_a_Biom.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrenom_a_Biom.BorderColor = System.Drawing.Color.SlateGray
        Me.txtPrenom_a_Biom.BorderRadius = 6
        Me.txtPrenom_a_Biom.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtPrenom_a_Biom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPrenom_a_Biom.DefaultText = ""
        Me.txtPrenom_a_Biom.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtPrenom_a_Biom.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtPrenom_a_Biom.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtPrenom_a_Biom.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPrenom_a_Biom.Enabled = False
        Me.txtPrenom_a_Biom.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtPrenom_a_Biom.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPrenom_a_Biom.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrenom_a_Biom.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtPrenom_a_Biom.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPrenom_a_Biom.Location = New System.Drawing.Point(8, 409)
        Me.txtPrenom_a_Biom.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtPrenom_a_Biom.Name = "txtPrenom_a_Biom"
        Me.txtPrenom_a_Biom.PlaceholderText = ""
        Me.txtPrenom_a_Biom.SelectedText = ""
        Me.txtPrenom_a_Biom.Size = New System.Drawing.Size(308, 42)
        Me.txtPrenom_a_Biom.TabIndex = 124
        '
        'txtpostnom_A_Biom
        '
        Me.txtpostnom_A_Biom.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtpostnom_A_Biom.BorderColor = System.Drawing.Color.SlateGray
        Me.txtpostnom_A_Biom.BorderRadius = 6
        Me.txtpostnom_A_Biom.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtpostnom_A_Biom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtpostnom_A_Biom.DefaultText = ""
        Me.txtpostnom_A_Biom.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtpostnom_A_Biom.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtpostnom_A_Biom.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtpostnom_A_Biom.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtpostnom_A_Biom.Enabled = False
        Me.txtpostnom_A_Biom.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtpostnom_A_Biom.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtpostnom_A_Biom.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtpostnom_A_Biom.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtpostnom_A_Biom.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtpostnom_A_Biom.Location = New System.Drawing.Point(8, 329)
        Me.txtpostnom_A_Biom.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtpostnom_A_Biom.Name = "txtpostnom_A_Biom"
        Me.txtpostnom_A_Biom.PlaceholderText = ""
        Me.txtpostnom_A_Biom.SelectedText = ""
        Me.txtpostnom_A_Biom.Size = New System.Drawing.Size(308, 42)
        Me.txtpostnom_A_Biom.TabIndex = 123
        '
        'txtnom_A_biom
        '
        Me.txtnom_A_biom.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtnom_A_biom.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnom_A_biom.BorderRadius = 6
        Me.txtnom_A_biom.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnom_A_biom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnom_A_biom.DefaultText = ""
        Me.txtnom_A_biom.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnom_A_biom.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnom_A_biom.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnom_A_biom.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnom_A_biom.Enabled = False
        Me.txtnom_A_biom.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnom_A_biom.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnom_A_biom.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtnom_A_biom.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnom_A_biom.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnom_A_biom.Location = New System.Drawing.Point(8, 254)
        Me.txtnom_A_biom.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnom_A_biom.Name = "txtnom_A_biom"
        Me.txtnom_A_biom.PlaceholderText = ""
        Me.txtnom_A_biom.SelectedText = ""
        Me.txtnom_A_biom.Size = New System.Drawing.Size(308, 42)
        Me.txtnom_A_biom.TabIndex = 122
        '
        'txtnum_ONA_Biom
        '
        Me.txtnum_ONA_Biom.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtnum_ONA_Biom.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnum_ONA_Biom.BorderRadius = 6
        Me.txtnum_ONA_Biom.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnum_ONA_Biom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnum_ONA_Biom.DefaultText = ""
        Me.txtnum_ONA_Biom.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnum_ONA_Biom.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnum_ONA_Biom.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnum_ONA_Biom.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnum_ONA_Biom.Enabled = False
        Me.txtnum_ONA_Biom.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnum_ONA_Biom.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnum_ONA_Biom.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtnum_ONA_Biom.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnum_ONA_Biom.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnum_ONA_Biom.Location = New System.Drawing.Point(8, 179)
        Me.txtnum_ONA_Biom.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnum_ONA_Biom.Name = "txtnum_ONA_Biom"
        Me.txtnum_ONA_Biom.PlaceholderText = ""
        Me.txtnum_ONA_Biom.SelectedText = ""
        Me.txtnum_ONA_Biom.Size = New System.Drawing.Size(308, 42)
        Me.txtnum_ONA_Biom.TabIndex = 121
        '
        'txtid_A_Biom
        '
        Me.txtid_A_Biom.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtid_A_Biom.BorderColor = System.Drawing.Color.SlateGray
        Me.txtid_A_Biom.BorderRadius = 6
        Me.txtid_A_Biom.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtid_A_Biom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtid_A_Biom.DefaultText = ""
        Me.txtid_A_Biom.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtid_A_Biom.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtid_A_Biom.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtid_A_Biom.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtid_A_Biom.Enabled = False
        Me.txtid_A_Biom.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtid_A_Biom.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtid_A_Biom.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.txtid_A_Biom.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtid_A_Biom.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtid_A_Biom.Location = New System.Drawing.Point(8, 102)
        Me.txtid_A_Biom.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtid_A_Biom.Multiline = True
        Me.txtid_A_Biom.Name = "txtid_A_Biom"
        Me.txtid_A_Biom.PlaceholderText = ""
        Me.txtid_A_Biom.ReadOnly = True
        Me.txtid_A_Biom.SelectedText = ""
        Me.txtid_A_Biom.Size = New System.Drawing.Size(308, 42)
        Me.txtid_A_Biom.TabIndex = 120
        '
        'PanelFingPrint
        '
        Me.PanelFingPrint.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.PanelFingPrint.Controls.Add(Me.EnrollmentControl1)
        Me.PanelFingPrint.Location = New System.Drawing.Point(346, 226)
        Me.PanelFingPrint.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelFingPrint.Name = "PanelFingPrint"
        Me.PanelFingPrint.Size = New System.Drawing.Size(670, 390)
        Me.PanelFingPrint.TabIndex = 119
        '
        'EnrollmentControl1
        '
        Me.EnrollmentControl1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.EnrollmentControl1.AutoSize = True
        Me.EnrollmentControl1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.EnrollmentControl1.BackColor = System.Drawing.Color.Black
        Me.EnrollmentControl1.EnrolledFingerMask = 0
        Me.EnrollmentControl1.ForeColor = System.Drawing.Color.Black
        Me.EnrollmentControl1.Location = New System.Drawing.Point(5, 6)
        Me.EnrollmentControl1.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.EnrollmentControl1.MaxEnrollFingerCount = 10
        Me.EnrollmentControl1.Name = "EnrollmentControl1"
        Me.EnrollmentControl1.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        Me.EnrollmentControl1.Size = New System.Drawing.Size(660, 386)
        Me.EnrollmentControl1.TabIndex = 12
        '
        'Guna2Separator2
        '
        Me.Guna2Separator2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator2.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator2.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator2.Location = New System.Drawing.Point(-2, 52)
        Me.Guna2Separator2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator2.Name = "Guna2Separator2"
        Me.Guna2Separator2.Size = New System.Drawing.Size(1231, 10)
        Me.Guna2Separator2.TabIndex = 55
        '
        'txtrech_Av_biom
        '
        Me.txtrech_Av_biom.BorderColor = System.Drawing.Color.SlateGray
        Me.txtrech_Av_biom.BorderRadius = 6
        Me.txtrech_Av_biom.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtrech_Av_biom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtrech_Av_biom.DefaultText = ""
        Me.txtrech_Av_biom.DisabledState.BorderColor = System.Drawing.Color.DimGray
        Me.txtrech_Av_biom.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtrech_Av_biom.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrech_Av_biom.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrech_Av_biom.Enabled = False
        Me.txtrech_Av_biom.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtrech_Av_biom.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrech_Av_biom.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtrech_Av_biom.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrech_Av_biom.IconLeft = My.Resources.Resources.Rech
        Me.txtrech_Av_biom.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.txtrech_Av_biom.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.txtrech_Av_biom.Location = New System.Drawing.Point(8, 9)
        Me.txtrech_Av_biom.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtrech_Av_biom.Name = "txtrech_Av_biom"
        Me.txtrech_Av_biom.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.txtrech_Av_biom.PlaceholderText = "Rechercher"
        Me.txtrech_Av_biom.SelectedText = ""
        Me.txtrech_Av_biom.Size = New System.Drawing.Size(828, 42)
        Me.txtrech_Av_biom.TabIndex = 39
        '
        'T_Verification
        '
        Me.T_Verification.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Verification.Controls.Add(Me.Guna2GradientButton26)
        Me.T_Verification.Controls.Add(Me.Panel8)
        Me.T_Verification.Controls.Add(Me.Label124)
        Me.T_Verification.Controls.Add(Me.Label62)
        Me.T_Verification.Controls.Add(Me.coSexe_Av_Verif)
        Me.T_Verification.Controls.Add(Me.Label63)
        Me.T_Verification.Controls.Add(Me.date_Serment_A_Verif)
        Me.T_Verification.Controls.Add(Me.Label125)
        Me.T_Verification.Controls.Add(Me.Label64)
        Me.T_Verification.Controls.Add(Me.Label108)
        Me.T_Verification.Controls.Add(Me.Label101)
        Me.T_Verification.Controls.Add(Me.Label102)
        Me.T_Verification.Controls.Add(Me.Label103)
        Me.T_Verification.Controls.Add(Me.Label104)
        Me.T_Verification.Controls.Add(Me.Label105)
        Me.T_Verification.Controls.Add(Me.Label106)
        Me.T_Verification.Controls.Add(Me.Label107)
        Me.T_Verification.Controls.Add(Me.txtTelephone_Av_Verif)
        Me.T_Verification.Controls.Add(Me.txtEmail_Av_Verif)
        Me.T_Verification.Controls.Add(Me.txtbareau_verif)
        Me.T_Verification.Controls.Add(Me.txtEtat_Av_Verif)
        Me.T_Verification.Controls.Add(Me.txtStatut_A_Verif)
        Me.T_Verification.Controls.Add(Me.txtNationaite_Av_Verif)
        Me.T_Verification.Controls.Add(Me.txtPrenom_Av_Verif)
        Me.T_Verification.Controls.Add(Me.txtpostnom_Av_Verif)
        Me.T_Verification.Controls.Add(Me.txtNom_Av_Verif)
        Me.T_Verification.Controls.Add(Me.txtNum_ONA_Verif)
        Me.T_Verification.Controls.Add(Me.txtid_Av_verif)
        Me.T_Verification.Controls.Add(Me.txtRecherche_A_Verif)
        Me.T_Verification.Location = New System.Drawing.Point(4, 44)
        Me.T_Verification.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Verification.Name = "T_Verification"
        Me.T_Verification.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Verification.Size = New System.Drawing.Size(1234, 644)
        Me.T_Verification.TabIndex = 1
        Me.T_Verification.Text = "Verification"
        '
        'Guna2GradientButton26
        '
        Me.Guna2GradientButton26.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Guna2GradientButton26.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton26.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton26.BorderRadius = 8
        Me.Guna2GradientButton26.BorderThickness = 2
        Me.Guna2GradientButton26.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton26.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton26.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton26.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton26.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton26.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton26.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton26.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton26.ForeColor = System.Drawing.Color.LightGray
        Me.Guna2GradientButton26.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton26.Image = My.Resources.Resources.back
        Me.Guna2GradientButton26.Location = New System.Drawing.Point(1058, 588)
        Me.Guna2GradientButton26.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton26.Name = "Guna2GradientButton26"
        Me.Guna2GradientButton26.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton26.Size = New System.Drawing.Size(128, 41)
        Me.Guna2GradientButton26.TabIndex = 259
        Me.Guna2GradientButton26.Text = "Annuler"
        '
        'Panel8
        '
        Me.Panel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel8.Controls.Add(Me.Check_fp2)
        Me.Panel8.Controls.Add(Me.VerificationControl2)
        Me.Panel8.Location = New System.Drawing.Point(999, 86)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(191, 102)
        Me.Panel8.TabIndex = 258
        '
        'Check_fp2
        '
        Me.Check_fp2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check_fp2.AutoSize = True
        Me.Check_fp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_fp2.Location = New System.Drawing.Point(23, 25)
        Me.Check_fp2.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_fp2.Name = "Check_fp2"
        Me.Check_fp2.Size = New System.Drawing.Size(18, 17)
        Me.Check_fp2.TabIndex = 256
        Me.Check_fp2.UseVisualStyleBackColor = True
        '
        'VerificationControl2
        '
        Me.VerificationControl2.Active = True
        Me.VerificationControl2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.VerificationControl2.Location = New System.Drawing.Point(52, 5)
        Me.VerificationControl2.Margin = New System.Windows.Forms.Padding(48, 42, 48, 42)
        Me.VerificationControl2.Name = "VerificationControl2"
        Me.VerificationControl2.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        Me.VerificationControl2.Size = New System.Drawing.Size(72, 75)
        Me.VerificationControl2.TabIndex = 255
        '
        'Label124
        '
        Me.Label124.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label124.Location = New System.Drawing.Point(906, 276)
        Me.Label124.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(37, 20)
        Me.Label124.TabIndex = 165
        Me.Label124.Text = "Etat"
        '
        'Label62
        '
        Me.Label62.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label62.Location = New System.Drawing.Point(588, 276)
        Me.Label62.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(50, 20)
        Me.Label62.TabIndex = 165
        Me.Label62.Text = "Statut"
        '
        'coSexe_Av_Verif
        '
        Me.coSexe_Av_Verif.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.coSexe_Av_Verif.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.coSexe_Av_Verif.BorderColor = System.Drawing.Color.SlateGray
        Me.coSexe_Av_Verif.BorderRadius = 6
        Me.coSexe_Av_Verif.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.coSexe_Av_Verif.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coSexe_Av_Verif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coSexe_Av_Verif.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.coSexe_Av_Verif.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coSexe_Av_Verif.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coSexe_Av_Verif.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.coSexe_Av_Verif.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.coSexe_Av_Verif.ItemHeight = 30
        Me.coSexe_Av_Verif.Items.AddRange(New Object() {"F", "M"})
        Me.coSexe_Av_Verif.Location = New System.Drawing.Point(591, 378)
        Me.coSexe_Av_Verif.Margin = New System.Windows.Forms.Padding(2)
        Me.coSexe_Av_Verif.Name = "coSexe_Av_Verif"
        Me.coSexe_Av_Verif.Size = New System.Drawing.Size(143, 36)
        Me.coSexe_Av_Verif.Sorted = True
        Me.coSexe_Av_Verif.TabIndex = 166
        '
        'Label63
        '
        Me.Label63.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label63.Location = New System.Drawing.Point(588, 352)
        Me.Label63.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(43, 20)
        Me.Label63.TabIndex = 164
        Me.Label63.Text = "Sexe"
        '
        'date_Serment_A_Verif
        '
        Me.date_Serment_A_Verif.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.date_Serment_A_Verif.BorderRadius = 7
        Me.date_Serment_A_Verif.Checked = True
        Me.date_Serment_A_Verif.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.date_Serment_A_Verif.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.date_Serment_A_Verif.Location = New System.Drawing.Point(592, 230)
        Me.date_Serment_A_Verif.Margin = New System.Windows.Forms.Padding(2)
        Me.date_Serment_A_Verif.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.date_Serment_A_Verif.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.date_Serment_A_Verif.Name = "date_Serment_A_Verif"
        Me.date_Serment_A_Verif.Size = New System.Drawing.Size(176, 36)
        Me.date_Serment_A_Verif.TabIndex = 163
        Me.date_Serment_A_Verif.Value = New Date(2025, 7, 2, 0, 0, 0, 0)
        '
        'Label125
        '
        Me.Label125.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label125.Location = New System.Drawing.Point(908, 430)
        Me.Label125.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(85, 20)
        Me.Label125.TabIndex = 160
        Me.Label125.Text = "Téléphone"
        '
        'Label64
        '
        Me.Label64.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label64.Location = New System.Drawing.Point(592, 502)
        Me.Label64.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(51, 20)
        Me.Label64.TabIndex = 160
        Me.Label64.Text = "E-mail"
        '
        'Label108
        '
        Me.Label108.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label108.Location = New System.Drawing.Point(752, 358)
        Me.Label108.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(67, 20)
        Me.Label108.TabIndex = 159
        Me.Label108.Text = "Barreau"
        '
        'Label101
        '
        Me.Label101.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label101.Location = New System.Drawing.Point(591, 430)
        Me.Label101.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(88, 20)
        Me.Label101.TabIndex = 159
        Me.Label101.Text = "Nationalité"
        '
        'Label102
        '
        Me.Label102.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label102.Location = New System.Drawing.Point(102, 501)
        Me.Label102.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(65, 20)
        Me.Label102.TabIndex = 158
        Me.Label102.Text = "Prénom"
        '
        'Label103
        '
        Me.Label103.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label103.Location = New System.Drawing.Point(102, 430)
        Me.Label103.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(71, 20)
        Me.Label103.TabIndex = 161
        Me.Label103.Text = "Postnom"
        '
        'Label104
        '
        Me.Label104.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label104.Location = New System.Drawing.Point(102, 358)
        Me.Label104.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(43, 20)
        Me.Label104.TabIndex = 157
        Me.Label104.Text = "Nom"
        '
        'Label105
        '
        Me.Label105.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label105.Location = New System.Drawing.Point(590, 208)
        Me.Label105.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(131, 20)
        Me.Label105.TabIndex = 162
        Me.Label105.Text = "Date de serment"
        '
        'Label106
        '
        Me.Label106.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label106.AutoSize = True
    End Sub
End Class
