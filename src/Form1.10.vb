Imports System.Data.OleDb
Imports System.Data.SQLite
Imports System.Drawing.Drawing2D
Imports Microsoft.ReportingServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Net.Mail
Imports System.Text.RegularExpressions
Imports System.Security.Cryptography
Imports Microsoft.Reporting.WinForms
Imports System.ComponentModel
Imports Guna.UI2.WinForms.Suite
Imports System.Net.Http.Headers
Imports NHunspell
Imports Guna.UI2.WinForms
Imports Microsoft.Web.WebView2.Core
Imports Microsoft.Web.WebView2
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Net.Http
Imports System.Net.Mime
Imports Newtonsoft.Json.Linq
Imports DPFP
Imports DPFP.Verification
Imports DPFP.Capture
Imports DPFP.Template


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtContact_user.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtContact_user.Name = "txtContact_user"
        Me.txtContact_user.PlaceholderText = ""
        Me.txtContact_user.SelectedText = ""
        Me.txtContact_user.Size = New System.Drawing.Size(317, 38)
        Me.txtContact_user.TabIndex = 88
        '
        'txtNom_user
        '
        Me.txtNom_user.AcceptsTab = True
        Me.txtNom_user.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtNom_user.BorderColor = System.Drawing.Color.SlateGray
        Me.txtNom_user.BorderRadius = 6
        Me.txtNom_user.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtNom_user.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNom_user.DefaultText = ""
        Me.txtNom_user.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNom_user.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtNom_user.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNom_user.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNom_user.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtNom_user.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNom_user.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtNom_user.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtNom_user.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNom_user.Location = New System.Drawing.Point(56, 250)
        Me.txtNom_user.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtNom_user.Name = "txtNom_user"
        Me.txtNom_user.PlaceholderText = ""
        Me.txtNom_user.SelectedText = ""
        Me.txtNom_user.Size = New System.Drawing.Size(317, 38)
        Me.txtNom_user.TabIndex = 88
        '
        'txtPrenom_user
        '
        Me.txtPrenom_user.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtPrenom_user.BorderColor = System.Drawing.Color.SlateGray
        Me.txtPrenom_user.BorderRadius = 6
        Me.txtPrenom_user.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtPrenom_user.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPrenom_user.DefaultText = ""
        Me.txtPrenom_user.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtPrenom_user.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtPrenom_user.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPrenom_user.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPrenom_user.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtPrenom_user.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPrenom_user.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtPrenom_user.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtPrenom_user.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPrenom_user.Location = New System.Drawing.Point(56, 181)
        Me.txtPrenom_user.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtPrenom_user.Name = "txtPrenom_user"
        Me.txtPrenom_user.PlaceholderText = ""
        Me.txtPrenom_user.SelectedText = ""
        Me.txtPrenom_user.Size = New System.Drawing.Size(317, 38)
        Me.txtPrenom_user.TabIndex = 87
        '
        'txtid_user
        '
        Me.txtid_user.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtid_user.BorderColor = System.Drawing.Color.SlateGray
        Me.txtid_user.BorderRadius = 6
        Me.txtid_user.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtid_user.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtid_user.DefaultText = ""
        Me.txtid_user.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtid_user.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtid_user.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtid_user.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtid_user.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtid_user.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtid_user.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtid_user.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtid_user.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtid_user.Location = New System.Drawing.Point(56, 112)
        Me.txtid_user.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtid_user.Name = "txtid_user"
        Me.txtid_user.PlaceholderText = ""
        Me.txtid_user.ReadOnly = True
        Me.txtid_user.SelectedText = ""
        Me.txtid_user.Size = New System.Drawing.Size(317, 38)
        Me.txtid_user.TabIndex = 86
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.TabPage11.Controls.Add(Me.Guna2VScrollBar2)
        Me.TabPage11.Controls.Add(Me.Guna2VScrollBar3)
        Me.TabPage11.Controls.Add(Me.Guna2GradientButton37)
        Me.TabPage11.Controls.Add(Me.btnEnvoyer_mail_user)
        Me.TabPage11.Controls.Add(Me.Guna2GroupBox9)
        Me.TabPage11.Controls.Add(Me.Guna2ImageButton1)
        Me.TabPage11.Controls.Add(Me.coProfil_User)
        Me.TabPage11.Controls.Add(Me.Label36)
        Me.TabPage11.Controls.Add(Me.coSexe_user)
        Me.TabPage11.Controls.Add(Me.Label35)
        Me.TabPage11.Controls.Add(Me.btnNew_user)
        Me.TabPage11.Controls.Add(Me.check_photo_user)
        Me.TabPage11.Controls.Add(Me.dtgv_User)
        Me.TabPage11.Controls.Add(Me.btnValider_user)
        Me.TabPage11.Controls.Add(Me.Guna2Separator8)
        Me.TabPage11.Controls.Add(Me.Guna2Separator6)
        Me.TabPage11.Controls.Add(Me.Label34)
        Me.TabPage11.Controls.Add(Me.Label33)
        Me.TabPage11.Controls.Add(Me.Label47)
        Me.TabPage11.Controls.Add(Me.Label23)
        Me.TabPage11.Controls.Add(Me.Label32)
        Me.TabPage11.Controls.Add(Me.Label24)
        Me.TabPage11.Controls.Add(Me.Label25)
        Me.TabPage11.Controls.Add(Me.txtconfirmPW_user)
        Me.TabPage11.Controls.Add(Me.txtpasswod_user)
        Me.TabPage11.Controls.Add(Me.txtLogin_user)
        Me.TabPage11.Controls.Add(Me.txtContact_user)
        Me.TabPage11.Controls.Add(Me.txtNom_user)
        Me.TabPage11.Controls.Add(Me.txtPrenom_user)
        Me.TabPage11.Controls.Add(Me.txtrech_user)
        Me.TabPage11.Controls.Add(Me.txtid_user)
        Me.TabPage11.ImageIndex = 20
        Me.TabPage11.Location = New System.Drawing.Point(4, 44)
        Me.TabPage11.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage11.Size = New System.Drawing.Size(1249, 704)
        Me.TabPage11.TabIndex = 0
        Me.TabPage11.Text = "Utilisateurs"
        '
        'Guna2VScrollBar2
        '
        Me.Guna2VScrollBar2.AutoRoundedCorners = True
        Me.Guna2VScrollBar2.BindingContainer = Me.dtgv_User
        Me.Guna2VScrollBar2.BorderRadius = 9
        Me.Guna2VScrollBar2.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2VScrollBar2.InUpdate = False
        Me.Guna2VScrollBar2.LargeChange = 10
        Me.Guna2VScrollBar2.Location = New System.Drawing.Point(1223, 445)
        Me.Guna2VScrollBar2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2VScrollBar2.Minimum = 1
        Me.Guna2VScrollBar2.Name = "Guna2VScrollBar2"
        Me.Guna2VScrollBar2.ScrollbarSize = 21
        Me.Guna2VScrollBar2.Size = New System.Drawing.Size(21, 249)
        Me.Guna2VScrollBar2.TabIndex = 331
        Me.Guna2VScrollBar2.ThumbStyle = Guna.UI2.WinForms.Enums.ThumbStyle.Inset
        Me.Guna2VScrollBar2.Value = 1
        '
        'Guna2GradientButton37
        '
        Me.Guna2GradientButton37.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton37.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton37.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton37.BorderRadius = 8
        Me.Guna2GradientButton37.BorderThickness = 2
        Me.Guna2GradientButton37.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton37.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton37.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton37.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton37.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton37.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton37.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton37.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton37.ForeColor = System.Drawing.Color.LightGray
        Me.Guna2GradientButton37.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton37.Image = My.Resources.Resources.back
        Me.Guna2GradientButton37.Location = New System.Drawing.Point(725, 385)
        Me.Guna2GradientButton37.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton37.Name = "Guna2GradientButton37"
        Me.Guna2GradientButton37.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton37.Size = New System.Drawing.Size(128, 41)
        Me.Guna2GradientButton37.TabIndex = 334
        Me.Guna2GradientButton37.Text = "Annuler"
        '
        'btnEnvoyer_mail_user
        '
        Me.btnEnvoyer_mail_user.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnEnvoyer_mail_user.BackColor = System.Drawing.Color.Transparent
        Me.btnEnvoyer_mail_user.BorderColor = System.Drawing.Color.DimGray
        Me.btnEnvoyer_mail_user.BorderRadius = 12
        Me.btnEnvoyer_mail_user.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnEnvoyer_mail_user.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnEnvoyer_mail_user.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnEnvoyer_mail_user.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnEnvoyer_mail_user.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnEnvoyer_mail_user.Enabled = False
        Me.btnEnvoyer_mail_user.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnEnvoyer_mail_user.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnEnvoyer_mail_user.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnEnvoyer_mail_user.ForeColor = System.Drawing.Color.White
        Me.btnEnvoyer_mail_user.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnEnvoyer_mail_user.Location = New System.Drawing.Point(961, 112)
        Me.btnEnvoyer_mail_user.Margin = New System.Windows.Forms.Padding(2)
        Me.btnEnvoyer_mail_user.Name = "btnEnvoyer_mail_user"
        Me.btnEnvoyer_mail_user.PressedColor = System.Drawing.Color.Peru
        Me.btnEnvoyer_mail_user.Size = New System.Drawing.Size(125, 41)
        Me.btnEnvoyer_mail_user.TabIndex = 333
        Me.btnEnvoyer_mail_user.Text = "Envoyer"
        '
        'Guna2GroupBox9
        '
        Me.Guna2GroupBox9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GroupBox9.BorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox9.BorderRadius = 12
        Me.Guna2GroupBox9.Controls.Add(Me.Guna2ImageButton24)
        Me.Guna2GroupBox9.Controls.Add(Me.Guna2GradientButton30)
        Me.Guna2GroupBox9.Controls.Add(Me.Photo_user)
        Me.Guna2GroupBox9.CustomBorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox9.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2GroupBox9.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox9.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Guna2GroupBox9.ForeColor = System.Drawing.Color.Silver
        Me.Guna2GroupBox9.Location = New System.Drawing.Point(968, 177)
        Me.Guna2GroupBox9.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox9.Name = "Guna2GroupBox9"
        Me.Guna2GroupBox9.Size = New System.Drawing.Size(236, 249)
        Me.Guna2GroupBox9.TabIndex = 332
        Me.Guna2GroupBox9.Text = "Photo"
        Me.Guna2GroupBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Guna2ImageButton24
        '
        Me.Guna2ImageButton24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton24.BackColor = System.Drawing.Color.Transparent
        Me.Guna2ImageButton24.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton24.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton24.Image = My.Resources.Resources.add_photo
        Me.Guna2ImageButton24.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton24.ImageRotate = 0!
        Me.Guna2ImageButton24.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton24.Location = New System.Drawing.Point(183, 209)
        Me.Guna2ImageButton24.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton24.Name = "Guna2ImageButton24"
        Me.Guna2ImageButton24.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton24.Size = New System.Drawing.Size(38, 31)
        Me.Guna2ImageButton24.TabIndex = 256
        Me.Guna2ImageButton24.UseTransparentBackground = True
        '
        'Guna2GradientButton30
        '
        Me.Guna2GradientButton30.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton30.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton30.BorderRadius = 12
        Me.Guna2GradientButton30.BorderThickness = 2
        Me.Guna2GradientButton30.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton30.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton30.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton30.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton30.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton30.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton30.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton30.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton30.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton30.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton30.Location = New System.Drawing.Point(-60, 472)
        Me.Guna2GradientButton30.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton30.Name = "Guna2GradientButton30"
        Me.Guna2GradientButton30.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton30.Size = New System.Drawing.Size(349, 46)
        Me.Guna2GradientButton30.TabIndex = 254
        Me.Guna2GradientButton30.Text = "Quitter"
        '
        'Photo_user
        '
        Me.Photo_user.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Photo_user.BorderRadius = 6
        Me.Photo_user.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Photo_user.FillColor = System.Drawing.Color.Transparent
        Me.Photo_user.Image = My.Resources.Resources.man
        Me.Photo_user.ImageRotate = 0!
        Me.Photo_user.Location = New System.Drawing.Point(26, 49)
        Me.Photo_user.Margin = New System.Windows.Forms.Padding(2)
        Me.Photo_user.Name = "Photo_user"
        Me.Photo_user.Size = New System.Drawing.Size(190, 181)
        Me.Photo_user.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Photo_user.TabIndex = 51
        Me.Photo_user.TabStop = False
        '
        'Guna2ImageButton1
        '
        Me.Guna2ImageButton1.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton1.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton1.Image = My.Resources.Resources.sync
        Me.Guna2ImageButton1.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton1.ImageRotate = 0!
        Me.Guna2ImageButton1.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton1.Location = New System.Drawing.Point(480, 9)
        Me.Guna2ImageButton1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton1.Name = "Guna2ImageButton1"
        Me.Guna2ImageButton1.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton1.Size = New System.Drawing.Size(62, 47)
        Me.Guna2ImageButton1.TabIndex = 104
        '
        'btnNew_user
        '
        Me.btnNew_user.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNew_user.BackColor = System.Drawing.Color.Transparent
        Me.btnNew_user.BorderColor = System.Drawing.Color.DimGray
        Me.btnNew_user.BorderRadius = 8
        Me.btnNew_user.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnNew_user.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnNew_user.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnNew_user.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnNew_user.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnNew_user.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnNew_user.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnNew_user.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnNew_user.ForeColor = System.Drawing.Color.White
        Me.btnNew_user.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnNew_user.Image = My.Resources.Resources.add__3_
        Me.btnNew_user.Location = New System.Drawing.Point(1058, 6)
        Me.btnNew_user.Margin = New System.Windows.Forms.Padding(2)
        Me.btnNew_user.Name = "btnNew_user"
        Me.btnNew_user.PressedColor = System.Drawing.Color.Peru
        Me.btnNew_user.Size = New System.Drawing.Size(159, 41)
        Me.btnNew_user.TabIndex = 100
        Me.btnNew_user.Text = "Nouveau"
        '
        'txtrech_user
        '
        Me.txtrech_user.BorderColor = System.Drawing.Color.SlateGray
        Me.txtrech_user.BorderRadius = 6
        Me.txtrech_user.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtrech_user.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtrech_user.DefaultText = ""
        Me.txtrech_user.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtrech_user.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtrech_user.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrech_user.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrech_user.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtrech_user.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrech_user.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtrech_user.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrech_user.IconLeft = My.Resources.Resources.Rech
        Me.txtrech_user.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.txtrech_user.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.txtrech_user.Location = New System.Drawing.Point(10, 14)
        Me.txtrech_user.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtrech_user.Name = "txtrech_user"
        Me.txtrech_user.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.txtrech_user.PlaceholderText = "Rechercher"
        Me.txtrech_user.SelectedText = ""
        Me.txtrech_user.Size = New System.Drawing.Size(469, 38)
        Me.txtrech_user.TabIndex = 89
        '
        'tabcontole_
        '
        Me.tabcontole_.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabcontole_.Controls.Add(Me.TabPage11)
        Me.tabcontole_.Controls.Add(Me.T_Acces)
        Me.tabcontole_.Controls.Add(Me.TabPage13)
        Me.tabcontole_.Controls.Add(Me.TabPage14)
        Me.tabcontole_.ImageList = Me.ImageList3
        Me.tabcontole_.ItemSize = New System.Drawing.Size(180, 40)
        Me.tabcontole_.Location = New System.Drawing.Point(11, 2)
        Me.tabcontole_.Margin = New System.Windows.Forms.Padding(2)
        Me.tabcontole_.Name = "tabcontole_"
        Me.tabcontole_.SelectedIndex = 0
        Me.tabcontole_.Size = New System.Drawing.Size(1257, 752)
        Me.tabcontole_.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.tabcontole_.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.tabcontole_.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.tabcontole_.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.tabcontole_.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.tabcontole_.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.tabcontole_.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.tabcontole_.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.tabcontole_.TabButtonIdleState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.tabcontole_.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.tabcontole_.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.tabcontole_.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.tabcontole_.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.tabcontole_.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.tabcontole_.TabButtonSelectedState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tabcontole_.TabButtonSize = New System.Drawing.Size(180, 40)
        Me.tabcontole_.TabIndex = 1
        Me.tabcontole_.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.tabcontole_.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.VerticalLeft
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "user (2).png")
        Me.ImageList3.Images.SetKeyName(1, "settings.png")
        Me.ImageList3.Images.SetKeyName(2, "clue.png")
        Me.ImageList3.Images.SetKeyName(3, "unlock.png")
        Me.ImageList3.Images.SetKeyName(4, "key.png")
        Me.ImageList3.Images.SetKeyName(5, "access-control.png")
        Me.ImageList3.Images.SetKeyName(6, "user (4).png")
        Me.ImageList3.Images.SetKeyName(7, "user (3).png")
        Me.ImageList3.Images.SetKeyName(8, "management.png")
        Me.ImageList3.Images.SetKeyName(9, "login (1).png")
        Me.ImageList3.Images.SetKeyName(10, "login.png")
        Me.ImageList3.Images.SetKeyName(11, "management.png")
        Me.ImageList3.Images.SetKeyName(12, "group.png")
        Me.ImageList3.Images.SetKeyName(13, "edit.png")
        Me.ImageList3.Images.SetKeyName(14, "unlocked.png")
        Me.ImageList3.Images.SetKeyName(15, "credit-card.png")
        Me.ImageList3.Images.SetKeyName(16, "payment-method.png")
        Me.ImageList3.Images.SetKeyName(17, "atm-card.png")
        Me.ImageList3.Images.SetKeyName(18, "internet-security.png")
        Me.ImageList3.Images.SetKeyName(19, "census.png")
        Me.ImageList3.Images.SetKeyName(20, "user (1).png")
        '
        'Guna2GradientPanel2
        '
        Me.Guna2GradientPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientPanel2.BorderColor = System.Drawing.Color.Transparent
        Me.Guna2GradientPanel2.BorderRadius = 10
        Me.Guna2GradientPanel2.BorderThickness = 1
        Me.Guna2GradientPanel2.Controls.Add(Me.tabcontole_)
        Me.Guna2GradientPanel2.Location = New System.Drawing.Point(42, 2)
        Me.Guna2GradientPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientPanel2.Name = "Guna2GradientPanel2"
        Me.Guna2GradientPanel2.Size = New System.Drawing.Size(1277, 762)
        Me.Guna2GradientPanel2.TabIndex = 2
        '
        'T_Parametres
        '
        Me.T_Parametres.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Parametres.Controls.Add(Me.Guna2GradientPanel2)
        Me.T_Parametres.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Parametres.ImageIndex = 2
        Me.T_Parametres.Location = New System.Drawing.Point(204, 4)
        Me.T_Parametres.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Parametres.Name = "T_Parametres"
        Me.T_Parametres.Size = New System.Drawing.Size(1367, 763)
        Me.T_Parametres.TabIndex = 6
        Me.T_Parametres.Text = "Parametres"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label17.Location = New System.Drawing.Point(24, 195)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.TabIndex = 115
        Me.Label17.Text = "Code abonnement"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label18.Location = New System.Drawing.Point(1041, 300)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(108, 20)
        Me.Label18.TabIndex = 113
        Me.Label18.Text = "Forfait restant"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label19.Location = New System.Drawing.Point(806, 84)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(67, 20)
        Me.Label19.TabIndex = 114
        Me.Label19.Text = "Barreau"
        '
        'txtidabon_Ab
        '
        Me.txtidabon_Ab.AcceptsTab = True
        Me.txtidabon_Ab.BorderColor = System.Drawing.Color.SlateGray
        Me.txtidabon_Ab.BorderRadius = 6
        Me.txtidabon_Ab.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtidabon_Ab.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtidabon_Ab.DefaultText = ""
        Me.txtidabon_Ab.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtidabon_Ab.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtidabon_Ab.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtidabon_Ab.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtidabon_Ab.Enabled = False
        Me.txtidabon_Ab.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtidabon_Ab.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtidabon_Ab.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtidabon_Ab.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtidabon_Ab.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtidabon_Ab.Location = New System.Drawing.Point(19, 224)
        Me.txtidabon_Ab.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtidabon_Ab.Name = "txtidabon_Ab"
        Me.txtidabon_Ab.PlaceholderText = ""
        Me.txtidabon_Ab.SelectedText = ""
        Me.txtidabon_Ab.Size = New System.Drawing.Size(361, 38)
        Me.txtidabon_Ab.TabIndex = 110
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label75.Location = New System.Drawing.Point(15, 124)
        Me.Label75.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(54, 20)
        Me.Label75.TabIndex = 113
        Me.Label75.Text = "Durée"
        '
        'txtduree_Ab
        '
        Me.txtduree_Ab.AcceptsTab = True
        Me.txtduree_Ab.BorderColor = System.Drawing.Color.SlateGray
        Me.txtduree_Ab.BorderRadius = 6
        Me.txtduree_Ab.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtduree_Ab.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtduree_Ab.DefaultText = ""
        Me.txtduree_Ab.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtduree_Ab.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtduree_Ab.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtduree_Ab.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtduree_Ab.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtduree_Ab.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtduree_Ab.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtduree_Ab.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtduree_Ab.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtduree_Ab.Location = New System.Drawing.Point(19, 148)
        Me.txtduree_Ab.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtduree_Ab.Name = "txtduree_Ab"
        Me.txtduree_Ab.PlaceholderText = ""
        Me.txtduree_Ab.SelectedText = ""
        Me.txtduree_Ab.Size = New System.Drawing.Size(361, 38)
        Me.txtduree_Ab.TabIndex = 111
        '
        'txtNbre_jour_Ab_Rest
        '
        Me.txtNbre_jour_Ab_Rest.AcceptsTab = True
        Me.txtNbre_jour_Ab_Rest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNbre_jour_Ab_Rest.BorderColor = System.Drawing.Color.SlateGray
        Me.txtNbre_jour_Ab_Rest.BorderRadius = 6
        Me.txtNbre_jour_Ab_Rest.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtNbre_jour_Ab_Rest.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNbre_jour_Ab_Rest.DefaultText = ""
        Me.txtNbre_jour_Ab_Rest.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtNbre_jour_Ab_Rest.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtNbre_jour_Ab_Rest.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNbre_jour_Ab_Rest.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNbre_jour_Ab_Rest.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtNbre_jour_Ab_Rest.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNbre_jour_Ab_Rest.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtNbre_jour_Ab_Rest.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtNbre_jour_Ab_Rest.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNbre_jour_Ab_Rest.Location = New System.Drawing.Point(1044, 322)
        Me.txtNbre_jour_Ab_Rest.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtNbre_jour_Ab_Rest.Name = "txtNbre_jour_Ab_Rest"
        Me.txtNbre_jour_Ab_Rest.PlaceholderText = ""
        Me.txtNbre_jour_Ab_Rest.ReadOnly = True
        Me.txtNbre_jour_Ab_Rest.SelectedText = ""
        Me.txtNbre_jour_Ab_Rest.Size = New System.Drawing.Size(162, 38)
        Me.txtNbre_jour_Ab_Rest.TabIndex = 111
        '
        'dtgv_Ab
        '
        Me.dtgv_Ab.AllowUserToAddRows = False
        Me.dtgv_Ab.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_Ab.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dtgv_Ab.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgv_Ab.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgv_Ab.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dtgv_Ab.ColumnHeadersHeight = 50
        Me.dtgv_Ab.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36, Me.Column6})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgv_Ab.DefaultCellStyle = DataGridViewCellStyle3
        Me.dtgv_Ab.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_Ab.Location = New System.Drawing.Point(2, 101)
        Me.dtgv_Ab.Margin = New System.Windows.Forms.Padding(2)
        Me.dtgv_Ab.Name = "dtgv_Ab"
        Me.dtgv_Ab.ReadOnly = True
        Me.dtgv_Ab.RowHeadersVisible = False
        Me.dtgv_Ab.RowHeadersWidth = 21
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.LightGray
        Me.dtgv_Ab.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dtgv_Ab.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dtgv_Ab.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.dtgv_Ab.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Segoe UI Symbol", 9.0!)
        Me.dtgv_Ab.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Silver
        Me.dtgv_Ab.RowTemplate.DefaultCellStyle.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.dtgv_Ab.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_Ab.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dtgv_Ab.RowTemplate.Height = 25
        Me.dtgv_Ab.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dtgv_Ab.Size = New System.Drawing.Size(780, 583)
        Me.dtgv_Ab.TabIndex = 97
        Me.dtgv_Ab.ThemeStyle.AlternatingRowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_Ab.ThemeStyle.AlternatingRowsStyle.Font = Nothing
        Me.dtgv_Ab.ThemeStyle.AlternatingRowsStyle.ForeColor = System.Drawing.Color.Empty
        Me.dtgv_Ab.ThemeStyle.AlternatingRowsStyle.SelectionBackColor = System.Drawing.Color.Empty
        Me.dtgv_Ab.ThemeStyle.AlternatingRowsStyle.SelectionForeColor = System.Drawing.Color.Empty
        Me.dtgv_Ab.ThemeStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.dtgv_Ab.ThemeStyle.GridColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.dtgv_Ab.ThemeStyle.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_Ab.ThemeStyle.HeaderStyle.BorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dtgv_Ab.ThemeStyle.HeaderStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_Ab.ThemeStyle.HeaderStyle.ForeColor = System.Drawing.Color.White
        Me.dtgv_Ab.ThemeStyle.HeaderStyle.HeaightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dtgv_Ab.ThemeStyle.HeaderStyle.Height = 50
        Me.dtgv_Ab.ThemeStyle.ReadOnly = True
        Me.dtgv_Ab.ThemeStyle.RowsStyle.BackColor = System.Drawing.Color.White
        Me.dtgv_Ab.ThemeStyle.RowsStyle.BorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dtgv_Ab.ThemeStyle.RowsStyle.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtgv_Ab.ThemeStyle.RowsStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.dtgv_Ab.ThemeStyle.RowsStyle.Height = 25
        Me.dtgv_Ab.ThemeStyle.RowsStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dtgv_Ab.ThemeStyle.RowsStyle.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(94, Byte), Integer))
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn34.HeaderText = "Id"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Visible = False
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn35.HeaderText = "Barreau"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.FillWeight = 180.0!
        Me.DataGridViewTextBoxColumn36.HeaderText = "Contact"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.FillWeight = 300.0!
        Me.Column6.HeaderText = "Adresse"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Guna2GradientButton4
        '
        Me.Guna2GradientButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton4.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton4.BorderRadius = 12
        Me.Guna2GradientButton4.BorderThickness = 2
        Me.Guna2GradientButton4.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton4.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton4.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton4.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton4.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton4.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton4.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2GradientButton4.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton4.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton4.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton4.Location = New System.Drawing.Point(1032, 643)
        Me.Guna2GradientButton4.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton4.Name = "Guna2GradientButton4"
        Me.Guna2GradientButton4.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton4.Size = New System.Drawing.Size(164, 41)
        Me.Guna2GradientButton4.TabIndex = 117
        Me.Guna2GradientButton4.Text = "Bloquer"
        '
        'BtnValider_abonnement
        '
        Me.BtnValider_abonnement.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnValider_abonnement.BackColor = System.Drawing.Color.Transparent
        Me.BtnValider_abonnement.BorderColor = System.Drawing.Color.DimGray
        Me.BtnValider_abonnement.BorderRadius = 12
        Me.BtnValider_abonnement.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider_abonnement.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider_abonnement.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider_abonnement.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider_abonnement.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnValider_abonnement.Enabled = False
        Me.BtnValider_abonnement.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnValider_abonnement.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.BtnValider_abonnement.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.BtnValider_abonnement.ForeColor = System.Drawing.Color.White
        Me.BtnValider_abonnement.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnValider_abonnement.Location = New System.Drawing.Point(819, 643)
        Me.BtnValider_abonnement.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnValider_abonnement.Name = "BtnValider_abonnement"
        Me.BtnValider_abonnement.PressedColor = System.Drawing.Color.Peru
        Me.BtnValider_abonnement.Size = New System.Drawing.Size(165, 41)
        Me.BtnValider_abonnement.TabIndex = 116
        Me.BtnValider_abonnement.Text = "Valider"
        '
        'SeConnecterEnTantQueADMINSENIORToolStripMenuItem
        '
        Me.SeConnecterEnTantQueADMINSENIORToolStripMenuItem.Name = "SeConnecterEnTantQueADMINSENIORToolStripMenuItem"
        Me.SeConnecterEnTantQueADMINSENIORToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SeConnecterEnTantQueADMINSENIORToolStripMenuItem.Size = New System.Drawing.Size(396, 24)
        Me.SeConnecterEnTantQueADMINSENIORToolStripMenuItem.Text = "Se connecter en tant que ADMIN SENIOR"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeConnecterEnTantQueADMINSENIORToolStripMenuItem, Me.DToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(397, 52)
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "stylo (1).png")
        Me.ImageList2.Images.SetKeyName(1, "deleteicon.png")
        Me.ImageList2.Images.SetKeyName(2, "stylo.png")
        Me.ImageList2.Images.SetKeyName(3, "crayon.png")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'txtNom_bar_Ab
        '
        Me.txtNom_bar_Ab.AcceptsTab = True
        Me.txtNom_bar_Ab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNom_bar_Ab.BorderColor = System.Drawing.Color.SlateGray
        Me.txtNom_bar_Ab.BorderRadius = 6
        Me.txtNom_bar_Ab.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtNom_bar_Ab.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNom_bar_Ab.DefaultText = ""
        Me.txtNom_bar_Ab.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtNom_bar_Ab.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtNom_bar_Ab.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNom_bar_Ab.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtNom_bar_Ab.Enabled = False
        Me.txtNom_bar_Ab.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtNom_bar_Ab.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNom_bar_Ab.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtNom_bar_Ab.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtNom_bar_Ab.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtNom_bar_Ab.Location = New System.Drawing.Point(809, 117)
        Me.txtNom_bar_Ab.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtNom_bar_Ab.Name = "txtNom_bar_Ab"
        Me.txtNom_bar_Ab.PlaceholderText = ""
        Me.txtNom_bar_Ab.SelectedText = ""
        Me.txtNom_bar_Ab.Size = New System.Drawing.Size(397, 38)
        Me.txtNom_bar_Ab.TabIndex = 112
        '
        'Guna2Elipse2
        '
        Me.Guna2Elipse2.BorderRadius = 25
        Me.Guna2Elipse2.TargetControl = Me.Guna2TabControl1
        '
        'Guna2TabControl1
        '
        Me.Guna2TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2TabControl1.Controls.Add(Me.T_Biometrie)
        Me.Guna2TabControl1.Controls.Add(Me.T_Verification)
        Me.Guna2TabControl1.ItemSize = New System.Drawing.Size(180, 40)
        Me.Guna2TabControl1.Location = New System.Drawing.Point(15, 4)
        Me.Guna2TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2TabControl1.Name = "Guna2TabControl1"
        Me.Guna2TabControl1.SelectedIndex = 0
        Me.Guna2TabControl1.Size = New System.Drawing.Size(1242, 692)
        Me.Guna2TabControl1.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl1.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl1.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl1.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Guna2TabControl1.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Guna2TabControl1.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl1.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl1.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Guna2TabControl1.TabButtonIdleState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Guna2TabControl1.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2TabControl1.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Guna2TabControl1.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
    End Sub

End Class
