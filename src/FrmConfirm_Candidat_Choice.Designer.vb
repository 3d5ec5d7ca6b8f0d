<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConfirm_Candidat_Choice
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Panel_Entete = New Guna.UI2.WinForms.Guna2GradientPanel()
        Me.Guna2GradientButton21 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Guna2GradientButton22 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.photo_ = New Guna.UI2.WinForms.Guna2PictureBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Lab_nom = New System.Windows.Forms.Label()
        Me.Lab_idFact = New System.Windows.Forms.Label()
        Me.Lab_Devise_ = New System.Windows.Forms.Label()
        Me.Lab_NumFact = New System.Windows.Forms.Label()
        Me.lab_user = New System.Windows.Forms.Label()
        Me.Panel_Entete.SuspendLayout()
        CType(Me.photo_, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Entete
        '
        Me.Panel_Entete.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Entete.Controls.Add(Me.Guna2GradientButton21)
        Me.Panel_Entete.Controls.Add(Me.Guna2GradientButton22)
        Me.Panel_Entete.Controls.Add(Me.photo_)
        Me.Panel_Entete.Controls.Add(Me.Label111)
        Me.Panel_Entete.Controls.Add(Me.Lab_nom)
        Me.Panel_Entete.Controls.Add(Me.Lab_idFact)
        Me.Panel_Entete.Controls.Add(Me.Lab_Devise_)
        Me.Panel_Entete.Controls.Add(Me.Lab_NumFact)
        Me.Panel_Entete.Controls.Add(Me.lab_user)
        Me.Panel_Entete.FillColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(57, Byte), Integer))
        Me.Panel_Entete.FillColor2 = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.Panel_Entete.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Entete.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel_Entete.Name = "Panel_Entete"
        Me.Panel_Entete.Size = New System.Drawing.Size(538, 423)
        Me.Panel_Entete.TabIndex = 3
        '
        'Guna2GradientButton21
        '
        Me.Guna2GradientButton21.Anchor = System.Windows.Forms.AnchorStyles.None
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
        Me.Guna2GradientButton21.Font = New System.Drawing.Font("Century Gothic", 14.0!)
        Me.Guna2GradientButton21.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton21.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton21.Location = New System.Drawing.Point(279, 354)
        Me.Guna2GradientButton21.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton21.Name = "Guna2GradientButton21"
        Me.Guna2GradientButton21.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton21.Size = New System.Drawing.Size(119, 58)
        Me.Guna2GradientButton21.TabIndex = 105
        Me.Guna2GradientButton21.Text = "NON"
        '
        'Guna2GradientButton22
        '
        Me.Guna2GradientButton22.Anchor = System.Windows.Forms.AnchorStyles.None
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
        Me.Guna2GradientButton22.Font = New System.Drawing.Font("Century Gothic", 14.0!)
        Me.Guna2GradientButton22.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton22.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton22.Location = New System.Drawing.Point(145, 354)
        Me.Guna2GradientButton22.Margin = New System.Windows.Forms.Padding(2)
        Me.Guna2GradientButton22.Name = "Guna2GradientButton22"
        Me.Guna2GradientButton22.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton22.Size = New System.Drawing.Size(119, 58)
        Me.Guna2GradientButton22.TabIndex = 106
        Me.Guna2GradientButton22.Text = "OUI"
        '
        'photo_
        '
        Me.photo_.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.photo_.BackColor = System.Drawing.Color.Transparent
        Me.photo_.BorderRadius = 6
        Me.photo_.Cursor = System.Windows.Forms.Cursors.Hand
        Me.photo_.FillColor = System.Drawing.Color.Transparent
        Me.photo_.Image = Global.QUAREVAN.My.Resources.Resources.add_user
        Me.photo_.ImageRotate = 0!
        Me.photo_.Location = New System.Drawing.Point(184, 24)
        Me.photo_.Margin = New System.Windows.Forms.Padding(2)
        Me.photo_.Name = "photo_"
        Me.photo_.Size = New System.Drawing.Size(183, 179)
        Me.photo_.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.photo_.TabIndex = 135
        Me.photo_.TabStop = False
        '
        'Label111
        '
        Me.Label111.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.White
        Me.Label111.Location = New System.Drawing.Point(35, 216)
        Me.Label111.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(466, 21)
        Me.Label111.TabIndex = 134
        Me.Label111.Text = "Voulez-vous confirmer votre choix pour le(la) candidat(e) ?"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_nom
        '
        Me.Lab_nom.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lab_nom.BackColor = System.Drawing.Color.Transparent
        Me.Lab_nom.Font = New System.Drawing.Font("Century Gothic", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_nom.ForeColor = System.Drawing.Color.SteelBlue
        Me.Lab_nom.Location = New System.Drawing.Point(0, 246)
        Me.Lab_nom.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_nom.Name = "Lab_nom"
        Me.Lab_nom.Size = New System.Drawing.Size(536, 75)
        Me.Lab_nom.TabIndex = 133
        Me.Lab_nom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_idFact
        '
        Me.Lab_idFact.AutoSize = True
        Me.Lab_idFact.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_idFact.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_idFact.Location = New System.Drawing.Point(898, 9)
        Me.Lab_idFact.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_idFact.Name = "Lab_idFact"
        Me.Lab_idFact.Size = New System.Drawing.Size(74, 17)
        Me.Lab_idFact.TabIndex = 41
        Me.Lab_idFact.Text = "Lab_idFact"
        Me.Lab_idFact.Visible = False
        '
        'Lab_Devise_
        '
        Me.Lab_Devise_.AutoSize = True
        Me.Lab_Devise_.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Devise_.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_Devise_.Location = New System.Drawing.Point(810, 17)
        Me.Lab_Devise_.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_Devise_.Name = "Lab_Devise_"
        Me.Lab_Devise_.Size = New System.Drawing.Size(77, 17)
        Me.Lab_Devise_.TabIndex = 41
        Me.Lab_Devise_.Text = "Lab_Devise"
        Me.Lab_Devise_.Visible = False
        '
        'Lab_NumFact
        '
        Me.Lab_NumFact.AutoSize = True
        Me.Lab_NumFact.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_NumFact.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_NumFact.Location = New System.Drawing.Point(714, 9)
        Me.Lab_NumFact.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_NumFact.Name = "Lab_NumFact"
        Me.Lab_NumFact.Size = New System.Drawing.Size(90, 17)
        Me.Lab_NumFact.TabIndex = 41
        Me.Lab_NumFact.Text = "Lab_NumFact"
        Me.Lab_NumFact.Visible = False
        '
        'lab_user
        '
        Me.lab_user.AutoSize = True
        Me.lab_user.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lab_user.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.lab_user.Location = New System.Drawing.Point(646, 15)
        Me.lab_user.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lab_user.Name = "lab_user"
        Me.lab_user.Size = New System.Drawing.Size(44, 17)
        Me.lab_user.TabIndex = 41
        Me.lab_user.Text = "idUser"
        Me.lab_user.Visible = False
        '
        'FrmConfirm_Candidat_Choice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(537, 422)
        Me.Controls.Add(Me.Panel_Entete)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmConfirm_Candidat_Choice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmConfirm_Candidat_Choice"
        Me.Panel_Entete.ResumeLayout(False)
        Me.Panel_Entete.PerformLayout()
        CType(Me.photo_, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel_Entete As Guna.UI2.WinForms.Guna2GradientPanel
    Friend WithEvents Lab_idFact As Label
    Friend WithEvents Lab_Devise_ As Label
    Friend WithEvents Lab_NumFact As Label
    Friend WithEvents lab_user As Label
    Friend WithEvents Guna2GradientButton21 As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents Guna2GradientButton22 As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents Lab_nom As Label
    Friend WithEvents Label111 As Label
    Friend WithEvents photo_ As Guna.UI2.WinForms.Guna2PictureBox
End Class
