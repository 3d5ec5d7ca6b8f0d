Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart21()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'Check_Admin_senior
        '
        Me.Check_Admin_senior.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_Admin_senior.Name = "Check_Admin_senior"
        Me.Check_Admin_senior.Size = New System.Drawing.Size(100, 21)
        Me.Check_Admin_senior.TabIndex = 140
        Me.Check_Admin_senior.Text = "CheckBox1"
        Me.Check_Admin_senior.UseVisualStyleBackColor = True
        Me.Check_Admin_senior.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.DodgerBlue
        Me.LinkLabel1.Location = New System.Drawing.Point(1428, 18)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(105, 20)
        Me.LinkLabel1.TabIndex = 139
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Déconnecter"
        Me.LinkLabel1.Visible = False
        '
        'Lab_titre
        '
        Me.Lab_titre.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Lab_titre.BackColor = System.Drawing.Color.Transparent
        Me.Lab_titre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lab_titre.Font = New System.Drawing.Font("Century Gothic", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_titre.ForeColor = System.Drawing.Color.DarkGray
        Me.Lab_titre.Location = New System.Drawing.Point(377, 12)
        Me.Lab_titre.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_titre.Name = "Lab_titre"
        Me.Lab_titre.Size = New System.Drawing.Size(686, 40)
        Me.Lab_titre.TabIndex = 1
        Me.Lab_titre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_Devise_
        '
        Me.Lab_Devise_.AutoSize = True
        Me.Lab_Devise_.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Devise_.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_Devise_.Location = New System.Drawing.Point(1080, 21)
        Me.Lab_Devise_.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_Devise_.Name = "Lab_Devise_"
        Me.Lab_Devise_.Size = New System.Drawing.Size(94, 20)
        Me.Lab_Devise_.TabIndex = 41
        Me.Lab_Devise_.Text = "Lab_Devise"
        Me.Lab_Devise_.Visible = False
        '
        'Lab_NumFact
        '
        Me.Lab_NumFact.AutoSize = True
        Me.Lab_NumFact.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NumFact.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_NumFact.Location = New System.Drawing.Point(952, 11)
        Me.Lab_NumFact.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_NumFact.Name = "Lab_NumFact"
        Me.Lab_NumFact.Size = New System.Drawing.Size(109, 20)
        Me.Lab_NumFact.TabIndex = 41
        Me.Lab_NumFact.Text = "Lab_NumFact"
        Me.Lab_NumFact.Visible = False
        '
        'lab_idutilisateur
        '
        Me.lab_idutilisateur.AutoSize = True
        Me.lab_idutilisateur.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lab_idutilisateur.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.lab_idutilisateur.Location = New System.Drawing.Point(894, 21)
        Me.lab_idutilisateur.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lab_idutilisateur.Name = "lab_idutilisateur"
        Me.lab_idutilisateur.Size = New System.Drawing.Size(54, 20)
        Me.lab_idutilisateur.TabIndex = 41
        Me.lab_idutilisateur.Text = "idUser"
        Me.lab_idutilisateur.Visible = False
        '
        'Panel_Entete
        '
        Me.Panel_Entete.Controls.Add(Me.Lab_idavocat_procurant)
        Me.Panel_Entete.Controls.Add(Me.Check_vote_moi)
        Me.Panel_Entete.Controls.Add(Me.BtnSync_manager)
        Me.Panel_Entete.Controls.Add(Me.btnmax)
        Me.Panel_Entete.Controls.Add(Me.Guna2Button1)
        Me.Panel_Entete.Controls.Add(Me.BtnCloseForm)
        Me.Panel_Entete.Controls.Add(Me.lab_idbar)
        Me.Panel_Entete.Controls.Add(Me.Guna2ImageButton19)
        Me.Panel_Entete.Controls.Add(Me.Lab_Devise_)
        Me.Panel_Entete.Controls.Add(Me.Lab_NumFact)
        Me.Panel_Entete.Controls.Add(Me.lab_Session)
        Me.Panel_Entete.Controls.Add(Me.Lab_idavocat)
        Me.Panel_Entete.Controls.Add(Me.Lab_type_election)
        Me.Panel_Entete.Controls.Add(Me.Lab_idUtilisateur_inno)
        Me.Panel_Entete.Controls.Add(Me.lab_idutilisateur)
        Me.Panel_Entete.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Entete.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Panel_Entete.FillColor2 = System.Drawing.Color.Gray
        Me.Panel_Entete.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Entete.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel_Entete.Name = "Panel_Entete"
        Me.Panel_Entete.Size = New System.Drawing.Size(1614, 50)
        Me.Panel_Entete.TabIndex = 2
        '
        'Lab_idavocat_procurant
        '
        Me.Lab_idavocat_procurant.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_idavocat_procurant.AutoSize = True
        Me.Lab_idavocat_procurant.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_idavocat_procurant.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_idavocat_procurant.Location = New System.Drawing.Point(489, 21)
        Me.Lab_idavocat_procurant.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_idavocat_procurant.Name = "Lab_idavocat_procurant"
        Me.Lab_idavocat_procurant.Size = New System.Drawing.Size(182, 20)
        Me.Lab_idavocat_procurant.TabIndex = 121
        Me.Lab_idavocat_procurant.Text = "Lab_avocatçprocurant"
        Me.Lab_idavocat_procurant.Visible = False
        '
        'Check_vote_moi
        '
        Me.Check_vote_moi.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Check_vote_moi.AutoSize = True
        Me.Check_vote_moi.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Check_vote_moi.Location = New System.Drawing.Point(757, 15)
        Me.Check_vote_moi.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_vote_moi.Name = "Check_vote_moi"
        Me.Check_vote_moi.Size = New System.Drawing.Size(134, 21)
        Me.Check_vote_moi.TabIndex = 120
        Me.Check_vote_moi.Text = "Check_vote_moi"
        Me.Check_vote_moi.UseVisualStyleBackColor = True
        Me.Check_vote_moi.Visible = False
        '
        'BtnSync_manager
        '
        Me.BtnSync_manager.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSync_manager.BackColor = System.Drawing.Color.Transparent
        Me.BtnSync_manager.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.BtnSync_manager.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.BtnSync_manager.Image = Global.QUAREVAN.My.Resources.Resources.sync
        Me.BtnSync_manager.ImageOffset = New System.Drawing.Point(0, 0)
        Me.BtnSync_manager.ImageRotate = 0!
        Me.BtnSync_manager.ImageSize = New System.Drawing.Size(20, 20)
        Me.BtnSync_manager.Location = New System.Drawing.Point(1439, 5)
        Me.BtnSync_manager.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSync_manager.Name = "BtnSync_manager"
        Me.BtnSync_manager.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.BtnSync_manager.Size = New System.Drawing.Size(51, 34)
        Me.BtnSync_manager.TabIndex = 119
        '
        'btnmax
        '
        Me.btnmax.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnmax.BackColor = System.Drawing.Color.Transparent
        Me.btnmax.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnmax.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnmax.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnmax.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnmax.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnmax.FillColor = System.Drawing.Color.Transparent
        Me.btnmax.Font = New System.Drawing.Font("Segoe UI", 6.0!, System.Drawing.FontStyle.Bold)
        Me.btnmax.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnmax.Image = Global.QUAREVAN.My.Resources.Resources.G
        Me.btnmax.ImageSize = New System.Drawing.Size(15, 15)
        Me.btnmax.Location = New System.Drawing.Point(1539, 8)
        Me.btnmax.Margin = New System.Windows.Forms.Padding(2)
        Me.btnmax.Name = "btnmax"
        Me.btnmax.Size = New System.Drawing.Size(21, 25)
        Me.btnmax.TabIndex = 118
        '
        'Guna2Button1
        '
        Me.Guna2Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Button1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Guna2Button1.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button1.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2Button1.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2Button1.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2Button1.FillColor = System.Drawing.Color.Transparent
        Me.Guna2Button1.Font = New System.Drawing.Font("Segoe UI", 6.0!, System.Drawing.FontStyle.Bold)
        Me.Guna2Button1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Guna2Button1.Image = Global.QUAREVAN.My.Resources.Resources.R
        Me.Guna2Button1.ImageOffset = New System.Drawing.Point(0, 3)
        Me.Guna2Button1.ImageSize = New System.Drawing.Size(15, 15)
        Me.Guna2Button1.Location = New System.Drawing.Point(1507, 8)
        Me.Guna2Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Button1.Name = "Guna2Button1"
        Me.Guna2Button1.Size = New System.Drawing.Size(21, 25)
        Me.Guna2Button1.TabIndex = 117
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
        Me.BtnCloseForm.Image = Global.QUAREVAN.My.Resources.Resources.F
        Me.BtnCloseForm.Location = New System.Drawing.Point(1575, 8)
        Me.BtnCloseForm.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnCloseForm.Name = "BtnCloseForm"
        Me.BtnCloseForm.Size = New System.Drawing.Size(21, 25)
        Me.BtnCloseForm.TabIndex = 116
        '
        'Guna2ImageButton19
        '
        Me.Guna2ImageButton19.BackColor = System.Drawing.Color.Transparent
        Me.Guna2ImageButton19.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton19.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton19.Image = Global.QUAREVAN.My.Resources.Resources.menu_burger
        Me.Guna2ImageButton19.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton19.ImageRotate = 0!
        Me.Guna2ImageButton19.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton19.Location = New System.Drawing.Point(11, 11)
        Me.Guna2ImageButton19.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton19.Name = "Guna2ImageButton19"
        Me.Guna2ImageButton19.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton19.Size = New System.Drawing.Size(40, 30)
        Me.Guna2ImageButton19.TabIndex = 115
        '
        'lab_Session
        '
        Me.lab_Session.AutoSize = True
        Me.lab_Session.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lab_Session.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.lab_Session.Location = New System.Drawing.Point(129, 5)
        Me.lab_Session.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lab_Session.Name = "lab_Session"
        Me.lab_Session.Size = New System.Drawing.Size(91, 20)
        Me.lab_Session.TabIndex = 41
        Me.lab_Session.Text = "lab_Session"
        Me.lab_Session.Visible = False
        '
        'Lab_type_election
        '
        Me.Lab_type_election.AutoSize = True
        Me.Lab_type_election.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_type_election.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_type_election.Location = New System.Drawing.Point(224, 25)
        Me.Lab_type_election.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_type_election.Name = "Lab_type_election"
        Me.Lab_type_election.Size = New System.Drawing.Size(145, 20)
        Me.Lab_type_election.TabIndex = 41
        Me.Lab_type_election.Text = "Lab_type_election"
        Me.Lab_type_election.Visible = False
        '
        'Lab_idUtilisateur_inno
        '
        Me.Lab_idUtilisateur_inno.AutoSize = True
        Me.Lab_idUtilisateur_inno.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_idUtilisateur_inno.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_idUtilisateur_inno.Location = New System.Drawing.Point(1206, 16)
        Me.Lab_idUtilisateur_inno.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_idUtilisateur_inno.Name = "Lab_idUtilisateur_inno"
        Me.Lab_idUtilisateur_inno.Size = New System.Drawing.Size(166, 20)
        Me.Lab_idUtilisateur_inno.TabIndex = 41
        Me.Lab_idUtilisateur_inno.Text = "Lab_idUtilisateur_inno"
        Me.Lab_idUtilisateur_inno.Visible = False
        '
        'ImageList5
        '
        Me.ImageList5.ImageStream = CType(resources.GetObject("ImageList5.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList5.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList5.Images.SetKeyName(0, "homepage.png")
        Me.ImageList5.Images.SetKeyName(1, "parametres (1).png")
        Me.ImageList5.Images.SetKeyName(2, "curseurs.png")
        Me.ImageList5.Images.SetKeyName(3, "parametres.png")
        Me.ImageList5.Images.SetKeyName(4, "rapport-dactivite.png")
        Me.ImageList5.Images.SetKeyName(5, "banque-en-nuage.png")
        Me.ImageList5.Images.SetKeyName(6, "croissance.png")
        Me.ImageList5.Images.SetKeyName(7, "une-entente.png")
        Me.ImageList5.Images.SetKeyName(8, "livreur.png")
        Me.ImageList5.Images.SetKeyName(9, "verifier.png")
        Me.ImageList5.Images.SetKeyName(10, "traits.png")
        '
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.TargetControl = Me.Panel_Entete
        Me.Guna2DragControl1.UseTransparentDrag = True
        '
        'ImageList6
        '
        Me.ImageList6.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList6.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList6.TransparentColor = System.Drawing.Color.Transparent
        '
        'caisse_BindingSource
        '
        Me.caisse_BindingSource.DataMember = "caisse_"
        '
        'vente_BindingSource
        '
        Me.vente_BindingSource.DataMember = "vente_"
        '
        'produit_BindingSource
        '
        Me.produit_BindingSource.DataMember = "produit_"
        '
        'DToolStripMenuItem
        '
        Me.DToolStripMenuItem.Name = "DToolStripMenuItem"
        Me.DToolStripMenuItem.Size = New System.Drawing.Size(396, 24)
        Me.DToolStripMenuItem.Text = "d"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1614, 899)
        Me.Controls.Add(Me.PanelchildreenForm)
        Me.Controls.Add(Me.Panel_Entete)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.GB_Acces.ResumeLayout(false)
        Me.GB_Acces.PerformLayout
        Me.GB_Enrolement.ResumeLayout(false)
        Me.GB_Enrolement.PerformLayout
        Me.GB_Vote.ResumeLayout(false)
        Me.GB_Vote.PerformLayout
        CType(Me.dtgv_trace,System.ComponentModel.ISupportInitialize).EndInit
        Me.TabPage14.ResumeLayout(false)
        Me.Guna2GradientPanel4.ResumeLayout(false)
        Me.Guna2TabControl7.ResumeLayout(false)
        Me.T_Session.ResumeLayout(false)
        Me.T_Session.PerformLayout
        Me.T_Echeance.ResumeLayout(false)
        Me.T_Echeance.PerformLayout
        CType(Me.dtgv_User,System.ComponentModel.ISupportInitialize).EndInit
        Me.TabPage13.ResumeLayout(false)
        Me.TabPage13.PerformLayout
        Me.TabPage27.ResumeLayout(false)
        Me.Guna2GroupBox5.ResumeLayout(false)
        Me.Guna2GroupBox5.PerformLayout
        Me.GB_Specifier_Caisse.ResumeLayout(false)
        Me.GB_Specifier_Caisse.PerformLayout
        Me.GB_Choix_Caisse.ResumeLayout(false)
        Me.GB_Choix_Caisse.PerformLayout
        Me.T_Acces.ResumeLayout(false)
        Me.T_Acces.PerformLayout
        Me.TabPage11.ResumeLayout(false)
        Me.TabPage11.PerformLayout
        Me.Guna2GroupBox9.ResumeLayout(false)
        CType(Me.Photo_user,System.ComponentModel.ISupportInitialize).EndInit
        Me.tabcontole_.ResumeLayout(false)
        Me.Guna2GradientPanel2.ResumeLayout(false)
        Me.T_Parametres.ResumeLayout(false)
        CType(Me.dtgv_Ab,System.ComponentModel.ISupportInitialize).EndInit
        Me.ContextMenuStrip1.ResumeLayout(false)
        Me.Guna2TabControl1.ResumeLayout(false)
        Me.T_Biometrie.ResumeLayout(false)
        Me.T_Biometrie.PerformLayout
        Me.Guna2GroupBox7.ResumeLayout(false)
        CType(Me.Photo_A_Biom,System.ComponentModel.ISupportInitialize).EndInit
        Me.PanelFingPrint.ResumeLayout(false)
        Me.PanelFingPrint.PerformLayout
        Me.T_Verification.ResumeLayout(false)
        Me.T_Verification.PerformLayout
        Me.Panel8.ResumeLayout(false)
        Me.Panel8.PerformLayout
        Me.T_Reglages_Inno.ResumeLayout(false)
        Me.Guna2GradientPanel1.ResumeLayout(false)
        Me.Menu_Reglage_inno.ResumeLayout(false)
        Me.T_Utilisateur_inno.ResumeLayout(false)
        Me.T_Utilisateur_inno.PerformLayout
        CType(Me.dtgv_user_inno,System.ComponentModel.ISupportInitialize).EndInit
        Me.Guna2GroupBox13.ResumeLayout(false)
        CType(Me.photo_user_inno,System.ComponentModel.ISupportInitialize).EndInit
        Me.T_Acces_inno.ResumeLayout(false)
        Me.T_Acces_inno.PerformLayout
        Me.GB_Option_.ResumeLayout(false)
        Me.GB_Option_.PerformLayout
        Me.Guna2GroupBox15.ResumeLayout(false)
        Me.Guna2GroupBox15.PerformLayout
        Me.GB_Reglage.ResumeLayout(false)
        Me.GB_Reglage.PerformLayout
        Me.T_historique_inno.ResumeLayout(false)
        Me.T_historique_inno.PerformLayout
        CType(Me.dtgv_users_inno,System.ComponentModel.ISupportInitialize).EndInit
        Me.Menu_Enrol.ResumeLayout(false)
        Me.T_Enregistrement.ResumeLayout(false)
        Me.Guna2Panel6.ResumeLayout(false)
        Me.Guna2Panel6.PerformLayout
        CType(Me.Pic_QR_,System.ComponentModel.ISupportInitialize).EndInit
        Me.Guna2GroupBox16.ResumeLayout(false)
        CType(Me.photo,System.ComponentModel.ISupportInitialize).EndInit
        Me.Guna2GroupBox3.ResumeLayout(false)
        Me.Guna2GroupBox3.PerformLayout
        Me.T_Cartes.ResumeLayout(false)
        Me.Guna2Panel3.ResumeLayout(false)
        Me.Guna2GroupBox8.ResumeLayout(false)
        Me.Guna2GroupBox8.PerformLayout
        Me.panel_photo_carte.ResumeLayout(false)
        CType(Me.photo_A_carte,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel3.ResumeLayout(false)
        Me.Panel3.PerformLayout
        Me.T_Rapport_Enreg.ResumeLayout(false)
        Me.T_Rapport_Enreg.PerformLayout
        Me.Guna2GroupBox21.ResumeLayout(false)
        Me.Guna2GroupBox21.PerformLayout
        CType(Me.dtgv_Bar,System.ComponentModel.ISupportInitialize).EndInit
        Me.T_Recensement.ResumeLayout(false)
        Me.T_Recensement.PerformLayout
        Me.Guna2GroupBox11.ResumeLayout(false)
        CType(Me.Signature,System.ComponentModel.ISupportInitialize).EndInit
        Me.Guna2GroupBox10.ResumeLayout(false)
        CType(Me.logo,System.ComponentModel.ISupportInitialize).EndInit
        Me.Menu_Config_inno.ResumeLayout(false)
        Me.T_First_User.ResumeLayout(false)
        Me.T_First_User.PerformLayout
        CType(Me.dtgv_User_conf,System.ComponentModel.ISupportInitialize).EndInit
        Me.Guna2GroupBox12.ResumeLayout(false)
        CType(Me.Photo_first_user,System.ComponentModel.ISupportInitialize).EndInit
        Me.T_Reab.ResumeLayout(false)
        Me.T_Reab.PerformLayout
        Me.Guna2GroupBox14.ResumeLayout(false)
        Me.Guna2GroupBox14.PerformLayout
        Me.T_Configuration.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.Guna2CustomGradientPanel5.ResumeLayout(false)
        CType(Me.Chart_Avocats_Acc,System.ComponentModel.ISupportInitialize).EndInit
        Me.Guna2GroupBox4.ResumeLayout(false)
        CType(Me.Photo_profil_user,System.ComponentModel.ISupportInitialize).EndInit
        Me.Guna2CustomGradientPanel3.ResumeLayout(false)
        Me.Guna2CustomGradientPanel3.PerformLayout
        CType(Me.Pic_Qr,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox6,System.ComponentModel.ISupportInitialize).EndInit
        Me.Guna2CustomGradientPanel6.ResumeLayout(false)
        Me.Guna2CustomGradientPanel6.PerformLayout
        CType(Me.PictureBox5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox3,System.ComponentModel.ISupportInitialize).EndInit
        Me.Guna2CustomGradientPanel2.ResumeLayout(false)
        Me.Guna2CustomGradientPanel2.PerformLayout
        CType(Me.PictureBox9,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox10,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox12,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox11,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox8,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox7,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.Guna2CustomGradientPanel4.ResumeLayout(false)
        Me.Guna2CustomGradientPanel4.PerformLayout
        Me.Guna2CustomGradientPanel1.ResumeLayout(false)
        Me.Guna2CustomGradientPanel1.PerformLayout
        Me.Panel2.ResumeLayout(false)
        Me.Guna2GradientPanel3.ResumeLayout(false)
        CType(Me.PictureBox4,System.ComponentModel.ISupportInitialize).EndInit
        Me.Menu_.ResumeLayout(false)
        Me.T_Dashboard.ResumeLayout(false)
        Me.T_enrollement.ResumeLayout(false)
        Me.Guna2Panel1.ResumeLayout(false)
        Me.T_BIOMETRIE_.ResumeLayout(false)
        Me.panel_children_V.ResumeLayout(false)
        Me.T_Votes.ResumeLayout(false)
        Me.Guna2Panel5.ResumeLayout(false)
        Me.Menu_vote.ResumeLayout(false)
        Me.T_Election.ResumeLayout(false)
        Me.T_Election.PerformLayout
        Me.T_Types_Election.ResumeLayout(false)
        Me.T_Candidat.ResumeLayout(false)
        Me.T_Candidat.PerformLayout
        CType(Me.photo_candidat_choix,System.ComponentModel.ISupportInitialize).EndInit
        Me.T_Candidature.ResumeLayout(false)
        Me.T_Candidature.PerformLayout
        Me.Panel5.ResumeLayout(false)
        Me.Panel5.PerformLayout
        Me.Guna2GroupBox6.ResumeLayout(false)
        Me.Guna2GroupBox6.PerformLayout
        Me.panel__photo_candidat.ResumeLayout(false)
        CType(Me.photo_candidat,System.ComponentModel.ISupportInitialize).EndInit
        Me.T_Resultat.ResumeLayout(false)
        Me.Guna2Panel7.ResumeLayout(false)
        Me.Guna2TabControl6.ResumeLayout(false)
        Me.TabPage8.ResumeLayout(false)
        Me.TabPage8.PerformLayout
        Me.TabPage9.ResumeLayout(false)
        Me.TabPage9.PerformLayout
        CType(Me.Chart_Resultats,System.ComponentModel.ISupportInitialize).EndInit
        Me.T_Quorum.ResumeLayout(false)
        Me.T_Quorum.PerformLayout
        Me.Guna2Panel8.ResumeLayout(false)
        Me.Menu_Quorum.ResumeLayout(false)
        Me.T_Demarrer_Q.ResumeLayout(false)
        Me.T_Demarrer_Q.PerformLayout
        Me.T_Compteur_Q.ResumeLayout(false)
        Me.Guna2CustomGradientPanel12.ResumeLayout(false)
        Me.Guna2CustomGradientPanel11.ResumeLayout(false)
        Me.Guna2CustomGradientPanel10.ResumeLayout(false)
        Me.Guna2CustomGradientPanel9.ResumeLayout(false)
        Me.Guna2CustomGradientPanel8.ResumeLayout(false)
        Me.Guna2CustomGradientPanel7.ResumeLayout(false)
        Me.T_Procuration.ResumeLayout(false)
        Me.T_Procuration.PerformLayout
        CType(Me.pic_feed_back,System.ComponentModel.ISupportInitialize).EndInit
        Me.Guna2GroupBox2.ResumeLayout(false)
        Me.Guna2GroupBox2.PerformLayout
        CType(Me.Photo_votant,System.ComponentModel.ISupportInitialize).EndInit
        Me.Guna2GroupBox1.ResumeLayout(false)
        Me.Guna2GroupBox1.PerformLayout
        CType(Me.Photo_procurant,System.ComponentModel.ISupportInitialize).EndInit
        Me.T_Finance.ResumeLayout(false)
        Me.Guna2Panel2.ResumeLayout(false)
        Me.Guna2TabControl4.ResumeLayout(false)
        Me.TabPage28.ResumeLayout(false)
        Me.TabPage28.PerformLayout
        Me.Panel4.ResumeLayout(false)
        Me.Panel4.PerformLayout
        Me.TabPage22.ResumeLayout(false)
        Me.TabPage22.PerformLayout
        Me.TabPage23.ResumeLayout(false)
        Me.TabPage23.PerformLayout
        Me.Guna2GroupBox17.ResumeLayout(false)
        Me.Guna2GroupBox17.PerformLayout
        Me.T_Communication.ResumeLayout(false)
        Me.T_Communication.PerformLayout
        CType(Me.dtgv_comm,System.ComponentModel.ISupportInitialize).EndInit
        Me.Guna2GroupBox19.ResumeLayout(false)
        Me.Guna2GroupBox19.PerformLayout
        CType(Me.Guna2PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Guna2PictureBox3,System.ComponentModel.ISupportInitialize).EndInit
        Me.Guna2GroupBox18.ResumeLayout(false)
        Me.Guna2GroupBox18.PerformLayout
        Me.panel_txtmessage.ResumeLayout(false)
        Me.T_Rapport.ResumeLayout(false)
        Me.Guna2Panel4.ResumeLayout(false)
        Me.Guna2TabControl5.ResumeLayout(false)
        Me.TabPage26.ResumeLayout(false)
        Me.TabPage26.PerformLayout
        Me.Guna2GroupBox20.ResumeLayout(false)
        Me.Guna2GroupBox20.PerformLayout
        Me.PanelchildreenForm.ResumeLayout(false)
        Me.PanelchildreenForm.PerformLayout
        Me.Panel_Entete.ResumeLayout(false)
        Me.Panel_Entete.PerformLayout
        CType(Me.caisse_BindingSource,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.vente_BindingSource,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.produit_BindingSource,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
End Class
