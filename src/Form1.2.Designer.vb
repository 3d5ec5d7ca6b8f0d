Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Guna2GroupBox5.SuspendLayout()
        GB_Specifier_Caisse.SuspendLayout()
        GB_Choix_Caisse.SuspendLayout()
        T_Acces.SuspendLayout()
        TabPage11.SuspendLayout()
        Guna2GroupBox9.SuspendLayout()
        CType(Me.Photo_user, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabcontole_.SuspendLayout()
        Me.Guna2GradientPanel2.SuspendLayout()
        Me.T_Parametres.SuspendLayout()
        CType(Me.dtgv_Ab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Guna2TabControl1.SuspendLayout()
        Me.T_Biometrie.SuspendLayout()
        Me.Guna2GroupBox7.SuspendLayout()
        CType(Me.Photo_A_Biom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFingPrint.SuspendLayout()
        Me.T_Verification.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.T_Reglages_Inno.SuspendLayout()
        Me.Guna2GradientPanel1.SuspendLayout()
        Me.Menu_Reglage_inno.SuspendLayout()
        Me.T_Utilisateur_inno.SuspendLayout()
        CType(Me.dtgv_user_inno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2GroupBox13.SuspendLayout()
        CType(Me.photo_user_inno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Acces_inno.SuspendLayout()
        Me.GB_Option_.SuspendLayout()
        Me.Guna2GroupBox15.SuspendLayout()
        Me.GB_Reglage.SuspendLayout()
        Me.T_historique_inno.SuspendLayout()
        CType(Me.dtgv_users_inno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Menu_Enrol.SuspendLayout()
        Me.T_Enregistrement.SuspendLayout()
        Me.Guna2Panel6.SuspendLayout()
        CType(Me.Pic_QR_, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2GroupBox16.SuspendLayout()
        CType(Me.photo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2GroupBox3.SuspendLayout()
        Me.T_Cartes.SuspendLayout()
        Me.Guna2Panel3.SuspendLayout()
        Me.Guna2GroupBox8.SuspendLayout()
        Me.panel_photo_carte.SuspendLayout()
        CType(Me.photo_A_carte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.T_Rapport_Enreg.SuspendLayout()
        Me.Guna2GroupBox21.SuspendLayout()
        CType(Me.dtgv_Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Recensement.SuspendLayout()
        Me.Guna2GroupBox11.SuspendLayout()
        CType(Me.Signature, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2GroupBox10.SuspendLayout()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Menu_Config_inno.SuspendLayout()
        Me.T_First_User.SuspendLayout()
        CType(Me.dtgv_User_conf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2GroupBox12.SuspendLayout()
        CType(Me.Photo_first_user, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Reab.SuspendLayout()
        Me.Guna2GroupBox14.SuspendLayout()
        Me.T_Configuration.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Guna2CustomGradientPanel5.SuspendLayout()
        CType(Me.Chart_Avocats_Acc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2GroupBox4.SuspendLayout()
        CType(Me.Photo_profil_user, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2CustomGradientPanel3.SuspendLayout()
        CType(Me.Pic_Qr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2CustomGradientPanel6.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2CustomGradientPanel2.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2CustomGradientPanel4.SuspendLayout()
        Me.Guna2CustomGradientPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Guna2GradientPanel3.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Menu_.SuspendLayout()
        Me.T_Dashboard.SuspendLayout()
        Me.T_enrollement.SuspendLayout()
        Me.Guna2Panel1.SuspendLayout()
        Me.T_BIOMETRIE_.SuspendLayout()
        Me.panel_children_V.SuspendLayout()
        Me.T_Votes.SuspendLayout()
        Me.Guna2Panel5.SuspendLayout()
        Me.Menu_vote.SuspendLayout()
        Me.T_Election.SuspendLayout()
        Me.T_Types_Election.SuspendLayout()
        Me.T_Candidat.SuspendLayout()
        CType(Me.photo_candidat_choix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Candidature.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Guna2GroupBox6.SuspendLayout()
        Me.panel__photo_candidat.SuspendLayout()
        CType(Me.photo_candidat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Resultat.SuspendLayout()
        Me.Guna2Panel7.SuspendLayout()
        Me.Guna2TabControl6.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        CType(Me.Chart_Resultats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Quorum.SuspendLayout()
        Me.Guna2Panel8.SuspendLayout()
        Me.Menu_Quorum.SuspendLayout()
        Me.T_Demarrer_Q.SuspendLayout()
        Me.T_Compteur_Q.SuspendLayout()
        Me.Guna2CustomGradientPanel12.SuspendLayout()
        Me.Guna2CustomGradientPanel11.SuspendLayout()
        Me.Guna2CustomGradientPanel10.SuspendLayout()
        Me.Guna2CustomGradientPanel9.SuspendLayout()
        Me.Guna2CustomGradientPanel8.SuspendLayout()
        Me.Guna2CustomGradientPanel7.SuspendLayout()
        Me.T_Procuration.SuspendLayout()
        CType(Me.pic_feed_back, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2GroupBox2.SuspendLayout()
        CType(Me.Photo_votant, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2GroupBox1.SuspendLayout()
        CType(Me.Photo_procurant, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.T_Finance.SuspendLayout()
        Me.Guna2Panel2.SuspendLayout()
        Me.Guna2TabControl4.SuspendLayout()
        Me.TabPage28.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage22.SuspendLayout()
        Me.TabPage23.SuspendLayout()
        Me.Guna2GroupBox17.SuspendLayout()
        Me.T_Communication.SuspendLayout()
        CType(Me.dtgv_comm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2GroupBox19.SuspendLayout()
        CType(Me.Guna2PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Guna2PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Guna2GroupBox18.SuspendLayout()
        Me.panel_txtmessage.SuspendLayout()
        Me.T_Rapport.SuspendLayout()
        Me.Guna2Panel4.SuspendLayout()
        Me.Guna2TabControl5.SuspendLayout()
        Me.TabPage26.SuspendLayout()
        Me.Guna2GroupBox20.SuspendLayout()
        Me.PanelchildreenForm.SuspendLayout()
        Me.Panel_Entete.SuspendLayout()
        CType(Me.caisse_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vente_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.produit_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnBloquer_Acces
        '
        Me.btnBloquer_Acces.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBloquer_Acces.BackColor = System.Drawing.Color.Transparent
        Me.btnBloquer_Acces.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnBloquer_Acces.BorderRadius = 12
        Me.btnBloquer_Acces.BorderThickness = 2
        Me.btnBloquer_Acces.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnBloquer_Acces.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnBloquer_Acces.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnBloquer_Acces.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnBloquer_Acces.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnBloquer_Acces.Enabled = False
        Me.btnBloquer_Acces.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.btnBloquer_Acces.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.btnBloquer_Acces.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnBloquer_Acces.ForeColor = System.Drawing.Color.White
        Me.btnBloquer_Acces.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.btnBloquer_Acces.Location = New System.Drawing.Point(441, 649)
        Me.btnBloquer_Acces.Margin = New System.Windows.Forms.Padding(2)
        Me.btnBloquer_Acces.Name = "btnBloquer_Acces"
        Me.btnBloquer_Acces.PressedColor = System.Drawing.Color.Peru
        Me.btnBloquer_Acces.Size = New System.Drawing.Size(189, 41)
        Me.btnBloquer_Acces.TabIndex = 103
        Me.btnBloquer_Acces.Text = "Bloquer"
        '
        'coProfil_User
        '
        Me.coProfil_User.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.coProfil_User.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.coProfil_User.BorderColor = System.Drawing.Color.SlateGray
        Me.coProfil_User.BorderRadius = 6
        Me.coProfil_User.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.coProfil_User.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coProfil_User.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coProfil_User.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.coProfil_User.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coProfil_User.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coProfil_User.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.coProfil_User.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.coProfil_User.ItemHeight = 30
        Me.coProfil_User.Items.AddRange(New Object() {"Admin", "Semi admin", "Admin Senior", "Utilisateur", "Caissier(e)", "Vendeur(se)", "Boss", "PDG", "Propriétaire", "Manager"})
        Me.coProfil_User.Location = New System.Drawing.Point(425, 324)
        Me.coProfil_User.Margin = New System.Windows.Forms.Padding(2)
        Me.coProfil_User.Name = "coProfil_User"
        Me.coProfil_User.Size = New System.Drawing.Size(516, 36)
        Me.coProfil_User.TabIndex = 103
        '
        'Label36
        '
        Me.Label36.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label36.Location = New System.Drawing.Point(421, 298)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(44, 20)
        Me.Label36.TabIndex = 102
        Me.Label36.Text = "Profil"
        '
        'coSexe_user
        '
        Me.coSexe_user.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.coSexe_user.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.coSexe_user.BorderColor = System.Drawing.Color.SlateGray
        Me.coSexe_user.BorderRadius = 6
        Me.coSexe_user.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.coSexe_user.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coSexe_user.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coSexe_user.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.coSexe_user.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coSexe_user.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coSexe_user.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.coSexe_user.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.coSexe_user.ItemHeight = 30
        Me.coSexe_user.Items.AddRange(New Object() {"M", "F"})
        Me.coSexe_user.Location = New System.Drawing.Point(56, 321)
        Me.coSexe_user.Margin = New System.Windows.Forms.Padding(2)
        Me.coSexe_user.Name = "coSexe_user"
        Me.coSexe_user.Size = New System.Drawing.Size(318, 36)
        Me.coSexe_user.TabIndex = 103
        '
        'Label35
        '
        Me.Label35.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label35.Location = New System.Drawing.Point(52, 295)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(43, 20)
        Me.Label35.TabIndex = 102
        Me.Label35.Text = "Sexe"
        '
        'check_photo_user
        '
        Me.check_photo_user.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.check_photo_user.AutoSize = True
        Me.check_photo_user.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.check_photo_user.Location = New System.Drawing.Point(871, 22)
        Me.check_photo_user.Margin = New System.Windows.Forms.Padding(2)
        Me.check_photo_user.Name = "check_photo_user"
        Me.check_photo_user.Size = New System.Drawing.Size(125, 25)
        Me.check_photo_user.TabIndex = 99
        Me.check_photo_user.Text = "CheckBox1"
        Me.check_photo_user.UseVisualStyleBackColor = True
        Me.check_photo_user.Visible = False
        '
        'btnValider_user
        '
        Me.btnValider_user.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnValider_user.BackColor = System.Drawing.Color.Transparent
        Me.btnValider_user.BorderColor = System.Drawing.Color.DimGray
        Me.btnValider_user.BorderRadius = 12
        Me.btnValider_user.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnValider_user.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnValider_user.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValider_user.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValider_user.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnValider_user.Enabled = False
        Me.btnValider_user.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnValider_user.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnValider_user.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnValider_user.ForeColor = System.Drawing.Color.White
        Me.btnValider_user.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnValider_user.Location = New System.Drawing.Point(561, 385)
        Me.btnValider_user.Margin = New System.Windows.Forms.Padding(2)
        Me.btnValider_user.Name = "btnValider_user"
        Me.btnValider_user.PressedColor = System.Drawing.Color.Peru
        Me.btnValider_user.Size = New System.Drawing.Size(128, 41)
        Me.btnValider_user.TabIndex = 95
        Me.btnValider_user.Text = "Valider"
        '
        'Guna2Separator8
        '
        Me.Guna2Separator8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator8.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Separator8.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator8.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator8.Location = New System.Drawing.Point(4, 433)
        Me.Guna2Separator8.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator8.Name = "Guna2Separator8"
        Me.Guna2Separator8.Size = New System.Drawing.Size(1234, 21)
        Me.Guna2Separator8.TabIndex = 93
        '
        'Guna2Separator6
        '
        Me.Guna2Separator6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator6.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Separator6.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator6.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator6.Location = New System.Drawing.Point(-4, 57)
        Me.Guna2Separator6.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator6.Name = "Guna2Separator6"
        Me.Guna2Separator6.Size = New System.Drawing.Size(1252, 10)
        Me.Guna2Separator6.TabIndex = 93
        '
        'Label34
        '
        Me.Label34.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label34.Location = New System.Drawing.Point(421, 229)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(168, 20)
        Me.Label34.TabIndex = 92
        Me.Label34.Text = "Confirm mot de passe"
        '
        'btnValider_Acces
        '
        Me.btnValider_Acces.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValider_Acces.BackColor = System.Drawing.Color.Transparent
        Me.btnValider_Acces.BorderColor = System.Drawing.Color.DimGray
        Me.btnValider_Acces.BorderRadius = 12
        Me.btnValider_Acces.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnValider_Acces.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnValider_Acces.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValider_Acces.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValider_Acces.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnValider_Acces.Enabled = False
        Me.btnValider_Acces.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnValider_Acces.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnValider_Acces.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnValider_Acces.ForeColor = System.Drawing.Color.White
        Me.btnValider_Acces.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnValider_Acces.Location = New System.Drawing.Point(884, 593)
        Me.btnValider_Acces.Margin = New System.Windows.Forms.Padding(2)
        Me.btnValider_Acces.Name = "btnValider_Acces"
        Me.btnValider_Acces.PressedColor = System.Drawing.Color.Peru
        Me.btnValider_Acces.Size = New System.Drawing.Size(189, 41)
        Me.btnValider_Acces.TabIndex = 102
        Me.btnValider_Acces.Text = "Valider"
        '
        'Label33
        '
        Me.Label33.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label33.Location = New System.Drawing.Point(421, 160)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(109, 20)
        Me.Label33.TabIndex = 92
        Me.Label33.Text = "Mot de passe"
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label23.Location = New System.Drawing.Point(52, 223)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(118, 20)
        Me.Label23.TabIndex = 92
        Me.Label23.Text = "Nom de famille"
        '
        'Label32
        '
        Me.Label32.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label32.Location = New System.Drawing.Point(421, 89)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(51, 20)
        Me.Label32.TabIndex = 91
        Me.Label32.Text = "E-mail"
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label24.Location = New System.Drawing.Point(52, 157)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(65, 20)
        Me.Label24.TabIndex = 91
        Me.Label24.Text = "Prénom"
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label25.Location = New System.Drawing.Point(52, 86)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(58, 20)
        Me.Label25.TabIndex = 90
        Me.Label25.Text = "Id user"
        '
        'txtconfirmPW_user
        '
        Me.txtconfirmPW_user.AcceptsTab = True
        Me.txtconfirmPW_user.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtconfirmPW_user.BorderColor = System.Drawing.Color.SlateGray
        Me.txtconfirmPW_user.BorderRadius = 6
        Me.txtconfirmPW_user.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtconfirmPW_user.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtconfirmPW_user.DefaultText = ""
        Me.txtconfirmPW_user.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtconfirmPW_user.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtconfirmPW_user.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtconfirmPW_user.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtconfirmPW_user.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtconfirmPW_user.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtconfirmPW_user.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.txtconfirmPW_user.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtconfirmPW_user.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtconfirmPW_user.Location = New System.Drawing.Point(425, 253)
        Me.txtconfirmPW_user.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtconfirmPW_user.Name = "txtconfirmPW_user"
        Me.txtconfirmPW_user.PlaceholderText = ""
        Me.txtconfirmPW_user.SelectedText = ""
        Me.txtconfirmPW_user.Size = New System.Drawing.Size(516, 38)
        Me.txtconfirmPW_user.TabIndex = 88
        Me.txtconfirmPW_user.UseSystemPasswordChar = True
        '
        'check_Candidature
        '
        Me.check_Candidature.AutoSize = True
        Me.check_Candidature.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.check_Candidature.CheckedState.BorderRadius = 0
        Me.check_Candidature.CheckedState.BorderThickness = 0
        Me.check_Candidature.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.check_Candidature.CheckMarkColor = System.Drawing.Color.Red
        Me.check_Candidature.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.check_Candidature.ForeColor = System.Drawing.Color.Gainsboro
        Me.check_Candidature.Location = New System.Drawing.Point(18, 77)
        Me.check_Candidature.Margin = New System.Windows.Forms.Padding(2)
        Me.check_Candidature.Name = "check_Candidature"
        Me.check_Candidature.Size = New System.Drawing.Size(141, 32)
        Me.check_Candidature.TabIndex = 105
        Me.check_Candidature.Text = "Candidature"
        Me.check_Candidature.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_Candidature.UncheckedState.BorderRadius = 0
        Me.check_Candidature.UncheckedState.BorderThickness = 0
        Me.check_Candidature.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'check_Election
        '
        Me.check_Election.AutoSize = True
        Me.check_Election.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.check_Election.CheckedState.BorderRadius = 0
        Me.check_Election.CheckedState.BorderThickness = 0
        Me.check_Election.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.check_Election.CheckMarkColor = System.Drawing.Color.Red
        Me.check_Election.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.check_Election.ForeColor = System.Drawing.Color.Gainsboro
        Me.check_Election.Location = New System.Drawing.Point(18, 43)
        Me.check_Election.Margin = New System.Windows.Forms.Padding(2)
        Me.check_Election.Name = "check_Election"
        Me.check_Election.Size = New System.Drawing.Size(103, 32)
        Me.check_Election.TabIndex = 105
        Me.check_Election.Text = "Election"
        Me.check_Election.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_Election.UncheckedState.BorderRadius = 0
        Me.check_Election.UncheckedState.BorderThickness = 0
        Me.check_Election.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'check_Cartes
        '
        Me.check_Cartes.AutoSize = True
        Me.check_Cartes.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.check_Cartes.CheckedState.BorderRadius = 0
        Me.check_Cartes.CheckedState.BorderThickness = 0
        Me.check_Cartes.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.check_Cartes.CheckMarkColor = System.Drawing.Color.Red
        Me.check_Cartes.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.check_Cartes.ForeColor = System.Drawing.Color.Gainsboro
        Me.check_Cartes.Location = New System.Drawing.Point(17, 77)
        Me.check_Cartes.Margin = New System.Windows.Forms.Padding(2)
        Me.check_Cartes.Name = "check_Cartes"
        Me.check_Cartes.Size = New System.Drawing.Size(88, 32)
        Me.check_Cartes.TabIndex = 105
        Me.check_Cartes.Text = "Cartes"
        Me.check_Cartes.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_Cartes.UncheckedState.BorderRadius = 0
        Me.check_Cartes.UncheckedState.BorderThickness = 0
        Me.check_Cartes.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Check_Enregistrement
        '
        Me.Check_Enregistrement.AutoSize = True
        Me.Check_Enregistrement.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.Check_Enregistrement.CheckedState.BorderRadius = 0
        Me.Check_Enregistrement.CheckedState.BorderThickness = 0
        Me.Check_Enregistrement.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check_Enregistrement.CheckMarkColor = System.Drawing.Color.Red
        Me.Check_Enregistrement.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Check_Enregistrement.ForeColor = System.Drawing.Color.Gainsboro
        Me.Check_Enregistrement.Location = New System.Drawing.Point(17, 43)
        Me.Check_Enregistrement.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_Enregistrement.Name = "Check_Enregistrement"
        Me.Check_Enregistrement.Size = New System.Drawing.Size(166, 32)
        Me.Check_Enregistrement.TabIndex = 105
        Me.Check_Enregistrement.Text = "Enregistrement"
        Me.Check_Enregistrement.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Check_Enregistrement.UncheckedState.BorderRadius = 0
        Me.Check_Enregistrement.UncheckedState.BorderThickness = 0
        Me.Check_Enregistrement.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'check_Rapport_Enrol
        '
        Me.check_Rapport_Enrol.AutoSize = True
        Me.check_Rapport_Enrol.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.check_Rapport_Enrol.CheckedState.BorderRadius = 0
        Me.check_Rapport_Enrol.CheckedState.BorderThickness = 0
        Me.check_Rapport_Enrol.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.check_Rapport_Enrol.CheckMarkColor = System.Drawing.Color.Red
        Me.check_Rapport_Enrol.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.check_Rapport_Enrol.ForeColor = System.Drawing.Color.Gainsboro
        Me.check_Rapport_Enrol.Location = New System.Drawing.Point(17, 111)
        Me.check_Rapport_Enrol.Margin = New System.Windows.Forms.Padding(2)
        Me.check_Rapport_Enrol.Name = "check_Rapport_Enrol"
        Me.check_Rapport_Enrol.Size = New System.Drawing.Size(156, 32)
        Me.check_Rapport_Enrol.TabIndex = 104
        Me.check_Rapport_Enrol.Text = "Rapport Enrol"
        Me.check_Rapport_Enrol.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_Rapport_Enrol.UncheckedState.BorderRadius = 0
        Me.check_Rapport_Enrol.UncheckedState.BorderThickness = 0
        Me.check_Rapport_Enrol.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'check_Enrolement
        '
        Me.check_Enrolement.AutoSize = True
        Me.check_Enrolement.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.check_Enrolement.CheckedState.BorderRadius = 0
        Me.check_Enrolement.CheckedState.BorderThickness = 0
        Me.check_Enrolement.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.check_Enrolement.CheckMarkColor = System.Drawing.Color.Red
        Me.check_Enrolement.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.check_Enrolement.ForeColor = System.Drawing.Color.Gainsboro
        Me.check_Enrolement.Location = New System.Drawing.Point(26, 58)
        Me.check_Enrolement.Margin = New System.Windows.Forms.Padding(2)
        Me.check_Enrolement.Name = "check_Enrolement"
        Me.check_Enrolement.Size = New System.Drawing.Size(139, 32)
        Me.check_Enrolement.TabIndex = 104
        Me.check_Enrolement.Text = "Enrollement"
        Me.check_Enrolement.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_Enrolement.UncheckedState.BorderRadius = 0
        Me.check_Enrolement.UncheckedState.BorderThickness = 0
        Me.check_Enrolement.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'GB_Acces
        '
        Me.GB_Acces.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GB_Acces.BorderColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.GB_Acces.BorderRadius = 12
        Me.GB_Acces.Controls.Add(Me.Check_communication)
        Me.GB_Acces.Controls.Add(Me.check_parametres)
        Me.GB_Acces.Controls.Add(Me.Check_biometrie)
        Me.GB_Acces.Controls.Add(Me.check_rapport)
        Me.GB_Acces.Controls.Add(Me.check_finance)
        Me.GB_Acces.Controls.Add(Me.GB_Enrolement)
        Me.GB_Acces.Controls.Add(Me.Check_Votes)
        Me.GB_Acces.Controls.Add(Me.check_Enrolement)
        Me.GB_Acces.Controls.Add(Me.GB_Vote)
        Me.GB_Acces.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.GB_Acces.Enabled = False
        Me.GB_Acces.FillColor = System.Drawing.Color.Transparent
        Me.GB_Acces.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.GB_Acces.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.GB_Acces.Location = New System.Drawing.Point(683, 60)
        Me.GB_Acces.Margin = New System.Windows.Forms.Padding(2)
        Me.GB_Acces.Name = "GB_Acces"
        Me.GB_Acces.Size = New System.Drawing.Size(541, 510)
        Me.GB_Acces.TabIndex = 106
        Me.GB_Acces.Text = "Accées"
        '
        'Check_communication
        '
        Me.Check_communication.AutoSize = True
        Me.Check_communication.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.Check_communication.CheckedState.BorderRadius = 0
        Me.Check_communication.CheckedState.BorderThickness = 0
        Me.Check_communication.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check_communication.CheckMarkColor = System.Drawing.Color.Red
        Me.Check_communication.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Check_communication.ForeColor = System.Drawing.Color.Gainsboro
        Me.Check_communication.Location = New System.Drawing.Point(35, 370)
        Me.Check_communication.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_communication.Name = "Check_communication"
        Me.Check_communication.Size = New System.Drawing.Size(173, 32)
        Me.Check_communication.TabIndex = 116
        Me.Check_communication.Text = "Communication"
        Me.Check_communication.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Check_communication.UncheckedState.BorderRadius = 0
        Me.Check_communication.UncheckedState.BorderThickness = 0
        Me.Check_communication.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'check_parametres
        '
        Me.check_parametres.AutoSize = True
        Me.check_parametres.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.check_parametres.CheckedState.BorderRadius = 0
        Me.check_parametres.CheckedState.BorderThickness = 0
        Me.check_parametres.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.check_parametres.CheckMarkColor = System.Drawing.Color.Red
        Me.check_parametres.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.check_parametres.ForeColor = System.Drawing.Color.Gainsboro
        Me.check_parametres.Location = New System.Drawing.Point(35, 442)
        Me.check_parametres.Margin = New System.Windows.Forms.Padding(2)
        Me.check_parametres.Name = "check_parametres"
        Me.check_parametres.Size = New System.Drawing.Size(130, 32)
        Me.check_parametres.TabIndex = 115
        Me.check_parametres.Text = "Parametres"
        Me.check_parametres.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_parametres.UncheckedState.BorderRadius = 0
        Me.check_parametres.UncheckedState.BorderThickness = 0
        Me.check_parametres.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Check_biometrie
        '
        Me.Check_biometrie.AutoSize = True
        Me.Check_biometrie.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.Check_biometrie.CheckedState.BorderRadius = 0
        Me.Check_biometrie.CheckedState.BorderThickness = 0
        Me.Check_biometrie.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check_biometrie.CheckMarkColor = System.Drawing.Color.Red
        Me.Check_biometrie.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Check_biometrie.ForeColor = System.Drawing.Color.Gainsboro
        Me.Check_biometrie.Location = New System.Drawing.Point(35, 306)
        Me.Check_biometrie.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_biometrie.Name = "Check_biometrie"
        Me.Check_biometrie.Size = New System.Drawing.Size(118, 32)
        Me.Check_biometrie.TabIndex = 112
        Me.Check_biometrie.Text = "Biometrie"
        Me.Check_biometrie.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Check_biometrie.UncheckedState.BorderRadius = 0
        Me.Check_biometrie.UncheckedState.BorderThickness = 0
        Me.Check_biometrie.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'check_rapport
        '
        Me.check_rapport.AutoSize = True
        Me.check_rapport.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.check_rapport.CheckedState.BorderRadius = 0
        Me.check_rapport.CheckedState.BorderThickness = 0
        Me.check_rapport.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.check_rapport.CheckMarkColor = System.Drawing.Color.Red
        Me.check_rapport.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.check_rapport.ForeColor = System.Drawing.Color.Gainsboro
        Me.check_rapport.Location = New System.Drawing.Point(35, 406)
        Me.check_rapport.Margin = New System.Windows.Forms.Padding(2)
        Me.check_rapport.Name = "check_rapport"
        Me.check_rapport.Size = New System.Drawing.Size(106, 32)
        Me.check_rapport.TabIndex = 113
        Me.check_rapport.Text = "Rapport"
        Me.check_rapport.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_rapport.UncheckedState.BorderRadius = 0
        Me.check_rapport.UncheckedState.BorderThickness = 0
        Me.check_rapport.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'check_finance
        '
        Me.check_finance.AutoSize = True
        Me.check_finance.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.check_finance.CheckedState.BorderRadius = 0
        Me.check_finance.CheckedState.BorderThickness = 0
        Me.check_finance.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.check_finance.CheckMarkColor = System.Drawing.Color.Red
        Me.check_finance.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.check_finance.ForeColor = System.Drawing.Color.Gainsboro
        Me.check_finance.Location = New System.Drawing.Point(35, 340)
        Me.check_finance.Margin = New System.Windows.Forms.Padding(2)
        Me.check_finance.Name = "check_finance"
        Me.check_finance.Size = New System.Drawing.Size(100, 32)
        Me.check_finance.TabIndex = 114
        Me.check_finance.Text = "Finance"
        Me.check_finance.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_finance.UncheckedState.BorderRadius = 0
        Me.check_finance.UncheckedState.BorderThickness = 0
        Me.check_finance.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'GB_Enrolement
        '
        Me.GB_Enrolement.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GB_Enrolement.BorderColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.GB_Enrolement.BorderRadius = 12
        Me.GB_Enrolement.BorderThickness = 2
        Me.GB_Enrolement.Controls.Add(Me.check_Rapport_Enrol)
        Me.GB_Enrolement.Controls.Add(Me.Check_Enregistrement)
        Me.GB_Enrolement.Controls.Add(Me.check_Cartes)
        Me.GB_Enrolement.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.GB_Enrolement.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.GB_Enrolement.Enabled = False
        Me.GB_Enrolement.FillColor = System.Drawing.Color.Transparent
        Me.GB_Enrolement.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.GB_Enrolement.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.GB_Enrolement.Location = New System.Drawing.Point(21, 94)
        Me.GB_Enrolement.Margin = New System.Windows.Forms.Padding(2)
        Me.GB_Enrolement.Name = "GB_Enrolement"
        Me.GB_Enrolement.Size = New System.Drawing.Size(227, 157)
        Me.GB_Enrolement.TabIndex = 110
        Me.GB_Enrolement.Text = "Enrollement"
        '
        'Check_Votes
        '
        Me.Check_Votes.AutoSize = True
        Me.Check_Votes.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.Check_Votes.CheckedState.BorderRadius = 0
        Me.Check_Votes.CheckedState.BorderThickness = 0
        Me.Check_Votes.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check_Votes.CheckMarkColor = System.Drawing.Color.Red
        Me.Check_Votes.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Check_Votes.ForeColor = System.Drawing.Color.Gainsboro
        Me.Check_Votes.Location = New System.Drawing.Point(293, 58)
        Me.Check_Votes.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_Votes.Name = "Check_Votes"
        Me.Check_Votes.Size = New System.Drawing.Size(82, 32)
        Me.Check_Votes.TabIndex = 104
        Me.Check_Votes.Text = "Votes"
        Me.Check_Votes.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Check_Votes.UncheckedState.BorderRadius = 0
        Me.Check_Votes.UncheckedState.BorderThickness = 0
        Me.Check_Votes.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'GB_Vote
        '
        Me.GB_Vote.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GB_Vote.BorderColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.GB_Vote.BorderRadius = 12
        Me.GB_Vote.BorderThickness = 2
        Me.GB_Vote.Controls.Add(Me.Check_Quorum)
        Me.GB_Vote.Controls.Add(Me.Check_procuration)
        Me.GB_Vote.Controls.Add(Me.check_Election)
        Me.GB_Vote.Controls.Add(Me.check_Result_Stat)
        Me.GB_Vote.Controls.Add(Me.check_Candidature)
        Me.GB_Vote.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.GB_Vote.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.GB_Vote.Enabled = False
        Me.GB_Vote.FillColor = System.Drawing.Color.Transparent
        Me.GB_Vote.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.GB_Vote.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.GB_Vote.Location = New System.Drawing.Point(287, 94)
        Me.GB_Vote.Margin = New System.Windows.Forms.Padding(2)
        Me.GB_Vote.Name = "GB_Vote"
        Me.GB_Vote.Size = New System.Drawing.Size(243, 260)
        Me.GB_Vote.TabIndex = 111
        Me.GB_Vote.Text = "Votes"
        '
        'Check_Quorum
        '
        Me.Check_Quorum.AutoSize = True
        Me.Check_Quorum.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.Check_Quorum.CheckedState.BorderRadius = 0
        Me.Check_Quorum.CheckedState.BorderThickness = 0
        Me.Check_Quorum.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check_Quorum.CheckMarkColor = System.Drawing.Color.Red
        Me.Check_Quorum.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Check_Quorum.ForeColor = System.Drawing.Color.Gainsboro
        Me.Check_Quorum.Location = New System.Drawing.Point(18, 186)
        Me.Check_Quorum.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_Quorum.Name = "Check_Quorum"
        Me.Check_Quorum.Size = New System.Drawing.Size(107, 32)
        Me.Check_Quorum.TabIndex = 106
        Me.Check_Quorum.Text = "Quorum"
        Me.Check_Quorum.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Check_Quorum.UncheckedState.BorderRadius = 0
        Me.Check_Quorum.UncheckedState.BorderThickness = 0
        Me.Check_Quorum.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'Check_procuration
        '
        Me.Check_procuration.AutoSize = True
        Me.Check_procuration.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.Check_procuration.CheckedState.BorderRadius = 0
        Me.Check_procuration.CheckedState.BorderThickness = 0
        Me.Check_procuration.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Check_procuration.CheckMarkColor = System.Drawing.Color.Red
        Me.Check_procuration.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Check_procuration.ForeColor = System.Drawing.Color.Gainsboro
        Me.Check_procuration.Location = New System.Drawing.Point(18, 152)
        Me.Check_procuration.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_procuration.Name = "Check_procuration"
        Me.Check_procuration.Size = New System.Drawing.Size(136, 32)
        Me.Check_procuration.TabIndex = 107
        Me.Check_procuration.Text = "Procuration"
        Me.Check_procuration.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Check_procuration.UncheckedState.BorderRadius = 0
        Me.Check_procuration.UncheckedState.BorderThickness = 0
        Me.Check_procuration.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
        'check_Result_Stat
        '
        Me.check_Result_Stat.AutoSize = True
        Me.check_Result_Stat.CheckedState.BorderColor = System.Drawing.Color.Red
        Me.check_Result_Stat.CheckedState.BorderRadius = 0
        Me.check_Result_Stat.CheckedState.BorderThickness = 0
        Me.check_Result_Stat.CheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.check_Result_Stat.CheckMarkColor = System.Drawing.Color.Red
        Me.check_Result_Stat.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.check_Result_Stat.ForeColor = System.Drawing.Color.Gainsboro
        Me.check_Result_Stat.Location = New System.Drawing.Point(18, 111)
        Me.check_Result_Stat.Margin = New System.Windows.Forms.Padding(2)
        Me.check_Result_Stat.Name = "check_Result_Stat"
        Me.check_Result_Stat.Size = New System.Drawing.Size(164, 32)
        Me.check_Result_Stat.TabIndex = 105
        Me.check_Result_Stat.Text = "Résultat et Stat"
        Me.check_Result_Stat.UncheckedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.check_Result_Stat.UncheckedState.BorderRadius = 0
        Me.check_Result_Stat.UncheckedState.BorderThickness = 0
        Me.check_Result_Stat.UncheckedState.FillColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(149, Byte), Integer))
        '
    End Sub

End Class
