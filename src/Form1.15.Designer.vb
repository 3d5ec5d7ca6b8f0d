Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart19()
        Me.ReportViewer4.Margin = New System.Windows.Forms.Padding(4)
        Me.ReportViewer4.Name = "ReportViewer4"
        Me.ReportViewer4.Size = New System.Drawing.Size(1231, 339)
        Me.ReportViewer4.TabIndex = 260
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.Check_fp3)
        Me.Panel4.Controls.Add(Me.VerificationControl3)
        Me.Panel4.Location = New System.Drawing.Point(547, 6)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(191, 72)
        Me.Panel4.TabIndex = 259
        '
        'Check_fp3
        '
        Me.Check_fp3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check_fp3.AutoSize = True
        Me.Check_fp3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_fp3.Location = New System.Drawing.Point(23, 25)
        Me.Check_fp3.Margin = New System.Windows.Forms.Padding(2)
        Me.Check_fp3.Name = "Check_fp3"
        Me.Check_fp3.Size = New System.Drawing.Size(18, 17)
        Me.Check_fp3.TabIndex = 256
        Me.Check_fp3.UseVisualStyleBackColor = True
        '
        'VerificationControl3
        '
        Me.VerificationControl3.Active = True
        Me.VerificationControl3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.VerificationControl3.Location = New System.Drawing.Point(52, 9)
        Me.VerificationControl3.Margin = New System.Windows.Forms.Padding(48, 42, 48, 42)
        Me.VerificationControl3.Name = "VerificationControl3"
        Me.VerificationControl3.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        Me.VerificationControl3.Size = New System.Drawing.Size(69, 62)
        Me.VerificationControl3.TabIndex = 255
        '
        'BtnValider_Enrt_Fin
        '
        Me.BtnValider_Enrt_Fin.BackColor = System.Drawing.Color.Transparent
        Me.BtnValider_Enrt_Fin.BorderColor = System.Drawing.Color.DimGray
        Me.BtnValider_Enrt_Fin.BorderRadius = 12
        Me.BtnValider_Enrt_Fin.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider_Enrt_Fin.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider_Enrt_Fin.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider_Enrt_Fin.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider_Enrt_Fin.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnValider_Enrt_Fin.Enabled = False
        Me.BtnValider_Enrt_Fin.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnValider_Enrt_Fin.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.BtnValider_Enrt_Fin.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.BtnValider_Enrt_Fin.ForeColor = System.Drawing.Color.White
        Me.BtnValider_Enrt_Fin.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnValider_Enrt_Fin.Location = New System.Drawing.Point(570, 267)
        Me.BtnValider_Enrt_Fin.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnValider_Enrt_Fin.Name = "BtnValider_Enrt_Fin"
        Me.BtnValider_Enrt_Fin.PressedColor = System.Drawing.Color.Peru
        Me.BtnValider_Enrt_Fin.Size = New System.Drawing.Size(131, 41)
        Me.BtnValider_Enrt_Fin.TabIndex = 122
        Me.BtnValider_Enrt_Fin.Text = "Valider"
        '
        'Guna2TextBox30
        '
        Me.Guna2TextBox30.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2TextBox30.BorderColor = System.Drawing.Color.SlateGray
        Me.Guna2TextBox30.BorderRadius = 6
        Me.Guna2TextBox30.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2TextBox30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Guna2TextBox30.DefaultText = ""
        Me.Guna2TextBox30.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Guna2TextBox30.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Guna2TextBox30.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox30.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Guna2TextBox30.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2TextBox30.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox30.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Guna2TextBox30.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Guna2TextBox30.IconLeft = My.Resources.Resources.Rech
        Me.Guna2TextBox30.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.Guna2TextBox30.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.Guna2TextBox30.Location = New System.Drawing.Point(4, 16)
        Me.Guna2TextBox30.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Guna2TextBox30.Name = "Guna2TextBox30"
        Me.Guna2TextBox30.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.Guna2TextBox30.PlaceholderText = "Rechercher"
        Me.Guna2TextBox30.SelectedText = ""
        Me.Guna2TextBox30.Size = New System.Drawing.Size(513, 42)
        Me.Guna2TextBox30.TabIndex = 121
        '
        'coEcheance_Entr_fin
        '
        Me.coEcheance_Entr_fin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.coEcheance_Entr_fin.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.coEcheance_Entr_fin.BorderColor = System.Drawing.Color.SlateGray
        Me.coEcheance_Entr_fin.BorderRadius = 6
        Me.coEcheance_Entr_fin.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.coEcheance_Entr_fin.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coEcheance_Entr_fin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coEcheance_Entr_fin.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.coEcheance_Entr_fin.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coEcheance_Entr_fin.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coEcheance_Entr_fin.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.coEcheance_Entr_fin.ForeColor = System.Drawing.Color.Gainsboro
        Me.coEcheance_Entr_fin.ItemHeight = 30
        Me.coEcheance_Entr_fin.Items.AddRange(New Object() {"Cotisation 2025"})
        Me.coEcheance_Entr_fin.Location = New System.Drawing.Point(865, 16)
        Me.coEcheance_Entr_fin.Margin = New System.Windows.Forms.Padding(2)
        Me.coEcheance_Entr_fin.Name = "coEcheance_Entr_fin"
        Me.coEcheance_Entr_fin.Size = New System.Drawing.Size(279, 36)
        Me.coEcheance_Entr_fin.Sorted = True
        Me.coEcheance_Entr_fin.TabIndex = 113
        '
        'Label99
        '
        Me.Label99.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label99.Location = New System.Drawing.Point(765, 20)
        Me.Label99.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(91, 20)
        Me.Label99.TabIndex = 120
        Me.Label99.Text = "Echéances"
        '
        'coDevise_Entr_Fin
        '
        Me.coDevise_Entr_Fin.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.coDevise_Entr_Fin.BorderColor = System.Drawing.Color.SlateGray
        Me.coDevise_Entr_Fin.BorderRadius = 6
        Me.coDevise_Entr_Fin.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.coDevise_Entr_Fin.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coDevise_Entr_Fin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coDevise_Entr_Fin.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.coDevise_Entr_Fin.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coDevise_Entr_Fin.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coDevise_Entr_Fin.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.coDevise_Entr_Fin.ForeColor = System.Drawing.Color.Gainsboro
        Me.coDevise_Entr_Fin.ItemHeight = 30
        Me.coDevise_Entr_Fin.Items.AddRange(New Object() {"CDF", "USD"})
        Me.coDevise_Entr_Fin.Location = New System.Drawing.Point(391, 272)
        Me.coDevise_Entr_Fin.Margin = New System.Windows.Forms.Padding(2)
        Me.coDevise_Entr_Fin.Name = "coDevise_Entr_Fin"
        Me.coDevise_Entr_Fin.Size = New System.Drawing.Size(160, 36)
        Me.coDevise_Entr_Fin.Sorted = True
        Me.coDevise_Entr_Fin.TabIndex = 113
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label16.Location = New System.Drawing.Point(391, 246)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 20)
        Me.Label16.TabIndex = 120
        Me.Label16.Text = "Dévise"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label22.Location = New System.Drawing.Point(65, 161)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 20)
        Me.Label22.TabIndex = 119
        Me.Label22.Text = "Motif"
        '
        'Label98
        '
        Me.Label98.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label98.Location = New System.Drawing.Point(522, 80)
        Me.Label98.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(50, 20)
        Me.Label98.TabIndex = 118
        Me.Label98.Text = "Statut"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label26.Location = New System.Drawing.Point(68, 80)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(132, 20)
        Me.Label26.TabIndex = 118
        Me.Label26.Text = "Nom de l'avocat"
        '
        'Label100
        '
        Me.Label100.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label100.Location = New System.Drawing.Point(899, 88)
        Me.Label100.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(141, 20)
        Me.Label100.TabIndex = 117
        Me.Label100.Text = "Somme déja payé"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label96.Location = New System.Drawing.Point(68, 246)
        Me.Label96.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(133, 20)
        Me.Label96.TabIndex = 117
        Me.Label96.Text = "Montant (chiffre)"
        '
        'txtidavocat_Av_Fin
        '
        Me.txtidavocat_Av_Fin.AutoSize = True
        Me.txtidavocat_Av_Fin.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidavocat_Av_Fin.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.txtidavocat_Av_Fin.Location = New System.Drawing.Point(250, 80)
        Me.txtidavocat_Av_Fin.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txtidavocat_Av_Fin.Name = "txtidavocat_Av_Fin"
        Me.txtidavocat_Av_Fin.Size = New System.Drawing.Size(77, 20)
        Me.txtidavocat_Av_Fin.TabIndex = 116
        Me.txtidavocat_Av_Fin.Text = "idavocat"
        Me.txtidavocat_Av_Fin.Visible = False
        '
        'txtid_Entree_f
        '
        Me.txtid_Entree_f.AutoSize = True
        Me.txtid_Entree_f.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtid_Entree_f.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.txtid_Entree_f.Location = New System.Drawing.Point(261, 161)
        Me.txtid_Entree_f.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txtid_Entree_f.Name = "txtid_Entree_f"
        Me.txtid_Entree_f.Size = New System.Drawing.Size(98, 20)
        Me.txtid_Entree_f.TabIndex = 116
        Me.txtid_Entree_f.Text = "Id paiement"
        Me.txtid_Entree_f.Visible = False
        '
        'txtStatut_Av_Fin
        '
        Me.txtStatut_Av_Fin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatut_Av_Fin.BorderColor = System.Drawing.Color.SlateGray
        Me.txtStatut_Av_Fin.BorderRadius = 6
        Me.txtStatut_Av_Fin.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtStatut_Av_Fin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatut_Av_Fin.DefaultText = ""
        Me.txtStatut_Av_Fin.DisabledState.BorderColor = System.Drawing.Color.DimGray
        Me.txtStatut_Av_Fin.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtStatut_Av_Fin.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtStatut_Av_Fin.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtStatut_Av_Fin.Enabled = False
        Me.txtStatut_Av_Fin.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtStatut_Av_Fin.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtStatut_Av_Fin.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtStatut_Av_Fin.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtStatut_Av_Fin.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtStatut_Av_Fin.Location = New System.Drawing.Point(525, 112)
        Me.txtStatut_Av_Fin.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtStatut_Av_Fin.Name = "txtStatut_Av_Fin"
        Me.txtStatut_Av_Fin.PlaceholderText = ""
        Me.txtStatut_Av_Fin.SelectedText = ""
        Me.txtStatut_Av_Fin.Size = New System.Drawing.Size(352, 42)
        Me.txtStatut_Av_Fin.TabIndex = 115
        '
        'txtnomcomplet_Av_F
        '
        Me.txtnomcomplet_Av_F.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtnomcomplet_Av_F.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnomcomplet_Av_F.BorderRadius = 6
        Me.txtnomcomplet_Av_F.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnomcomplet_Av_F.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnomcomplet_Av_F.DefaultText = ""
        Me.txtnomcomplet_Av_F.DisabledState.BorderColor = System.Drawing.Color.DimGray
        Me.txtnomcomplet_Av_F.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtnomcomplet_Av_F.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnomcomplet_Av_F.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnomcomplet_Av_F.Enabled = False
        Me.txtnomcomplet_Av_F.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnomcomplet_Av_F.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnomcomplet_Av_F.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtnomcomplet_Av_F.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnomcomplet_Av_F.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnomcomplet_Av_F.Location = New System.Drawing.Point(72, 112)
        Me.txtnomcomplet_Av_F.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnomcomplet_Av_F.Name = "txtnomcomplet_Av_F"
        Me.txtnomcomplet_Av_F.PlaceholderText = ""
        Me.txtnomcomplet_Av_F.SelectedText = ""
        Me.txtnomcomplet_Av_F.Size = New System.Drawing.Size(425, 42)
        Me.txtnomcomplet_Av_F.TabIndex = 115
        '
        'txtmotif_Entr_Fin
        '
        Me.txtmotif_Entr_Fin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtmotif_Entr_Fin.BorderColor = System.Drawing.Color.SlateGray
        Me.txtmotif_Entr_Fin.BorderRadius = 6
        Me.txtmotif_Entr_Fin.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtmotif_Entr_Fin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtmotif_Entr_Fin.DefaultText = ""
        Me.txtmotif_Entr_Fin.DisabledState.BorderColor = System.Drawing.Color.DimGray
        Me.txtmotif_Entr_Fin.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtmotif_Entr_Fin.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtmotif_Entr_Fin.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtmotif_Entr_Fin.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtmotif_Entr_Fin.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtmotif_Entr_Fin.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtmotif_Entr_Fin.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtmotif_Entr_Fin.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtmotif_Entr_Fin.Location = New System.Drawing.Point(72, 193)
        Me.txtmotif_Entr_Fin.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtmotif_Entr_Fin.Name = "txtmotif_Entr_Fin"
        Me.txtmotif_Entr_Fin.PlaceholderText = ""
        Me.txtmotif_Entr_Fin.SelectedText = ""
        Me.txtmotif_Entr_Fin.Size = New System.Drawing.Size(809, 42)
        Me.txtmotif_Entr_Fin.TabIndex = 114
        '
        'txtsomme_Payer_Av_Fin
        '
        Me.txtsomme_Payer_Av_Fin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtsomme_Payer_Av_Fin.BorderColor = System.Drawing.Color.SlateGray
        Me.txtsomme_Payer_Av_Fin.BorderRadius = 6
        Me.txtsomme_Payer_Av_Fin.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtsomme_Payer_Av_Fin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtsomme_Payer_Av_Fin.DefaultText = ""
        Me.txtsomme_Payer_Av_Fin.DisabledState.BorderColor = System.Drawing.Color.DimGray
        Me.txtsomme_Payer_Av_Fin.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtsomme_Payer_Av_Fin.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtsomme_Payer_Av_Fin.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtsomme_Payer_Av_Fin.Enabled = False
        Me.txtsomme_Payer_Av_Fin.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtsomme_Payer_Av_Fin.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtsomme_Payer_Av_Fin.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtsomme_Payer_Av_Fin.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtsomme_Payer_Av_Fin.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtsomme_Payer_Av_Fin.Location = New System.Drawing.Point(895, 112)
        Me.txtsomme_Payer_Av_Fin.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtsomme_Payer_Av_Fin.Name = "txtsomme_Payer_Av_Fin"
        Me.txtsomme_Payer_Av_Fin.PlaceholderText = ""
        Me.txtsomme_Payer_Av_Fin.SelectedText = ""
        Me.txtsomme_Payer_Av_Fin.Size = New System.Drawing.Size(248, 42)
        Me.txtsomme_Payer_Av_Fin.TabIndex = 112
        '
        'txtMonant_Entr_Fin
        '
        Me.txtMonant_Entr_Fin.BorderColor = System.Drawing.Color.SlateGray
        Me.txtMonant_Entr_Fin.BorderRadius = 6
        Me.txtMonant_Entr_Fin.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtMonant_Entr_Fin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMonant_Entr_Fin.DefaultText = ""
        Me.txtMonant_Entr_Fin.DisabledState.BorderColor = System.Drawing.Color.DimGray
        Me.txtMonant_Entr_Fin.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtMonant_Entr_Fin.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtMonant_Entr_Fin.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtMonant_Entr_Fin.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtMonant_Entr_Fin.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMonant_Entr_Fin.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtMonant_Entr_Fin.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtMonant_Entr_Fin.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMonant_Entr_Fin.Location = New System.Drawing.Point(72, 267)
        Me.txtMonant_Entr_Fin.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtMonant_Entr_Fin.Name = "txtMonant_Entr_Fin"
        Me.txtMonant_Entr_Fin.PlaceholderText = ""
        Me.txtMonant_Entr_Fin.SelectedText = ""
        Me.txtMonant_Entr_Fin.Size = New System.Drawing.Size(291, 42)
        Me.txtMonant_Entr_Fin.TabIndex = 112
        '
        'TabPage22
        '
        Me.TabPage22.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.TabPage22.Controls.Add(Me.Guna2GradientButton12)
        Me.TabPage22.Controls.Add(Me.ReportViewer3)
        Me.TabPage22.Controls.Add(Me.CoDevise_C)
        Me.TabPage22.Controls.Add(Me.Label13)
        Me.TabPage22.Controls.Add(Me.Guna2Separator13)
        Me.TabPage22.Controls.Add(Me.BtnValider_Sortie_fin)
        Me.TabPage22.Controls.Add(Me.Guna2GradientButton13)
        Me.TabPage22.Controls.Add(Me.Guna2Separator14)
        Me.TabPage22.Controls.Add(Me.Label66)
        Me.TabPage22.Controls.Add(Me.Label67)
        Me.TabPage22.Controls.Add(Me.Label68)
        Me.TabPage22.Controls.Add(Me.txtRef_Sort_Fin)
        Me.TabPage22.Controls.Add(Me.txtLivrer_C)
        Me.TabPage22.Controls.Add(Me.txtMotif_C)
        Me.TabPage22.Controls.Add(Me.txtMontantS_C)
        Me.TabPage22.Location = New System.Drawing.Point(4, 44)
        Me.TabPage22.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage22.Size = New System.Drawing.Size(1230, 664)
        Me.TabPage22.TabIndex = 0
        Me.TabPage22.Text = "Sortie de caisse"
        '
        'Guna2GradientButton12
        '
        Me.Guna2GradientButton12.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton12.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton12.BorderRadius = 8
        Me.Guna2GradientButton12.BorderThickness = 2
        Me.Guna2GradientButton12.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton12.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton12.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton12.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton12.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton12.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton12.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton12.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton12.ForeColor = System.Drawing.Color.LightGray
        Me.Guna2GradientButton12.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton12.Image = My.Resources.Resources.back
        Me.Guna2GradientButton12.Location = New System.Drawing.Point(1061, 178)
        Me.Guna2GradientButton12.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton12.Name = "Guna2GradientButton12"
        Me.Guna2GradientButton12.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton12.Size = New System.Drawing.Size(141, 41)
        Me.Guna2GradientButton12.TabIndex = 337
        Me.Guna2GradientButton12.Text = "Annuler"
        '
        'ReportViewer3
        '
        Me.ReportViewer3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportViewer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.ReportViewer3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReportViewer3.Location = New System.Drawing.Point(11, 256)
        Me.ReportViewer3.Margin = New System.Windows.Forms.Padding(4)
        Me.ReportViewer3.Name = "ReportViewer3"
        Me.ReportViewer3.Size = New System.Drawing.Size(1200, 404)
        Me.ReportViewer3.TabIndex = 110
        '
        'CoDevise_C
        '
        Me.CoDevise_C.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.CoDevise_C.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.CoDevise_C.BorderColor = System.Drawing.Color.SlateGray
        Me.CoDevise_C.BorderRadius = 6
        Me.CoDevise_C.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.CoDevise_C.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CoDevise_C.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CoDevise_C.Enabled = False
        Me.CoDevise_C.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.CoDevise_C.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoDevise_C.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CoDevise_C.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.CoDevise_C.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(88, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.CoDevise_C.ItemHeight = 30
        Me.CoDevise_C.Items.AddRange(New Object() {"CDF", "USD"})
        Me.CoDevise_C.Location = New System.Drawing.Point(395, 178)
        Me.CoDevise_C.Margin = New System.Windows.Forms.Padding(2)
        Me.CoDevise_C.Name = "CoDevise_C"
        Me.CoDevise_C.Size = New System.Drawing.Size(160, 36)
        Me.CoDevise_C.Sorted = True
        Me.CoDevise_C.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label13.Location = New System.Drawing.Point(395, 152)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 20)
        Me.Label13.TabIndex = 68
        Me.Label13.Text = "Dévise"
        '
        'Guna2Separator13
        '
        Me.Guna2Separator13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator13.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator13.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator13.Location = New System.Drawing.Point(11, 238)
        Me.Guna2Separator13.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator13.Name = "Guna2Separator13"
        Me.Guna2Separator13.Size = New System.Drawing.Size(1202, 12)
        Me.Guna2Separator13.TabIndex = 63
        '
        'BtnValider_Sortie_fin
        '
        Me.BtnValider_Sortie_fin.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnValider_Sortie_fin.BackColor = System.Drawing.Color.Transparent
        Me.BtnValider_Sortie_fin.BorderColor = System.Drawing.Color.DimGray
        Me.BtnValider_Sortie_fin.BorderRadius = 12
        Me.BtnValider_Sortie_fin.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider_Sortie_fin.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnValider_Sortie_fin.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider_Sortie_fin.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnValider_Sortie_fin.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnValider_Sortie_fin.Enabled = False
        Me.BtnValider_Sortie_fin.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.BtnValider_Sortie_fin.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.BtnValider_Sortie_fin.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.BtnValider_Sortie_fin.ForeColor = System.Drawing.Color.White
        Me.BtnValider_Sortie_fin.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.BtnValider_Sortie_fin.Location = New System.Drawing.Point(899, 178)
        Me.BtnValider_Sortie_fin.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnValider_Sortie_fin.Name = "BtnValider_Sortie_fin"
        Me.BtnValider_Sortie_fin.PressedColor = System.Drawing.Color.Peru
        Me.BtnValider_Sortie_fin.Size = New System.Drawing.Size(141, 41)
        Me.BtnValider_Sortie_fin.TabIndex = 6
        Me.BtnValider_Sortie_fin.Text = "Valider"
        '
        'Guna2GradientButton13
        '
        Me.Guna2GradientButton13.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton13.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton13.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton13.BorderRadius = 12
        Me.Guna2GradientButton13.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton13.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton13.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton13.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton13.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton13.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton13.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton13.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton13.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton13.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton13.Location = New System.Drawing.Point(899, 98)
        Me.Guna2GradientButton13.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton13.Name = "Guna2GradientButton13"
        Me.Guna2GradientButton13.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton13.Size = New System.Drawing.Size(136, 41)
        Me.Guna2GradientButton13.TabIndex = 59
        Me.Guna2GradientButton13.Text = "+ Nouveau"
        '
        'Guna2Separator14
        '
        Me.Guna2Separator14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator14.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator14.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator14.Location = New System.Drawing.Point(-2, 48)
        Me.Guna2Separator14.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator14.Name = "Guna2Separator14"
        Me.Guna2Separator14.Size = New System.Drawing.Size(1218, 10)
        Me.Guna2Separator14.TabIndex = 55
        '
        'Label66
        '
        Me.Label66.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label66.Location = New System.Drawing.Point(45, 74)
        Me.Label66.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(47, 20)
        Me.Label66.TabIndex = 43
        Me.Label66.Text = "Motif"
        '
        'Label67
        '
        Me.Label67.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label67.Location = New System.Drawing.Point(575, 152)
        Me.Label67.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(58, 20)
        Me.Label67.TabIndex = 42
        Me.Label67.Text = "Livré à"
        '
        'Label68
        '
        Me.Label68.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label68.Location = New System.Drawing.Point(45, 152)
        Me.Label68.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(133, 20)
        Me.Label68.TabIndex = 41
        Me.Label68.Text = "Montant (chiffre)"
        '
        'txtRef_Sort_Fin
        '
        Me.txtRef_Sort_Fin.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtRef_Sort_Fin.AutoSize = True
        Me.txtRef_Sort_Fin.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRef_Sort_Fin.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.txtRef_Sort_Fin.Location = New System.Drawing.Point(349, 60)
        Me.txtRef_Sort_Fin.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txtRef_Sort_Fin.Name = "txtRef_Sort_Fin"
        Me.txtRef_Sort_Fin.Size = New System.Drawing.Size(87, 20)
        Me.txtRef_Sort_Fin.TabIndex = 40
        Me.txtRef_Sort_Fin.Text = "Reference"
        Me.txtRef_Sort_Fin.Visible = False
        '
        'txtLivrer_C
        '
        Me.txtLivrer_C.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtLivrer_C.BorderColor = System.Drawing.Color.SlateGray
        Me.txtLivrer_C.BorderRadius = 6
        Me.txtLivrer_C.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtLivrer_C.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLivrer_C.DefaultText = ""
        Me.txtLivrer_C.DisabledState.BorderColor = System.Drawing.Color.DimGray
        Me.txtLivrer_C.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtLivrer_C.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtLivrer_C.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtLivrer_C.Enabled = False
        Me.txtLivrer_C.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtLivrer_C.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtLivrer_C.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtLivrer_C.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtLivrer_C.Location = New System.Drawing.Point(579, 178)
        Me.txtLivrer_C.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtLivrer_C.Name = "txtLivrer_C"
        Me.txtLivrer_C.PlaceholderText = ""
        Me.txtLivrer_C.SelectedText = ""
        Me.txtLivrer_C.Size = New System.Drawing.Size(291, 42)
        Me.txtLivrer_C.TabIndex = 5
        '
        'txtMotif_C
        '
        Me.txtMotif_C.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtMotif_C.BorderColor = System.Drawing.Color.SlateGray
        Me.txtMotif_C.BorderRadius = 6
        Me.txtMotif_C.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtMotif_C.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMotif_C.DefaultText = ""
        Me.txtMotif_C.DisabledState.BorderColor = System.Drawing.Color.DimGray
        Me.txtMotif_C.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtMotif_C.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtMotif_C.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtMotif_C.Enabled = False
        Me.txtMotif_C.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtMotif_C.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMotif_C.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtMotif_C.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMotif_C.Location = New System.Drawing.Point(45, 98)
        Me.txtMotif_C.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtMotif_C.Name = "txtMotif_C"
        Me.txtMotif_C.PlaceholderText = ""
        Me.txtMotif_C.SelectedText = ""
        Me.txtMotif_C.Size = New System.Drawing.Size(825, 42)
        Me.txtMotif_C.TabIndex = 4
        '
        'txtMontantS_C
        '
        Me.txtMontantS_C.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtMontantS_C.BorderColor = System.Drawing.Color.SlateGray
        Me.txtMontantS_C.BorderRadius = 6
        Me.txtMontantS_C.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtMontantS_C.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMontantS_C.DefaultText = ""
        Me.txtMontantS_C.DisabledState.BorderColor = System.Drawing.Color.DimGray
        Me.txtMontantS_C.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtMontantS_C.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtMontantS_C.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtMontantS_C.Enabled = False
        Me.txtMontantS_C.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtMontantS_C.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMontantS_C.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtMontantS_C.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMontantS_C.Location = New System.Drawing.Point(45, 178)
        Me.txtMontantS_C.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtMontantS_C.Name = "txtMontantS_C"
        Me.txtMontantS_C.PlaceholderText = ""
        Me.txtMontantS_C.SelectedText = ""
        Me.txtMontantS_C.Size = New System.Drawing.Size(309, 42)
        Me.txtMontantS_C.TabIndex = 2
        '
        'TabPage23
        '
        Me.TabPage23.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.TabPage23.Controls.Add(Me.Guna2GroupBox17)
        Me.TabPage23.Controls.Add(Me.Guna2GradientButton9)
        Me.TabPage23.Controls.Add(Me.RB_journalier_F)
        Me.TabPage23.Controls.Add(Me.Rb_Mensuel_F)
        Me.TabPage23.Controls.Add(Me.ReportViewer2)
        Me.TabPage23.Controls.Add(Me.Guna2Separator15)
        Me.TabPage23.Controls.Add(Me.Date_S)
        Me.TabPage23.Controls.Add(Me.Guna2ImageButton16)
        Me.TabPage23.Location = New System.Drawing.Point(4, 44)
        Me.TabPage23.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage23.Size = New System.Drawing.Size(1230, 664)
        Me.TabPage23.TabIndex = 1
        Me.TabPage23.Text = "Rapport de caises"
        '
        'Guna2GroupBox17
        '
        Me.Guna2GroupBox17.BorderColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2GroupBox17.BorderRadius = 12
        Me.Guna2GroupBox17.BorderThickness = 2
        Me.Guna2GroupBox17.Controls.Add(Me.Rb_Sortie_F)
        Me.Guna2GroupBox17.Controls.Add(Me.Rb_Entree_F)
        Me.Guna2GroupBox17.CustomBorderColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.Guna2GroupBox17.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2GroupBox17.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Guna2GroupBox17.ForeColor = System.Drawing.Color.Teal
        Me.Guna2GroupBox17.Location = New System.Drawing.Point(43, 10)
        Me.Guna2GroupBox17.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox17.Name = "Guna2GroupBox17"
        Me.Guna2GroupBox17.Size = New System.Drawing.Size(318, 90)
        Me.Guna2GroupBox17.TabIndex = 119
        Me.Guna2GroupBox17.Text = "Types de rapports"
        '
        'Rb_Sortie_F
        '
        Me.Rb_Sortie_F.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rb_Sortie_F.AutoSize = True
        Me.Rb_Sortie_F.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rb_Sortie_F.ForeColor = System.Drawing.Color.LightGray
        Me.Rb_Sortie_F.Location = New System.Drawing.Point(170, 45)
        Me.Rb_Sortie_F.Name = "Rb_Sortie_F"
        Me.Rb_Sortie_F.Size = New System.Drawing.Size(79, 28)
        Me.Rb_Sortie_F.TabIndex = 117
        Me.Rb_Sortie_F.TabStop = True
        Me.Rb_Sortie_F.Text = "Sortie"
        Me.Rb_Sortie_F.UseVisualStyleBackColor = True
        '
        'Rb_Entree_F
        '
        Me.Rb_Entree_F.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rb_Entree_F.AutoSize = True
        Me.Rb_Entree_F.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rb_Entree_F.ForeColor = System.Drawing.Color.LightGray
        Me.Rb_Entree_F.Location = New System.Drawing.Point(38, 45)
        Me.Rb_Entree_F.Name = "Rb_Entree_F"
        Me.Rb_Entree_F.Size = New System.Drawing.Size(87, 28)
        Me.Rb_Entree_F.TabIndex = 116
        Me.Rb_Entree_F.TabStop = True
        Me.Rb_Entree_F.Text = "Entrée"
        Me.Rb_Entree_F.UseVisualStyleBackColor = True
        '
        'Guna2GradientButton9
        '
        Me.Guna2GradientButton9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2GradientButton9.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton9.BorderColor = System.Drawing.Color.DimGray
        Me.Guna2GradientButton9.BorderRadius = 12
        Me.Guna2GradientButton9.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton9.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton9.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton9.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton9.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton9.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.Guna2GradientButton9.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton9.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton9.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton9.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton9.ImageAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Guna2GradientButton9.ImageOffset = New System.Drawing.Point(10, 0)
        Me.Guna2GradientButton9.Location = New System.Drawing.Point(1080, 33)
        Me.Guna2GradientButton9.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton9.Name = "Guna2GradientButton9"
        Me.Guna2GradientButton9.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton9.Size = New System.Drawing.Size(130, 33)
        Me.Guna2GradientButton9.TabIndex = 118
        Me.Guna2GradientButton9.Text = "Afficher tout"
        Me.Guna2GradientButton9.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.Guna2GradientButton9.TextOffset = New System.Drawing.Point(10, 0)
        '
        'RB_journalier_F
        '
        Me.RB_journalier_F.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_journalier_F.AutoSize = True
        Me.RB_journalier_F.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_journalier_F.ForeColor = System.Drawing.Color.LightGray
        Me.RB_journalier_F.Location = New System.Drawing.Point(542, 41)
        Me.RB_journalier_F.Name = "RB_journalier_F"
        Me.RB_journalier_F.Size = New System.Drawing.Size(114, 28)
        Me.RB_journalier_F.TabIndex = 116
        Me.RB_journalier_F.TabStop = True
        Me.RB_journalier_F.Text = "Journalier"
        Me.RB_journalier_F.UseVisualStyleBackColor = True
        '
        'Rb_Mensuel_F
        '
        Me.Rb_Mensuel_F.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rb_Mensuel_F.AutoSize = True
        Me.Rb_Mensuel_F.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rb_Mensuel_F.ForeColor = System.Drawing.Color.LightGray
        Me.Rb_Mensuel_F.Location = New System.Drawing.Point(706, 42)
        Me.Rb_Mensuel_F.Name = "Rb_Mensuel_F"
        Me.Rb_Mensuel_F.Size = New System.Drawing.Size(104, 28)
        Me.Rb_Mensuel_F.TabIndex = 117
        Me.Rb_Mensuel_F.TabStop = True
        Me.Rb_Mensuel_F.Text = "Mensuel"
        Me.Rb_Mensuel_F.UseVisualStyleBackColor = True
        '
        'ReportViewer2
        '
        Me.ReportViewer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportViewer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.ReportViewer2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ReportViewer2.Location = New System.Drawing.Point(5, 122)
        Me.ReportViewer2.Margin = New System.Windows.Forms.Padding(4)
        Me.ReportViewer2.Name = "ReportViewer2"
        Me.ReportViewer2.Size = New System.Drawing.Size(1205, 497)
        Me.ReportViewer2.TabIndex = 109
        '
        'Guna2Separator15
        '
        Me.Guna2Separator15.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator15.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator15.Location = New System.Drawing.Point(5, 104)
        Me.Guna2Separator15.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator15.Name = "Guna2Separator15"
        Me.Guna2Separator15.Size = New System.Drawing.Size(1255, 12)
        Me.Guna2Separator15.TabIndex = 75
        '
        'Date_S
        '
        Me.Date_S.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Date_S.BorderRadius = 7
        Me.Date_S.Checked = True
        Me.Date_S.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Date_S.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Date_S.Location = New System.Drawing.Point(849, 34)
        Me.Date_S.Margin = New System.Windows.Forms.Padding(2)
        Me.Date_S.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.Date_S.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.Date_S.Name = "Date_S"
        Me.Date_S.Size = New System.Drawing.Size(145, 36)
        Me.Date_S.TabIndex = 71
        Me.Date_S.Value = New Date(2025, 7, 2, 0, 0, 0, 0)
        '
        'Guna2ImageButton16
        '
        Me.Guna2ImageButton16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton16.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton16.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton16.Image = My.Resources.Resources.Rech
        Me.Guna2ImageButton16.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton16.ImageRotate = 0!
        Me.Guna2ImageButton16.ImageSize = New System.Drawing.Size(25, 25)
        Me.Guna2ImageButton16.Location = New System.Drawing.Point(998, 34)
        Me.Guna2ImageButton16.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton16.Name = "Guna2ImageButton16"
        Me.Guna2ImageButton16.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton16.Size = New System.Drawing.Size(54, 36)
    End Sub
End Class
