<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConnexion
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEmail = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtPassword = New Guna.UI2.WinForms.Guna2TextBox()
        Me.btnConnexion = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCode = New Guna.UI2.WinForms.Guna2TextBox()
        Me.btnReabonner = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 22.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(220, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Connexion"
        '
        'txtEmail
        '
        Me.txtEmail.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtEmail.BorderRadius = 6
        Me.txtEmail.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txtEmail.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtEmail.Location = New System.Drawing.Point(220, 140)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.PlaceholderText = "Adresse e-mail"
        Me.txtEmail.Size = New System.Drawing.Size(360, 40)
        Me.txtEmail.TabIndex = 0
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPassword.BorderRadius = 6
        Me.txtPassword.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtPassword.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txtPassword.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtPassword.Location = New System.Drawing.Point(220, 195)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PlaceholderText = "Mot de passe"
        Me.txtPassword.Size = New System.Drawing.Size(360, 40)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'btnConnexion
        '
        Me.btnConnexion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnConnexion.BorderRadius = 6
        Me.btnConnexion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConnexion.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnConnexion.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnConnexion.ForeColor = System.Drawing.Color.White
        Me.btnConnexion.Location = New System.Drawing.Point(220, 255)
        Me.btnConnexion.Name = "btnConnexion"
        Me.btnConnexion.Size = New System.Drawing.Size(360, 42)
        Me.btnConnexion.TabIndex = 2
        Me.btnConnexion.Text = "Se connecter"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label2.Location = New System.Drawing.Point(220, 345)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Code de réabonnement reçu"
        '
        'txtCode
        '
        Me.txtCode.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtCode.BorderRadius = 6
        Me.txtCode.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtCode.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txtCode.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtCode.Location = New System.Drawing.Point(220, 375)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.PlaceholderText = "Code"
        Me.txtCode.Size = New System.Drawing.Size(360, 40)
        Me.txtCode.TabIndex = 3
        '
        'btnReabonner
        '
        Me.btnReabonner.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnReabonner.BorderRadius = 6
        Me.btnReabonner.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReabonner.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnReabonner.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnReabonner.ForeColor = System.Drawing.Color.White
        Me.btnReabonner.Location = New System.Drawing.Point(220, 430)
        Me.btnReabonner.Name = "btnReabonner"
        Me.btnReabonner.Size = New System.Drawing.Size(360, 42)
        Me.btnReabonner.TabIndex = 4
        Me.btnReabonner.Text = "Se réabonner"
        '
        'FrmConnexion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(800, 560)
        Me.Controls.Add(Me.btnReabonner)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnConnexion)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmConnexion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmConnexion"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtPassword As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents btnConnexion As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCode As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents btnReabonner As Guna.UI2.WinForms.Guna2GradientButton
End Class
