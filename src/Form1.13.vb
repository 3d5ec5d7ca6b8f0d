Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Math
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices
Imports Guna.UI2.WinForms
Imports Guna.UI2.WinForms.Suite
Imports Guna.UI2.AnimatorNS


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
        '
        'lblTListe
        '
        Me.lblTListe.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTListe.Name = "lblTListe"
        Me.lblTListe.Size = New System.Drawing.Size(28, 19)
        Me.lblTListe.TabIndex = 186
        Me.lblTListe.Text = "- -"
        '
        'Guna2CustomGradientPanel1
        '
        Me.Guna2CustomGradientPanel1.BorderRadius = 20
        Me.Guna2CustomGradientPanel1.Controls.Add(Me.Progress_Abonnement)
        Me.Guna2CustomGradientPanel1.Controls.Add(Me.Guna2WinProgressIndicator1)
        Me.Guna2CustomGradientPanel1.Controls.Add(Me.Label40)
        Me.Guna2CustomGradientPanel1.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Guna2CustomGradientPanel1.FillColor2 = System.Drawing.Color.SteelBlue
        Me.Guna2CustomGradientPanel1.FillColor3 = System.Drawing.Color.SteelBlue
        Me.Guna2CustomGradientPanel1.FillColor4 = System.Drawing.Color.Chocolate
        Me.Guna2CustomGradientPanel1.Location = New System.Drawing.Point(7, 206)
        Me.Guna2CustomGradientPanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2CustomGradientPanel1.Name = "Guna2CustomGradientPanel1"
        Me.Guna2CustomGradientPanel1.ShadowDecoration.Color = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2CustomGradientPanel1.Size = New System.Drawing.Size(355, 415)
        Me.Guna2CustomGradientPanel1.TabIndex = 0
        '
        'Progress_Abonnement
        '
        Me.Progress_Abonnement.BackColor = System.Drawing.Color.Transparent
        Me.Progress_Abonnement.FillColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.Progress_Abonnement.Font = New System.Drawing.Font("Segoe UI", 46.0!, System.Drawing.FontStyle.Bold)
        Me.Progress_Abonnement.ForeColor = System.Drawing.Color.White
        Me.Progress_Abonnement.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Progress_Abonnement.Location = New System.Drawing.Point(38, 128)
        Me.Progress_Abonnement.Margin = New System.Windows.Forms.Padding(2)
        Me.Progress_Abonnement.Minimum = 0
        Me.Progress_Abonnement.Name = "Progress_Abonnement"
        Me.Progress_Abonnement.ProgressColor2 = System.Drawing.Color.Red
        Me.Progress_Abonnement.ProgressEndCap = System.Drawing.Drawing2D.LineCap.Round
        Me.Progress_Abonnement.ProgressOffset = 15
        Me.Progress_Abonnement.ProgressStartCap = System.Drawing.Drawing2D.LineCap.Round
        Me.Progress_Abonnement.ProgressThickness = 30
        Me.Progress_Abonnement.ShadowDecoration.BorderRadius = 15
        Me.Progress_Abonnement.ShadowDecoration.Color = System.Drawing.Color.White
        Me.Progress_Abonnement.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Progress_Abonnement.ShowText = True
        Me.Progress_Abonnement.Size = New System.Drawing.Size(260, 260)
        Me.Progress_Abonnement.TabIndex = 0
        Me.Progress_Abonnement.Text = "Guna2CircleProgressBar1"
        Me.Progress_Abonnement.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit
        '
        'Guna2WinProgressIndicator1
        '
        Me.Guna2WinProgressIndicator1.AutoStart = True
        Me.Guna2WinProgressIndicator1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2WinProgressIndicator1.CircleSize = 2.0!
        Me.Guna2WinProgressIndicator1.Location = New System.Drawing.Point(15, 30)
        Me.Guna2WinProgressIndicator1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2WinProgressIndicator1.Name = "Guna2WinProgressIndicator1"
        Me.Guna2WinProgressIndicator1.ProgressColor = System.Drawing.Color.DodgerBlue
        Me.Guna2WinProgressIndicator1.ShadowDecoration.Color = System.Drawing.Color.DarkGray
        Me.Guna2WinProgressIndicator1.ShadowDecoration.Depth = 15
        Me.Guna2WinProgressIndicator1.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2WinProgressIndicator1.Size = New System.Drawing.Size(76, 106)
        Me.Guna2WinProgressIndicator1.TabIndex = 56
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label40.Font = New System.Drawing.Font("Century Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label40.Location = New System.Drawing.Point(95, 52)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(174, 28)
        Me.Label40.TabIndex = 1
        Me.Label40.Text = "ABONNEMENT"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Guna2GradientPanel3)
        Me.Panel2.Location = New System.Drawing.Point(20, 2)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1248, 729)
        Me.Panel2.TabIndex = 0
        '
        'Guna2GradientPanel3
        '
        Me.Guna2GradientPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientPanel3.BorderRadius = 8
        Me.Guna2GradientPanel3.Controls.Add(Me.Guna2ImageButton20)
        Me.Guna2GradientPanel3.Controls.Add(Me.PictureBox4)
        Me.Guna2GradientPanel3.Controls.Add(Me.Lab_profil)
        Me.Guna2GradientPanel3.Controls.Add(Me.Lab_Nom_barreau)
        Me.Guna2GradientPanel3.Controls.Add(Me.Lab_nom_user)
        Me.Guna2GradientPanel3.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2GradientPanel3.FillColor2 = System.Drawing.Color.SteelBlue
        Me.Guna2GradientPanel3.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientPanel3.Location = New System.Drawing.Point(0, 0)
        Me.Guna2GradientPanel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientPanel3.Name = "Guna2GradientPanel3"
        Me.Guna2GradientPanel3.Size = New System.Drawing.Size(1240, 69)
        Me.Guna2GradientPanel3.TabIndex = 1
        '
        'Guna2ImageButton20
        '
        Me.Guna2ImageButton20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton20.BackColor = System.Drawing.Color.Transparent
        Me.Guna2ImageButton20.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton20.HoverState.ImageSize = New System.Drawing.Size(45, 45)
        Me.Guna2ImageButton20.Image = My.Resources.Resources.reset
        Me.Guna2ImageButton20.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton20.ImageRotate = 0!
        Me.Guna2ImageButton20.ImageSize = New System.Drawing.Size(40, 40)
        Me.Guna2ImageButton20.Location = New System.Drawing.Point(1180, 7)
        Me.Guna2ImageButton20.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton20.Name = "Guna2ImageButton20"
        Me.Guna2ImageButton20.PressedState.ImageSize = New System.Drawing.Size(45, 45)
        Me.Guna2ImageButton20.Size = New System.Drawing.Size(49, 47)
        Me.Guna2ImageButton20.TabIndex = 185
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = My.Resources.Resources.placeholder
        Me.PictureBox4.Location = New System.Drawing.Point(4, 20)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(44, 32)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 184
        Me.PictureBox4.TabStop = False
        '
        'Lab_profil
        '
        Me.Lab_profil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_profil.BackColor = System.Drawing.Color.Transparent
        Me.Lab_profil.Font = New System.Drawing.Font("Century Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_profil.ForeColor = System.Drawing.Color.Gray
        Me.Lab_profil.Location = New System.Drawing.Point(957, 38)
        Me.Lab_profil.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_profil.Name = "Lab_profil"
        Me.Lab_profil.Size = New System.Drawing.Size(223, 19)
        Me.Lab_profil.TabIndex = 1
        Me.Lab_profil.Text = "Admin"
        Me.Lab_profil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lab_Nom_barreau
        '
        Me.Lab_Nom_barreau.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Nom_barreau.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lab_Nom_barreau.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Nom_barreau.ForeColor = System.Drawing.Color.Gainsboro
        Me.Lab_Nom_barreau.Location = New System.Drawing.Point(55, 7)
        Me.Lab_Nom_barreau.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_Nom_barreau.Name = "Lab_Nom_barreau"
        Me.Lab_Nom_barreau.Size = New System.Drawing.Size(640, 54)
        Me.Lab_Nom_barreau.TabIndex = 1
        Me.Lab_Nom_barreau.Text = "BARREAU CENTRAL"
        Me.Lab_Nom_barreau.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lab_nom_user
        '
        Me.Lab_nom_user.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_nom_user.BackColor = System.Drawing.Color.Transparent
        Me.Lab_nom_user.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lab_nom_user.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_nom_user.ForeColor = System.Drawing.Color.DarkGray
        Me.Lab_nom_user.Location = New System.Drawing.Point(929, 10)
        Me.Lab_nom_user.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_nom_user.Name = "Lab_nom_user"
        Me.Lab_nom_user.Size = New System.Drawing.Size(251, 23)
        Me.Lab_nom_user.TabIndex = 1
        Me.Lab_nom_user.Text = "Paul Martin"
        Me.Lab_nom_user.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lab_idbar
        '
        Me.lab_idbar.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lab_idbar.AutoSize = True
        Me.lab_idbar.BackColor = System.Drawing.Color.Transparent
        Me.lab_idbar.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lab_idbar.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.lab_idbar.Location = New System.Drawing.Point(687, 21)
        Me.lab_idbar.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lab_idbar.Name = "lab_idbar"
        Me.lab_idbar.Size = New System.Drawing.Size(52, 20)
        Me.lab_idbar.TabIndex = 41
        Me.lab_idbar.Text = "#0032"
        Me.lab_idbar.Visible = False
        '
        'Menu_
        '
        Me.Menu_.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.Menu_.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Menu_.Controls.Add(Me.T_Dashboard)
        Me.Menu_.Controls.Add(Me.T_enrollement)
        Me.Menu_.Controls.Add(Me.T_BIOMETRIE_)
        Me.Menu_.Controls.Add(Me.T_Votes)
        Me.Menu_.Controls.Add(Me.T_Finance)
        Me.Menu_.Controls.Add(Me.T_Communication)
        Me.Menu_.Controls.Add(Me.T_Rapport)
        Me.Menu_.Controls.Add(Me.T_Parametres)
        Me.Menu_.Controls.Add(Me.T_Configuration)
        Me.Menu_.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Menu_.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_.ImageList = Me.ImageList1
        Me.Menu_.ItemSize = New System.Drawing.Size(200, 50)
        Me.Menu_.Location = New System.Drawing.Point(9, 54)
        Me.Menu_.Margin = New System.Windows.Forms.Padding(2)
        Me.Menu_.Name = "Menu_"
        Me.Menu_.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Menu_.SelectedIndex = 0
        Me.Menu_.Size = New System.Drawing.Size(1575, 771)
        Me.Menu_.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Menu_.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Menu_.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Menu_.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Menu_.TabButtonIdleState.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_.TabButtonIdleState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Menu_.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Menu_.TabButtonImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Menu_.TabButtonImageOffset = New System.Drawing.Point(10, 0)
        Me.Menu_.TabButtonSelectedState.BorderColor = System.Drawing.Color.Transparent
        Me.Menu_.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_.TabButtonSelectedState.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_.TabButtonSelectedState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Menu_.TabButtonSelectedState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Menu_.TabButtonSize = New System.Drawing.Size(200, 50)
        Me.Menu_.TabButtonTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Menu_.TabButtonTextOffset = New System.Drawing.Point(25, 0)
        Me.Menu_.TabIndex = 2
        Me.Menu_.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        '
        'T_Dashboard
        '
        Me.T_Dashboard.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Dashboard.Controls.Add(Me.Panel2)
        Me.T_Dashboard.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Dashboard.ImageIndex = 13
        Me.T_Dashboard.Location = New System.Drawing.Point(204, 4)
        Me.T_Dashboard.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Dashboard.Name = "T_Dashboard"
        Me.T_Dashboard.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Dashboard.Size = New System.Drawing.Size(1367, 763)
        Me.T_Dashboard.TabIndex = 0
        Me.T_Dashboard.Text = "Home"
        '
        'T_enrollement
        '
        Me.T_enrollement.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_enrollement.Controls.Add(Me.Guna2Panel1)
        Me.T_enrollement.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_enrollement.ImageIndex = 1
        Me.T_enrollement.Location = New System.Drawing.Point(204, 4)
        Me.T_enrollement.Margin = New System.Windows.Forms.Padding(2)
        Me.T_enrollement.Name = "T_enrollement"
        Me.T_enrollement.Padding = New System.Windows.Forms.Padding(2)
        Me.T_enrollement.Size = New System.Drawing.Size(1367, 763)
        Me.T_enrollement.TabIndex = 1
        Me.T_enrollement.Text = "Enrollement"
        '
        'Guna2Panel1
        '
        Me.Guna2Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel1.BorderRadius = 12
        Me.Guna2Panel1.BorderThickness = 1
        Me.Guna2Panel1.Controls.Add(Me.Menu_Enrol)
        Me.Guna2Panel1.CustomBorderColor = System.Drawing.Color.DimGray
        Me.Guna2Panel1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2Panel1.Location = New System.Drawing.Point(36, 36)
        Me.Guna2Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Panel1.Name = "Guna2Panel1"
        Me.Guna2Panel1.Size = New System.Drawing.Size(1274, 720)
        Me.Guna2Panel1.TabIndex = 0
        '
        'T_BIOMETRIE_
        '
        Me.T_BIOMETRIE_.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_BIOMETRIE_.Controls.Add(Me.panel_children_V)
        Me.T_BIOMETRIE_.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_BIOMETRIE_.ImageIndex = 15
        Me.T_BIOMETRIE_.Location = New System.Drawing.Point(204, 4)
        Me.T_BIOMETRIE_.Margin = New System.Windows.Forms.Padding(2)
        Me.T_BIOMETRIE_.Name = "T_BIOMETRIE_"
        Me.T_BIOMETRIE_.Padding = New System.Windows.Forms.Padding(2)
        Me.T_BIOMETRIE_.Size = New System.Drawing.Size(1367, 763)
        Me.T_BIOMETRIE_.TabIndex = 2
        Me.T_BIOMETRIE_.Text = "Biometrie"
        '
        'panel_children_V
        '
        Me.panel_children_V.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_children_V.BackColor = System.Drawing.Color.Transparent
        Me.panel_children_V.BorderRadius = 12
        Me.panel_children_V.BorderThickness = 1
        Me.panel_children_V.Controls.Add(Me.Guna2TabControl1)
        Me.panel_children_V.CustomBorderColor = System.Drawing.Color.DimGray
        Me.panel_children_V.FillColor = System.Drawing.Color.Transparent
        Me.panel_children_V.Location = New System.Drawing.Point(28, 24)
        Me.panel_children_V.Margin = New System.Windows.Forms.Padding(2)
        Me.panel_children_V.Name = "panel_children_V"
        Me.panel_children_V.Size = New System.Drawing.Size(1279, 705)
        Me.panel_children_V.TabIndex = 2
        '
        'T_Votes
        '
        Me.T_Votes.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Votes.Controls.Add(Me.Guna2Panel5)
        Me.T_Votes.Font = New System.Drawing.Font("Century Gothic", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Votes.ImageIndex = 14
        Me.T_Votes.Location = New System.Drawing.Point(204, 4)
        Me.T_Votes.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Votes.Name = "T_Votes"
        Me.T_Votes.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Votes.Size = New System.Drawing.Size(1367, 763)
        Me.T_Votes.TabIndex = 3
        Me.T_Votes.Text = "Votes"
        '
        'Guna2Panel5
        '
        Me.Guna2Panel5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Panel5.BorderRadius = 12
        Me.Guna2Panel5.BorderThickness = 1
        Me.Guna2Panel5.Controls.Add(Me.Menu_vote)
        Me.Guna2Panel5.CustomBorderColor = System.Drawing.Color.DimGray
        Me.Guna2Panel5.FillColor = System.Drawing.Color.Transparent
        Me.Guna2Panel5.Location = New System.Drawing.Point(26, 25)
        Me.Guna2Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Panel5.Name = "Guna2Panel5"
        Me.Guna2Panel5.Size = New System.Drawing.Size(1265, 731)
        Me.Guna2Panel5.TabIndex = 3
        '
        'Menu_vote
        '
        Me.Menu_vote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Menu_vote.Controls.Add(Me.T_Election)
        Me.Menu_vote.Controls.Add(Me.T_Types_Election)
        Me.Menu_vote.Controls.Add(Me.T_Candidat)
        Me.Menu_vote.Controls.Add(Me.T_Candidature)
        Me.Menu_vote.Controls.Add(Me.T_Resultat)
        Me.Menu_vote.Controls.Add(Me.T_Quorum)
        Me.Menu_vote.Controls.Add(Me.T_Procuration)
        Me.Menu_vote.ItemSize = New System.Drawing.Size(160, 40)
        Me.Menu_vote.Location = New System.Drawing.Point(0, 2)
        Me.Menu_vote.Margin = New System.Windows.Forms.Padding(2)
        Me.Menu_vote.Name = "Menu_vote"
        Me.Menu_vote.SelectedIndex = 0
        Me.Menu_vote.Size = New System.Drawing.Size(1248, 726)
        Me.Menu_vote.TabButtonHoverState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_vote.TabButtonHoverState.FillColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Menu_vote.TabButtonHoverState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_vote.TabButtonHoverState.ForeColor = System.Drawing.Color.White
        Me.Menu_vote.TabButtonHoverState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.Menu_vote.TabButtonIdleState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_vote.TabButtonIdleState.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_vote.TabButtonIdleState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_vote.TabButtonIdleState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(167, Byte), Integer))
        Me.Menu_vote.TabButtonIdleState.InnerColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_vote.TabButtonSelectedState.BorderColor = System.Drawing.Color.Empty
        Me.Menu_vote.TabButtonSelectedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(37, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Menu_vote.TabButtonSelectedState.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!)
        Me.Menu_vote.TabButtonSelectedState.ForeColor = System.Drawing.Color.White
        Me.Menu_vote.TabButtonSelectedState.InnerColor = System.Drawing.Color.SteelBlue
        Me.Menu_vote.TabButtonSize = New System.Drawing.Size(160, 40)
        Me.Menu_vote.TabIndex = 0
        Me.Menu_vote.TabMenuBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Menu_vote.TabMenuOrientation = Guna.UI2.WinForms.TabMenuOrientation.HorizontalTop
        '
        'T_Election
        '
        Me.T_Election.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Election.Controls.Add(Me.cosession_Acc)
        Me.T_Election.Controls.Add(Me.Label126)
        Me.T_Election.Controls.Add(Me.Guna2GradientButton23)
        Me.T_Election.Location = New System.Drawing.Point(4, 44)
        Me.T_Election.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Election.Name = "T_Election"
        Me.T_Election.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Election.Size = New System.Drawing.Size(1240, 678)
        Me.T_Election.TabIndex = 0
        Me.T_Election.Text = "Election"
        '
        'cosession_Acc
        '
        Me.cosession_Acc.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cosession_Acc.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.cosession_Acc.BorderColor = System.Drawing.Color.SlateGray
        Me.cosession_Acc.BorderRadius = 6
        Me.cosession_Acc.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.cosession_Acc.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cosession_Acc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cosession_Acc.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.cosession_Acc.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cosession_Acc.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cosession_Acc.Font = New System.Drawing.Font("Segoe UI", 13.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cosession_Acc.ForeColor = System.Drawing.Color.Gainsboro
        Me.cosession_Acc.ItemHeight = 30
        Me.cosession_Acc.Items.AddRange(New Object() {"Vote 2025"})
        Me.cosession_Acc.Location = New System.Drawing.Point(188, 272)
        Me.cosession_Acc.Margin = New System.Windows.Forms.Padding(2)
        Me.cosession_Acc.Name = "cosession_Acc"
        Me.cosession_Acc.Size = New System.Drawing.Size(949, 36)
        Me.cosession_Acc.Sorted = True
        Me.cosession_Acc.TabIndex = 148
        '
        'Label126
        '
        Me.Label126.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label126.Location = New System.Drawing.Point(185, 250)
        Me.Label126.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(66, 20)
        Me.Label126.TabIndex = 147
        Me.Label126.Text = "Sessions"
        '
        'Guna2GradientButton23
        '
        Me.Guna2GradientButton23.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Guna2GradientButton23.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton23.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton23.BorderRadius = 8
        Me.Guna2GradientButton23.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton23.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton23.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton23.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton23.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton23.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton23.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton23.Font = New System.Drawing.Font("Century Gothic", 10.0!)
        Me.Guna2GradientButton23.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton23.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton23.Location = New System.Drawing.Point(473, 345)
        Me.Guna2GradientButton23.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton23.Name = "Guna2GradientButton23"
        Me.Guna2GradientButton23.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton23.Size = New System.Drawing.Size(319, 52)
        Me.Guna2GradientButton23.TabIndex = 60
        Me.Guna2GradientButton23.Text = "Démarrer "
        '
        'T_Types_Election
        '
        Me.T_Types_Election.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Types_Election.Controls.Add(Me.Guna2GradientButton24)
        Me.T_Types_Election.Controls.Add(Me.Guna2GradientButton19)
        Me.T_Types_Election.Controls.Add(Me.Guna2GradientButton18)
        Me.T_Types_Election.Location = New System.Drawing.Point(4, 44)
        Me.T_Types_Election.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Types_Election.Name = "T_Types_Election"
        Me.T_Types_Election.Size = New System.Drawing.Size(1240, 678)
        Me.T_Types_Election.TabIndex = 3
        Me.T_Types_Election.Text = "Elections types"
        '
        'Guna2GradientButton24
        '
        Me.Guna2GradientButton24.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Guna2GradientButton24.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton24.BorderColor = System.Drawing.Color.Teal
        Me.Guna2GradientButton24.BorderRadius = 8
        Me.Guna2GradientButton24.BorderThickness = 2
        Me.Guna2GradientButton24.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton24.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton24.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton24.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton24.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton24.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton24.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton24.Font = New System.Drawing.Font("Century Gothic", 18.0!)
        Me.Guna2GradientButton24.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton24.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton24.Image = My.Resources.Resources.back
        Me.Guna2GradientButton24.Location = New System.Drawing.Point(309, 418)
        Me.Guna2GradientButton24.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton24.Name = "Guna2GradientButton24"
        Me.Guna2GradientButton24.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton24.Size = New System.Drawing.Size(640, 76)
        Me.Guna2GradientButton24.TabIndex = 152
        Me.Guna2GradientButton24.Text = "Annuler"
        '
        'Guna2GradientButton19
        '
        Me.Guna2GradientButton19.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Guna2GradientButton19.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton19.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton19.BorderRadius = 15
        Me.Guna2GradientButton19.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton19.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton19.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton19.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton19.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton19.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton19.FillColor2 = System.Drawing.Color.Teal
        Me.Guna2GradientButton19.Font = New System.Drawing.Font("Century Gothic", 18.0!)
        Me.Guna2GradientButton19.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton19.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton19.Image = My.Resources.Resources.team
        Me.Guna2GradientButton19.ImageSize = New System.Drawing.Size(80, 80)
        Me.Guna2GradientButton19.Location = New System.Drawing.Point(648, 160)
        Me.Guna2GradientButton19.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton19.Name = "Guna2GradientButton19"
        Me.Guna2GradientButton19.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton19.Size = New System.Drawing.Size(419, 229)
        Me.Guna2GradientButton19.TabIndex = 151
        Me.Guna2GradientButton19.Text = "Membre du conseil de l'ordre"
        Me.Guna2GradientButton19.Tile = True
        '
        'Guna2GradientButton18
        '
        Me.Guna2GradientButton18.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Guna2GradientButton18.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton18.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton18.BorderRadius = 15
        Me.Guna2GradientButton18.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton18.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton18.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton18.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton18.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton18.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton18.FillColor2 = System.Drawing.Color.Teal
        Me.Guna2GradientButton18.Font = New System.Drawing.Font("Century Gothic", 18.0!)
        Me.Guna2GradientButton18.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton18.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton18.Image = My.Resources.Resources.attorney
        Me.Guna2GradientButton18.ImageSize = New System.Drawing.Size(100, 100)
        Me.Guna2GradientButton18.Location = New System.Drawing.Point(208, 160)
        Me.Guna2GradientButton18.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton18.Name = "Guna2GradientButton18"
        Me.Guna2GradientButton18.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton18.Size = New System.Drawing.Size(419, 229)
        Me.Guna2GradientButton18.TabIndex = 150
        Me.Guna2GradientButton18.Text = "Batonnier"
        Me.Guna2GradientButton18.Tile = True
        '
        'T_Candidat
        '
        Me.T_Candidat.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Candidat.Controls.Add(Me.Label113)
        Me.T_Candidat.Controls.Add(Me.Label112)
        Me.T_Candidat.Controls.Add(Me.Label111)
        Me.T_Candidat.Controls.Add(Me.Lab_numero_candidat)
        Me.T_Candidat.Controls.Add(Me.Lab_Prenom_candidat)
        Me.T_Candidat.Controls.Add(Me.Lab_postnom_candidat)
        Me.T_Candidat.Controls.Add(Me.lab_nom_candidat)
        Me.T_Candidat.Controls.Add(Me.Label110)
        Me.T_Candidat.Controls.Add(Me.Guna2GradientButton21)
        Me.T_Candidat.Controls.Add(Me.Guna2GradientButton22)
        Me.T_Candidat.Controls.Add(Me.Lab_idcandidature)
        Me.T_Candidat.Controls.Add(Me.photo_candidat_choix)
        Me.T_Candidat.Controls.Add(Me.ListView_candidat)
        Me.T_Candidat.Location = New System.Drawing.Point(4, 44)
        Me.T_Candidat.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Candidat.Name = "T_Candidat"
        Me.T_Candidat.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Candidat.Size = New System.Drawing.Size(1240, 678)
        Me.T_Candidat.TabIndex = 1
        Me.T_Candidat.Text = "Candidats"
        '
        'Label113
        '
        Me.Label113.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label113.Location = New System.Drawing.Point(965, 518)
        Me.Label113.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(71, 20)
        Me.Label113.TabIndex = 132
        Me.Label113.Text = "Numero "
        '
        'Label112
        '
        Me.Label112.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label112.Location = New System.Drawing.Point(965, 449)
        Me.Label112.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(65, 20)
        Me.Label112.TabIndex = 132
        Me.Label112.Text = "Prénom"
        '
        'Label111
        '
        Me.Label111.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label111.Location = New System.Drawing.Point(965, 386)
        Me.Label111.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(76, 20)
        Me.Label111.TabIndex = 132
        Me.Label111.Text = "Post-nom"
        '
        'Lab_numero_candidat
        '
        Me.Lab_numero_candidat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_numero_candidat.AutoSize = True
        Me.Lab_numero_candidat.Font = New System.Drawing.Font("Century Gothic", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_numero_candidat.ForeColor = System.Drawing.Color.SteelBlue
        Me.Lab_numero_candidat.Location = New System.Drawing.Point(965, 540)
        Me.Lab_numero_candidat.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_numero_candidat.Name = "Lab_numero_candidat"
        Me.Lab_numero_candidat.Size = New System.Drawing.Size(23, 29)
        Me.Lab_numero_candidat.TabIndex = 132
        Me.Lab_numero_candidat.Text = "-"
        '
        'Lab_Prenom_candidat
        '
        Me.Lab_Prenom_candidat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_Prenom_candidat.AutoSize = True
        Me.Lab_Prenom_candidat.Font = New System.Drawing.Font("Century Gothic", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Prenom_candidat.ForeColor = System.Drawing.Color.SteelBlue
        Me.Lab_Prenom_candidat.Location = New System.Drawing.Point(965, 470)
        Me.Lab_Prenom_candidat.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_Prenom_candidat.Name = "Lab_Prenom_candidat"
        Me.Lab_Prenom_candidat.Size = New System.Drawing.Size(23, 29)
        Me.Lab_Prenom_candidat.TabIndex = 132
        Me.Lab_Prenom_candidat.Text = "-"
        '
        'Lab_postnom_candidat
        '
        Me.Lab_postnom_candidat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_postnom_candidat.AutoSize = True
        Me.Lab_postnom_candidat.Font = New System.Drawing.Font("Century Gothic", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_postnom_candidat.ForeColor = System.Drawing.Color.SteelBlue
        Me.Lab_postnom_candidat.Location = New System.Drawing.Point(965, 409)
        Me.Lab_postnom_candidat.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_postnom_candidat.Name = "Lab_postnom_candidat"
        Me.Lab_postnom_candidat.Size = New System.Drawing.Size(23, 29)
        Me.Lab_postnom_candidat.TabIndex = 132
        Me.Lab_postnom_candidat.Text = "-"
        '
        'lab_nom_candidat
        '
        Me.lab_nom_candidat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_nom_candidat.AutoSize = True
        Me.lab_nom_candidat.Font = New System.Drawing.Font("Century Gothic", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lab_nom_candidat.ForeColor = System.Drawing.Color.SteelBlue
        Me.lab_nom_candidat.Location = New System.Drawing.Point(965, 342)
        Me.lab_nom_candidat.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lab_nom_candidat.Name = "lab_nom_candidat"
        Me.lab_nom_candidat.Size = New System.Drawing.Size(23, 29)
        Me.lab_nom_candidat.TabIndex = 132
        Me.lab_nom_candidat.Text = "-"
        '
        'Label110
        '
        Me.Label110.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label110.Location = New System.Drawing.Point(965, 324)
        Me.Label110.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(43, 20)
        Me.Label110.TabIndex = 132
        Me.Label110.Text = "Nom"
        '
        'Guna2GradientButton21
        '
        Me.Guna2GradientButton21.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Guna2GradientButton21.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton21.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton21.BorderRadius = 12
        Me.Guna2GradientButton21.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton21.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton21.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton21.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton21.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton21.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton21.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Guna2GradientButton21.Font = New System.Drawing.Font("Century Gothic", 18.0!)
        Me.Guna2GradientButton21.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton21.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton21.Location = New System.Drawing.Point(491, 585)
        Me.Guna2GradientButton21.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton21.Name = "Guna2GradientButton21"
        Me.Guna2GradientButton21.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton21.Size = New System.Drawing.Size(459, 71)
        Me.Guna2GradientButton21.TabIndex = 103
        Me.Guna2GradientButton21.Text = "Annuler"
        '
        'Guna2GradientButton22
        '
        Me.Guna2GradientButton22.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Guna2GradientButton22.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton22.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton22.BorderRadius = 12
        Me.Guna2GradientButton22.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton22.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton22.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton22.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton22.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton22.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton22.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton22.Font = New System.Drawing.Font("Century Gothic", 18.0!)
        Me.Guna2GradientButton22.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton22.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton22.Location = New System.Drawing.Point(-14, 585)
        Me.Guna2GradientButton22.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton22.Name = "Guna2GradientButton22"
        Me.Guna2GradientButton22.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton22.Size = New System.Drawing.Size(499, 71)
        Me.Guna2GradientButton22.TabIndex = 104
        Me.Guna2GradientButton22.Text = "Valider"
        '
        'Lab_idcandidature
        '
        Me.Lab_idcandidature.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_idcandidature.AutoSize = True
        Me.Lab_idcandidature.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_idcandidature.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_idcandidature.Location = New System.Drawing.Point(985, 585)
        Me.Lab_idcandidature.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_idcandidature.Name = "Lab_idcandidature"
        Me.Lab_idcandidature.Size = New System.Drawing.Size(148, 20)
        Me.Lab_idcandidature.TabIndex = 41
        Me.Lab_idcandidature.Text = "Lab_idcandidature"
        Me.Lab_idcandidature.Visible = False
        '
        'photo_candidat_choix
        '
        Me.photo_candidat_choix.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.photo_candidat_choix.BorderRadius = 6
        Me.photo_candidat_choix.Cursor = System.Windows.Forms.Cursors.Hand
        Me.photo_candidat_choix.FillColor = System.Drawing.Color.Transparent
        Me.photo_candidat_choix.ImageRotate = 0!
        Me.photo_candidat_choix.Location = New System.Drawing.Point(958, 35)
        Me.photo_candidat_choix.Margin = New System.Windows.Forms.Padding(2)
        Me.photo_candidat_choix.Name = "photo_candidat_choix"
        Me.photo_candidat_choix.Size = New System.Drawing.Size(249, 255)
        Me.photo_candidat_choix.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.photo_candidat_choix.TabIndex = 105
        Me.photo_candidat_choix.TabStop = False
        '
        'ListView_candidat
        '
        Me.ListView_candidat.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid
        Me.ListView_candidat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView_candidat.BackColor = System.Drawing.Color.White
        Me.ListView_candidat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_candidat.Font = New System.Drawing.Font("Century Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_candidat.ForeColor = System.Drawing.Color.Black
        Me.ListView_candidat.FullRowSelect = True
        Me.ListView_candidat.HideSelection = False
        Me.ListView_candidat.LargeImageList = Me.ImageList4
        Me.ListView_candidat.Location = New System.Drawing.Point(2, 6)
        Me.ListView_candidat.Margin = New System.Windows.Forms.Padding(2)
        Me.ListView_candidat.Name = "ListView_candidat"
        Me.ListView_candidat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ListView_candidat.ShowItemToolTips = True
        Me.ListView_candidat.Size = New System.Drawing.Size(948, 574)
        Me.ListView_candidat.SmallImageList = Me.ImageList4
        Me.ListView_candidat.TabIndex = 102
        Me.ListView_candidat.UseCompatibleStateImageBehavior = False
        '
        'T_Candidature
        '
        Me.T_Candidature.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.T_Candidature.Controls.Add(Me.Panel5)
        Me.T_Candidature.Controls.Add(Me.Guna2GroupBox6)
        Me.T_Candidature.Controls.Add(Me.txtstatut_candidat)
        Me.T_Candidature.Controls.Add(Me.Label21)
        Me.T_Candidature.Controls.Add(Me.coSexe_candidat)
        Me.T_Candidature.Controls.Add(Me.Label58)
        Me.T_Candidature.Controls.Add(Me.date_serment_candidat)
        Me.T_Candidature.Controls.Add(Me.Label123)
        Me.T_Candidature.Controls.Add(Me.Label127)
        Me.T_Candidature.Controls.Add(Me.Label128)
        Me.T_Candidature.Controls.Add(Me.Label129)
        Me.T_Candidature.Controls.Add(Me.Label130)
        Me.T_Candidature.Controls.Add(Me.Label131)
        Me.T_Candidature.Controls.Add(Me.Label132)
        Me.T_Candidature.Controls.Add(Me.Label133)
        Me.T_Candidature.Controls.Add(Me.txtEtat_Candidat)
        Me.T_Candidature.Controls.Add(Me.txtnationalite_candidat)
        Me.T_Candidature.Controls.Add(Me.txtprenom_candidat)
        Me.T_Candidature.Controls.Add(Me.txtpostnom_candidat)
        Me.T_Candidature.Controls.Add(Me.txtnom_candidat)
        Me.T_Candidature.Controls.Add(Me.txtnum_ONA_Candidat)
        Me.T_Candidature.Controls.Add(Me.txtid_candidat)
        Me.T_Candidature.Controls.Add(Me.Guna2Separator3)
        Me.T_Candidature.Controls.Add(Me.txtrechercher_candidat)
        Me.T_Candidature.Location = New System.Drawing.Point(4, 44)
        Me.T_Candidature.Margin = New System.Windows.Forms.Padding(2)
        Me.T_Candidature.Name = "T_Candidature"
        Me.T_Candidature.Padding = New System.Windows.Forms.Padding(2)
        Me.T_Candidature.Size = New System.Drawing.Size(1240, 678)
        Me.T_Candidature.TabIndex = 2
        Me.T_Candidature.Text = "Candidatures"
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel5.Controls.Add(Me.Check_fp4)
        Me.Panel5.Controls.Add(Me.VerificationControl4)
        Me.Panel5.Location = New System.Drawing.Point(1052, 5)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(141, 72)
        Me.Panel5.TabIndex = 270
        '
        'Check_fp4
        '
        Me.Check_fp4.AutoSize = True
        Me.Check_fp4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_fp4.Location = New System.Drawing.Point(19, 25)
        Me.Check_fp4.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_fp4.Name = "Check_fp4"
        Me.Check_fp4.Size = New System.Drawing.Size(18, 17)
        Me.Check_fp4.TabIndex = 256
        Me.Check_fp4.UseVisualStyleBackColor = True
        '
        'VerificationControl4
        '
        Me.VerificationControl4.Active = True
        Me.VerificationControl4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.VerificationControl4.Location = New System.Drawing.Point(52, 5)
    End Sub

End Class
