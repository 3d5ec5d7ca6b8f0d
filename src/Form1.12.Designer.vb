Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart16()
        '
        'VerificationControl4
        '
        Me.VerificationControl4.Margin = New System.Windows.Forms.Padding(48, 42, 48, 42)
        Me.VerificationControl4.Name = "VerificationControl4"
        Me.VerificationControl4.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        Me.VerificationControl4.Size = New System.Drawing.Size(72, 75)
        Me.VerificationControl4.TabIndex = 255
        '
        'Guna2GroupBox6
        '
        Me.Guna2GroupBox6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Guna2GroupBox6.BorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox6.BorderRadius = 12
        Me.Guna2GroupBox6.Controls.Add(Me.btn_generer_num_candidat)
        Me.Guna2GroupBox6.Controls.Add(Me.btnParcourir_Oubassement)
        Me.Guna2GroupBox6.Controls.Add(Me.txtsoubassement_ct)
        Me.Guna2GroupBox6.Controls.Add(Me.Label139)
        Me.Guna2GroupBox6.Controls.Add(Me.cotype_elec_candiature)
        Me.Guna2GroupBox6.Controls.Add(Me.Label136)
        Me.Guna2GroupBox6.Controls.Add(Me.cosesion_candidat)
        Me.Guna2GroupBox6.Controls.Add(Me.Label138)
        Me.Guna2GroupBox6.Controls.Add(Me.txtId_candiature_Av)
        Me.Guna2GroupBox6.Controls.Add(Me.txtnumero_candidat)
        Me.Guna2GroupBox6.Controls.Add(Me.Guna2ImageButton13)
        Me.Guna2GroupBox6.Controls.Add(Me.Guna2GradientButton11)
        Me.Guna2GroupBox6.Controls.Add(Me.Label134)
        Me.Guna2GroupBox6.Controls.Add(Me.btnValider_candidature)
        Me.Guna2GroupBox6.Controls.Add(Me.Label135)
        Me.Guna2GroupBox6.Controls.Add(Me.panel__photo_candidat)
        Me.Guna2GroupBox6.CustomBorderColor = System.Drawing.Color.SteelBlue
        Me.Guna2GroupBox6.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.Guna2GroupBox6.FillColor = System.Drawing.Color.Transparent
        Me.Guna2GroupBox6.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.Guna2GroupBox6.ForeColor = System.Drawing.Color.Silver
        Me.Guna2GroupBox6.Location = New System.Drawing.Point(392, 210)
        Me.Guna2GroupBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GroupBox6.Name = "Guna2GroupBox6"
        Me.Guna2GroupBox6.Size = New System.Drawing.Size(775, 426)
        Me.Guna2GroupBox6.TabIndex = 269
        Me.Guna2GroupBox6.Tag = " "
        Me.Guna2GroupBox6.Text = "CANDIDATURE"
        Me.Guna2GroupBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_generer_num_candidat
        '
        Me.btn_generer_num_candidat.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.btn_generer_num_candidat.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btn_generer_num_candidat.Image = My.Resources.Resources.add__3_
        Me.btn_generer_num_candidat.ImageOffset = New System.Drawing.Point(0, 0)
        Me.btn_generer_num_candidat.ImageRotate = 0!
        Me.btn_generer_num_candidat.ImageSize = New System.Drawing.Size(30, 30)
        Me.btn_generer_num_candidat.Location = New System.Drawing.Point(511, 238)
        Me.btn_generer_num_candidat.Margin = New System.Windows.Forms.Padding(2)
        Me.btn_generer_num_candidat.Name = "btn_generer_num_candidat"
        Me.btn_generer_num_candidat.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btn_generer_num_candidat.Size = New System.Drawing.Size(52, 42)
        Me.btn_generer_num_candidat.TabIndex = 277
        '
        'btnParcourir_Oubassement
        '
        Me.btnParcourir_Oubassement.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnParcourir_Oubassement.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnParcourir_Oubassement.HoverState.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnParcourir_Oubassement.Image = My.Resources.Resources.new_folder
        Me.btnParcourir_Oubassement.ImageOffset = New System.Drawing.Point(0, 0)
        Me.btnParcourir_Oubassement.ImageRotate = 0!
        Me.btnParcourir_Oubassement.ImageSize = New System.Drawing.Size(20, 20)
        Me.btnParcourir_Oubassement.Location = New System.Drawing.Point(720, 310)
        Me.btnParcourir_Oubassement.Margin = New System.Windows.Forms.Padding(2)
        Me.btnParcourir_Oubassement.Name = "btnParcourir_Oubassement"
        Me.btnParcourir_Oubassement.PressedState.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnParcourir_Oubassement.Size = New System.Drawing.Size(40, 34)
        Me.btnParcourir_Oubassement.TabIndex = 276
        '
        'txtsoubassement_ct
        '
        Me.txtsoubassement_ct.BorderColor = System.Drawing.Color.SlateGray
        Me.txtsoubassement_ct.BorderRadius = 6
        Me.txtsoubassement_ct.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtsoubassement_ct.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtsoubassement_ct.DefaultText = ""
        Me.txtsoubassement_ct.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtsoubassement_ct.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtsoubassement_ct.DisabledState.ForeColor = System.Drawing.Color.DimGray
        Me.txtsoubassement_ct.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtsoubassement_ct.Enabled = False
        Me.txtsoubassement_ct.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtsoubassement_ct.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtsoubassement_ct.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtsoubassement_ct.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtsoubassement_ct.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtsoubassement_ct.Location = New System.Drawing.Point(252, 310)
        Me.txtsoubassement_ct.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtsoubassement_ct.Name = "txtsoubassement_ct"
        Me.txtsoubassement_ct.PlaceholderText = ""
        Me.txtsoubassement_ct.SelectedText = ""
        Me.txtsoubassement_ct.Size = New System.Drawing.Size(450, 42)
        Me.txtsoubassement_ct.TabIndex = 274
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label139.Location = New System.Drawing.Point(251, 286)
        Me.Label139.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(114, 20)
        Me.Label139.TabIndex = 275
        Me.Label139.Text = "Soubassement"
        '
        'cotype_elec_candiature
        '
        Me.cotype_elec_candiature.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cotype_elec_candiature.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.cotype_elec_candiature.BorderColor = System.Drawing.Color.SlateGray
        Me.cotype_elec_candiature.BorderRadius = 6
        Me.cotype_elec_candiature.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.cotype_elec_candiature.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cotype_elec_candiature.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cotype_elec_candiature.Enabled = False
        Me.cotype_elec_candiature.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.cotype_elec_candiature.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cotype_elec_candiature.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cotype_elec_candiature.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.cotype_elec_candiature.ForeColor = System.Drawing.Color.Gainsboro
        Me.cotype_elec_candiature.ItemHeight = 30
        Me.cotype_elec_candiature.Items.AddRange(New Object() {"Batonnier", "Membre du conseil de l'ordre"})
        Me.cotype_elec_candiature.Location = New System.Drawing.Point(252, 155)
        Me.cotype_elec_candiature.Margin = New System.Windows.Forms.Padding(2)
        Me.cotype_elec_candiature.Name = "cotype_elec_candiature"
        Me.cotype_elec_candiature.Size = New System.Drawing.Size(506, 36)
        Me.cotype_elec_candiature.Sorted = True
        Me.cotype_elec_candiature.TabIndex = 273
        '
        'Label136
        '
        Me.Label136.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label136.AutoSize = True
        Me.Label136.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label136.Location = New System.Drawing.Point(249, 132)
        Me.Label136.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(131, 20)
        Me.Label136.TabIndex = 272
        Me.Label136.Text = "Types d'élèctions"
        '
        'cosesion_candidat
        '
        Me.cosesion_candidat.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cosesion_candidat.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.cosesion_candidat.BorderColor = System.Drawing.Color.SlateGray
        Me.cosesion_candidat.BorderRadius = 6
        Me.cosesion_candidat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.cosesion_candidat.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cosesion_candidat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cosesion_candidat.Enabled = False
        Me.cosesion_candidat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.cosesion_candidat.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cosesion_candidat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cosesion_candidat.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.cosesion_candidat.ForeColor = System.Drawing.Color.Gainsboro
        Me.cosesion_candidat.ItemHeight = 30
        Me.cosesion_candidat.Items.AddRange(New Object() {"Vote 2025"})
        Me.cosesion_candidat.Location = New System.Drawing.Point(252, 80)
        Me.cosesion_candidat.Margin = New System.Windows.Forms.Padding(2)
        Me.cosesion_candidat.Name = "cosesion_candidat"
        Me.cosesion_candidat.Size = New System.Drawing.Size(502, 36)
        Me.cosesion_candidat.Sorted = True
        Me.cosesion_candidat.TabIndex = 273
        '
        'Label138
        '
        Me.Label138.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label138.Location = New System.Drawing.Point(249, 58)
        Me.Label138.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(66, 20)
        Me.Label138.TabIndex = 272
        Me.Label138.Text = "Sessions"
        '
        'txtId_candiature_Av
        '
        Me.txtId_candiature_Av.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtId_candiature_Av.AutoSize = True
        Me.txtId_candiature_Av.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId_candiature_Av.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.txtId_candiature_Av.Location = New System.Drawing.Point(26, 21)
        Me.txtId_candiature_Av.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.txtId_candiature_Av.Name = "txtId_candiature_Av"
        Me.txtId_candiature_Av.Size = New System.Drawing.Size(28, 20)
        Me.txtId_candiature_Av.TabIndex = 271
        Me.txtId_candiature_Av.Text = "Id "
        Me.txtId_candiature_Av.Visible = False
        '
        'txtnumero_candidat
        '
        Me.txtnumero_candidat.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnumero_candidat.BorderRadius = 6
        Me.txtnumero_candidat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnumero_candidat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnumero_candidat.DefaultText = ""
        Me.txtnumero_candidat.DisabledState.BorderColor = System.Drawing.Color.Gray
        Me.txtnumero_candidat.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnumero_candidat.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnumero_candidat.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnumero_candidat.Enabled = False
        Me.txtnumero_candidat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnumero_candidat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnumero_candidat.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtnumero_candidat.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnumero_candidat.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnumero_candidat.Location = New System.Drawing.Point(252, 238)
        Me.txtnumero_candidat.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnumero_candidat.Name = "txtnumero_candidat"
        Me.txtnumero_candidat.PlaceholderText = ""
        Me.txtnumero_candidat.SelectedText = ""
        Me.txtnumero_candidat.Size = New System.Drawing.Size(242, 42)
        Me.txtnumero_candidat.TabIndex = 258
        '
        'Guna2ImageButton13
        '
        Me.Guna2ImageButton13.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton13.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton13.Image = My.Resources.Resources.add__3_
        Me.Guna2ImageButton13.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton13.ImageRotate = 0!
        Me.Guna2ImageButton13.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton13.Location = New System.Drawing.Point(708, 8)
        Me.Guna2ImageButton13.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton13.Name = "Guna2ImageButton13"
        Me.Guna2ImageButton13.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton13.Size = New System.Drawing.Size(52, 42)
        Me.Guna2ImageButton13.TabIndex = 270
        '
        'Guna2GradientButton11
        '
        Me.Guna2GradientButton11.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.Guna2GradientButton11.BorderRadius = 8
        Me.Guna2GradientButton11.BorderThickness = 2
        Me.Guna2GradientButton11.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton11.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton11.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton11.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton11.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton11.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton11.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Guna2GradientButton11.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton11.ForeColor = System.Drawing.Color.LightGray
        Me.Guna2GradientButton11.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton11.Image = My.Resources.Resources.back
        Me.Guna2GradientButton11.Location = New System.Drawing.Point(540, 362)
        Me.Guna2GradientButton11.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton11.Name = "Guna2GradientButton11"
        Me.Guna2GradientButton11.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton11.Size = New System.Drawing.Size(162, 41)
        Me.Guna2GradientButton11.TabIndex = 269
        Me.Guna2GradientButton11.Text = "Annuler"
        '
        'Label134
        '
        Me.Label134.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label134.Location = New System.Drawing.Point(18, -40)
        Me.Label134.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(28, 20)
        Me.Label134.TabIndex = 259
        Me.Label134.Text = "Id "
        Me.Label134.Visible = False
        '
        'btnValider_candidature
        '
        Me.btnValider_candidature.BackColor = System.Drawing.Color.Transparent
        Me.btnValider_candidature.BorderColor = System.Drawing.Color.DimGray
        Me.btnValider_candidature.BorderRadius = 8
        Me.btnValider_candidature.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.btnValider_candidature.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.btnValider_candidature.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValider_candidature.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.btnValider_candidature.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.btnValider_candidature.Enabled = False
        Me.btnValider_candidature.FillColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(72, Byte), Integer))
        Me.btnValider_candidature.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.btnValider_candidature.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.btnValider_candidature.ForeColor = System.Drawing.Color.White
        Me.btnValider_candidature.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnValider_candidature.Location = New System.Drawing.Point(319, 362)
        Me.btnValider_candidature.Margin = New System.Windows.Forms.Padding(2)
        Me.btnValider_candidature.Name = "btnValider_candidature"
        Me.btnValider_candidature.PressedColor = System.Drawing.Color.Peru
        Me.btnValider_candidature.Size = New System.Drawing.Size(168, 41)
        Me.btnValider_candidature.TabIndex = 268
        Me.btnValider_candidature.Text = "Valider"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label135.Location = New System.Drawing.Point(252, 210)
        Me.Label135.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(67, 20)
        Me.Label135.TabIndex = 260
        Me.Label135.Text = "Numero"
        '
        'panel__photo_candidat
        '
        Me.panel__photo_candidat.BorderColor = System.Drawing.Color.SteelBlue
        Me.panel__photo_candidat.BorderRadius = 12
        Me.panel__photo_candidat.Controls.Add(Me.Guna2ImageButton17)
        Me.panel__photo_candidat.Controls.Add(Me.Guna2GradientButton28)
        Me.panel__photo_candidat.Controls.Add(Me.photo_candidat)
        Me.panel__photo_candidat.CustomBorderColor = System.Drawing.Color.SteelBlue
        Me.panel__photo_candidat.CustomBorderThickness = New System.Windows.Forms.Padding(0)
        Me.panel__photo_candidat.Enabled = False
        Me.panel__photo_candidat.FillColor = System.Drawing.Color.Transparent
        Me.panel__photo_candidat.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.panel__photo_candidat.ForeColor = System.Drawing.Color.Silver
        Me.panel__photo_candidat.Location = New System.Drawing.Point(20, 76)
        Me.panel__photo_candidat.Margin = New System.Windows.Forms.Padding(2)
        Me.panel__photo_candidat.Name = "panel__photo_candidat"
        Me.panel__photo_candidat.Size = New System.Drawing.Size(214, 228)
        Me.panel__photo_candidat.TabIndex = 267
        Me.panel__photo_candidat.Text = "Photo"
        Me.panel__photo_candidat.TextOffset = New System.Drawing.Point(45, 0)
        '
        'Guna2ImageButton17
        '
        Me.Guna2ImageButton17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2ImageButton17.BackColor = System.Drawing.Color.Transparent
        Me.Guna2ImageButton17.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.Guna2ImageButton17.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton17.Image = My.Resources.Resources.add_photo
        Me.Guna2ImageButton17.ImageOffset = New System.Drawing.Point(0, 0)
        Me.Guna2ImageButton17.ImageRotate = 0!
        Me.Guna2ImageButton17.ImageSize = New System.Drawing.Size(30, 30)
        Me.Guna2ImageButton17.Location = New System.Drawing.Point(161, 188)
        Me.Guna2ImageButton17.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2ImageButton17.Name = "Guna2ImageButton17"
        Me.Guna2ImageButton17.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.Guna2ImageButton17.Size = New System.Drawing.Size(38, 31)
        Me.Guna2ImageButton17.TabIndex = 256
        Me.Guna2ImageButton17.UseTransparentBackground = True
        '
        'Guna2GradientButton28
        '
        Me.Guna2GradientButton28.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Guna2GradientButton28.BackColor = System.Drawing.Color.Transparent
        Me.Guna2GradientButton28.BorderRadius = 12
        Me.Guna2GradientButton28.BorderThickness = 2
        Me.Guna2GradientButton28.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton28.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.Guna2GradientButton28.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton28.DisabledState.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Guna2GradientButton28.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.Guna2GradientButton28.FillColor = System.Drawing.Color.White
        Me.Guna2GradientButton28.FillColor2 = System.Drawing.Color.White
        Me.Guna2GradientButton28.Font = New System.Drawing.Font("Century Gothic", 9.0!)
        Me.Guna2GradientButton28.ForeColor = System.Drawing.Color.Black
        Me.Guna2GradientButton28.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.Guna2GradientButton28.Location = New System.Drawing.Point(-71, 472)
        Me.Guna2GradientButton28.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton28.Name = "Guna2GradientButton28"
        Me.Guna2GradientButton28.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton28.Size = New System.Drawing.Size(349, 46)
        Me.Guna2GradientButton28.TabIndex = 254
        Me.Guna2GradientButton28.Text = "Quitter"
        '
        'photo_candidat
        '
        Me.photo_candidat.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.photo_candidat.BorderRadius = 6
        Me.photo_candidat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.photo_candidat.FillColor = System.Drawing.Color.Transparent
        Me.photo_candidat.Image = My.Resources.Resources.add_user
        Me.photo_candidat.ImageRotate = 0!
        Me.photo_candidat.Location = New System.Drawing.Point(31, 52)
        Me.photo_candidat.Margin = New System.Windows.Forms.Padding(2)
        Me.photo_candidat.Name = "photo_candidat"
        Me.photo_candidat.Size = New System.Drawing.Size(158, 161)
        Me.photo_candidat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.photo_candidat.TabIndex = 51
        Me.photo_candidat.TabStop = False
        '
        'txtstatut_candidat
        '
        Me.txtstatut_candidat.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtstatut_candidat.BorderColor = System.Drawing.Color.SlateGray
        Me.txtstatut_candidat.BorderRadius = 6
        Me.txtstatut_candidat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtstatut_candidat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtstatut_candidat.DefaultText = ""
        Me.txtstatut_candidat.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtstatut_candidat.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtstatut_candidat.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtstatut_candidat.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtstatut_candidat.Enabled = False
        Me.txtstatut_candidat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtstatut_candidat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtstatut_candidat.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtstatut_candidat.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtstatut_candidat.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtstatut_candidat.Location = New System.Drawing.Point(588, 130)
        Me.txtstatut_candidat.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtstatut_candidat.Name = "txtstatut_candidat"
        Me.txtstatut_candidat.PlaceholderText = ""
        Me.txtstatut_candidat.SelectedText = ""
        Me.txtstatut_candidat.Size = New System.Drawing.Size(238, 42)
        Me.txtstatut_candidat.TabIndex = 171
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label21.Location = New System.Drawing.Point(581, 105)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 20)
        Me.Label21.TabIndex = 169
        Me.Label21.Text = "Statut"
        '
        'coSexe_candidat
        '
        Me.coSexe_candidat.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.coSexe_candidat.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.coSexe_candidat.BorderColor = System.Drawing.Color.SlateGray
        Me.coSexe_candidat.BorderRadius = 6
        Me.coSexe_candidat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.coSexe_candidat.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coSexe_candidat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coSexe_candidat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.coSexe_candidat.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coSexe_candidat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coSexe_candidat.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.coSexe_candidat.ForeColor = System.Drawing.Color.White
        Me.coSexe_candidat.ItemHeight = 30
        Me.coSexe_candidat.Items.AddRange(New Object() {"F", "M"})
        Me.coSexe_candidat.Location = New System.Drawing.Point(32, 514)
        Me.coSexe_candidat.Margin = New System.Windows.Forms.Padding(2)
        Me.coSexe_candidat.Name = "coSexe_candidat"
        Me.coSexe_candidat.Size = New System.Drawing.Size(60, 36)
        Me.coSexe_candidat.Sorted = True
        Me.coSexe_candidat.TabIndex = 170
        '
        'Label58
        '
        Me.Label58.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label58.Location = New System.Drawing.Point(28, 489)
        Me.Label58.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(43, 20)
        Me.Label58.TabIndex = 168
        Me.Label58.Text = "Sexe"
        '
        'date_serment_candidat
        '
        Me.date_serment_candidat.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.date_serment_candidat.BorderRadius = 7
        Me.date_serment_candidat.Checked = True
        Me.date_serment_candidat.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.date_serment_candidat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.date_serment_candidat.Location = New System.Drawing.Point(390, 136)
        Me.date_serment_candidat.Margin = New System.Windows.Forms.Padding(2)
        Me.date_serment_candidat.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.date_serment_candidat.MinDate = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.date_serment_candidat.Name = "date_serment_candidat"
        Me.date_serment_candidat.Size = New System.Drawing.Size(176, 36)
        Me.date_serment_candidat.TabIndex = 167
        Me.date_serment_candidat.Value = New Date(2025, 7, 2, 0, 0, 0, 0)
        '
        'Label123
        '
        Me.Label123.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label123.Location = New System.Drawing.Point(848, 105)
        Me.Label123.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(37, 20)
        Me.Label123.TabIndex = 164
        Me.Label123.Text = "Etat"
        '
        'Label127
        '
        Me.Label127.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label127.Location = New System.Drawing.Point(32, 569)
        Me.Label127.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(88, 20)
        Me.Label127.TabIndex = 163
        Me.Label127.Text = "Nationalité"
        '
        'Label128
        '
        Me.Label128.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label128.Location = New System.Drawing.Point(28, 415)
        Me.Label128.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(65, 20)
        Me.Label128.TabIndex = 162
        Me.Label128.Text = "Prénom"
        '
        'Label129
        '
        Me.Label129.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label129.Location = New System.Drawing.Point(28, 338)
        Me.Label129.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(71, 20)
        Me.Label129.TabIndex = 165
        Me.Label129.Text = "Postnom"
        '
        'Label130
        '
        Me.Label130.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label130.Location = New System.Drawing.Point(28, 261)
        Me.Label130.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(43, 20)
        Me.Label130.TabIndex = 161
        Me.Label130.Text = "Nom"
        '
        'Label131
        '
        Me.Label131.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label131.Location = New System.Drawing.Point(386, 112)
        Me.Label131.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(131, 20)
        Me.Label131.TabIndex = 166
        Me.Label131.Text = "Date de serment"
        '
        'Label132
        '
        Me.Label132.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label132.Location = New System.Drawing.Point(28, 188)
        Me.Label132.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(106, 20)
        Me.Label132.TabIndex = 160
        Me.Label132.Text = "Numero ONA"
        '
        'Label133
        '
        Me.Label133.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label133.Location = New System.Drawing.Point(28, 104)
        Me.Label133.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(28, 20)
        Me.Label133.TabIndex = 159
        Me.Label133.Text = "Id "
        '
        'txtEtat_Candidat
        '
        Me.txtEtat_Candidat.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtEtat_Candidat.BorderColor = System.Drawing.Color.SlateGray
        Me.txtEtat_Candidat.BorderRadius = 6
        Me.txtEtat_Candidat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtEtat_Candidat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEtat_Candidat.DefaultText = ""
        Me.txtEtat_Candidat.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtEtat_Candidat.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtEtat_Candidat.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtEtat_Candidat.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtEtat_Candidat.Enabled = False
        Me.txtEtat_Candidat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtEtat_Candidat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEtat_Candidat.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtEtat_Candidat.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtEtat_Candidat.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtEtat_Candidat.Location = New System.Drawing.Point(850, 130)
        Me.txtEtat_Candidat.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtEtat_Candidat.Name = "txtEtat_Candidat"
        Me.txtEtat_Candidat.PlaceholderText = ""
        Me.txtEtat_Candidat.SelectedText = ""
        Me.txtEtat_Candidat.Size = New System.Drawing.Size(238, 42)
        Me.txtEtat_Candidat.TabIndex = 158
        '
        'txtnationalite_candidat
        '
        Me.txtnationalite_candidat.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtnationalite_candidat.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnationalite_candidat.BorderRadius = 6
        Me.txtnationalite_candidat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnationalite_candidat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnationalite_candidat.DefaultText = ""
        Me.txtnationalite_candidat.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnationalite_candidat.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnationalite_candidat.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnationalite_candidat.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnationalite_candidat.Enabled = False
        Me.txtnationalite_candidat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnationalite_candidat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnationalite_candidat.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtnationalite_candidat.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnationalite_candidat.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnationalite_candidat.Location = New System.Drawing.Point(36, 594)
        Me.txtnationalite_candidat.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnationalite_candidat.Name = "txtnationalite_candidat"
        Me.txtnationalite_candidat.PlaceholderText = ""
        Me.txtnationalite_candidat.SelectedText = ""
        Me.txtnationalite_candidat.Size = New System.Drawing.Size(321, 42)
        Me.txtnationalite_candidat.TabIndex = 157
        '
        'txtprenom_candidat
        '
        Me.txtprenom_candidat.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtprenom_candidat.BorderColor = System.Drawing.Color.SlateGray
        Me.txtprenom_candidat.BorderRadius = 6
        Me.txtprenom_candidat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtprenom_candidat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtprenom_candidat.DefaultText = ""
        Me.txtprenom_candidat.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtprenom_candidat.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtprenom_candidat.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtprenom_candidat.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtprenom_candidat.Enabled = False
        Me.txtprenom_candidat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtprenom_candidat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtprenom_candidat.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtprenom_candidat.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtprenom_candidat.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtprenom_candidat.Location = New System.Drawing.Point(31, 440)
        Me.txtprenom_candidat.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtprenom_candidat.Name = "txtprenom_candidat"
        Me.txtprenom_candidat.PlaceholderText = ""
        Me.txtprenom_candidat.SelectedText = ""
        Me.txtprenom_candidat.Size = New System.Drawing.Size(321, 42)
        Me.txtprenom_candidat.TabIndex = 156
        '
        'txtpostnom_candidat
        '
        Me.txtpostnom_candidat.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtpostnom_candidat.BorderColor = System.Drawing.Color.SlateGray
        Me.txtpostnom_candidat.BorderRadius = 6
        Me.txtpostnom_candidat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtpostnom_candidat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtpostnom_candidat.DefaultText = ""
        Me.txtpostnom_candidat.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtpostnom_candidat.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtpostnom_candidat.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtpostnom_candidat.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtpostnom_candidat.Enabled = False
        Me.txtpostnom_candidat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtpostnom_candidat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtpostnom_candidat.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtpostnom_candidat.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtpostnom_candidat.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtpostnom_candidat.Location = New System.Drawing.Point(31, 360)
        Me.txtpostnom_candidat.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtpostnom_candidat.Name = "txtpostnom_candidat"
        Me.txtpostnom_candidat.PlaceholderText = ""
        Me.txtpostnom_candidat.SelectedText = ""
        Me.txtpostnom_candidat.Size = New System.Drawing.Size(321, 42)
        Me.txtpostnom_candidat.TabIndex = 155
        '
        'txtnom_candidat
        '
        Me.txtnom_candidat.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtnom_candidat.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnom_candidat.BorderRadius = 6
        Me.txtnom_candidat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnom_candidat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnom_candidat.DefaultText = ""
        Me.txtnom_candidat.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnom_candidat.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnom_candidat.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnom_candidat.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnom_candidat.Enabled = False
        Me.txtnom_candidat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnom_candidat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnom_candidat.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtnom_candidat.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnom_candidat.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnom_candidat.Location = New System.Drawing.Point(31, 285)
        Me.txtnom_candidat.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnom_candidat.Name = "txtnom_candidat"
        Me.txtnom_candidat.PlaceholderText = ""
        Me.txtnom_candidat.SelectedText = ""
        Me.txtnom_candidat.Size = New System.Drawing.Size(321, 42)
        Me.txtnom_candidat.TabIndex = 154
        '
        'txtnum_ONA_Candidat
        '
        Me.txtnum_ONA_Candidat.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtnum_ONA_Candidat.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnum_ONA_Candidat.BorderRadius = 6
        Me.txtnum_ONA_Candidat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtnum_ONA_Candidat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtnum_ONA_Candidat.DefaultText = ""
        Me.txtnum_ONA_Candidat.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtnum_ONA_Candidat.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnum_ONA_Candidat.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnum_ONA_Candidat.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtnum_ONA_Candidat.Enabled = False
        Me.txtnum_ONA_Candidat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtnum_ONA_Candidat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnum_ONA_Candidat.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtnum_ONA_Candidat.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtnum_ONA_Candidat.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtnum_ONA_Candidat.Location = New System.Drawing.Point(31, 210)
        Me.txtnum_ONA_Candidat.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtnum_ONA_Candidat.Name = "txtnum_ONA_Candidat"
        Me.txtnum_ONA_Candidat.PlaceholderText = ""
        Me.txtnum_ONA_Candidat.SelectedText = ""
        Me.txtnum_ONA_Candidat.Size = New System.Drawing.Size(321, 42)
        Me.txtnum_ONA_Candidat.TabIndex = 153
        '
        'txtid_candidat
        '
        Me.txtid_candidat.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtid_candidat.BorderColor = System.Drawing.Color.SlateGray
        Me.txtid_candidat.BorderRadius = 6
        Me.txtid_candidat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtid_candidat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtid_candidat.DefaultText = ""
        Me.txtid_candidat.DisabledState.BorderColor = System.Drawing.Color.SlateGray
        Me.txtid_candidat.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtid_candidat.DisabledState.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtid_candidat.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtid_candidat.Enabled = False
        Me.txtid_candidat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtid_candidat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtid_candidat.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.txtid_candidat.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtid_candidat.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtid_candidat.Location = New System.Drawing.Point(31, 134)
        Me.txtid_candidat.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtid_candidat.Multiline = True
        Me.txtid_candidat.Name = "txtid_candidat"
        Me.txtid_candidat.PlaceholderText = ""
        Me.txtid_candidat.ReadOnly = True
        Me.txtid_candidat.SelectedText = ""
        Me.txtid_candidat.Size = New System.Drawing.Size(321, 42)
        Me.txtid_candidat.TabIndex = 152
        '
        'Guna2Separator3
        '
        Me.Guna2Separator3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Guna2Separator3.FillColor = System.Drawing.Color.SlateGray
        Me.Guna2Separator3.FillStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Guna2Separator3.Location = New System.Drawing.Point(22, 82)
        Me.Guna2Separator3.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2Separator3.Name = "Guna2Separator3"
        Me.Guna2Separator3.Size = New System.Drawing.Size(1185, 10)
        Me.Guna2Separator3.TabIndex = 151
        '
        'txtrechercher_candidat
        '
        Me.txtrechercher_candidat.BorderColor = System.Drawing.Color.SlateGray
        Me.txtrechercher_candidat.BorderRadius = 6
        Me.txtrechercher_candidat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtrechercher_candidat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtrechercher_candidat.DefaultText = ""
        Me.txtrechercher_candidat.DisabledState.BorderColor = System.Drawing.Color.DimGray
        Me.txtrechercher_candidat.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.txtrechercher_candidat.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrechercher_candidat.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrechercher_candidat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtrechercher_candidat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrechercher_candidat.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtrechercher_candidat.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrechercher_candidat.IconLeft = My.Resources.Resources.Rech
        Me.txtrechercher_candidat.IconLeftOffset = New System.Drawing.Point(10, 0)
        Me.txtrechercher_candidat.IconLeftSize = New System.Drawing.Size(15, 15)
        Me.txtrechercher_candidat.Location = New System.Drawing.Point(31, 28)
        Me.txtrechercher_candidat.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtrechercher_candidat.Name = "txtrechercher_candidat"
        Me.txtrechercher_candidat.PlaceholderForeColor = System.Drawing.Color.DimGray
        Me.txtrechercher_candidat.PlaceholderText = "Rechercher"
        Me.txtrechercher_candidat.SelectedText = ""
        Me.txtrechercher_candidat.Size = New System.Drawing.Size(828, 42)
        Me.txtrechercher_candidat.TabIndex = 150
        '
        'T_Resultat
        '
        Me.T_Resultat.Controls.Add(Me.Guna2Panel7)
        Me.T_Resultat.Location = New System.Drawing.Point(4, 44)
        Me.T_Resultat.Name = "T_Resultat"
        Me.T_Resultat.Padding = New System.Windows.Forms.Padding(3)
        Me.T_Resultat.Size = New System.Drawing.Size(1240, 678)
        Me.T_Resultat.TabIndex = 4
        Me.T_Resultat.Text = "Stat. et Résultat"
        Me.T_Resultat.UseVisualStyleBackColor = True
        '
    End Sub
End Class
