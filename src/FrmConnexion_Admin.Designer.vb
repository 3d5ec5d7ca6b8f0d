<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConnexion_Admin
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
        Me.txtLogin = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtPassword = New Guna.UI2.WinForms.Guna2TextBox()
        Me.btnConnexion = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.btnEmpreinte = New Guna.UI2.WinForms.Guna2GradientButton()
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
        Me.Label1.Text = "Administrateur"
        '
        'txtLogin
        '
        Me.txtLogin.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtLogin.BorderRadius = 6
        Me.txtLogin.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtLogin.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.txtLogin.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtLogin.Location = New System.Drawing.Point(220, 140)
        Me.txtLogin.Name = "txtLogin"
        Me.txtLogin.PlaceholderText = "Login"
        Me.txtLogin.Size = New System.Drawing.Size(360, 40)
        Me.txtLogin.TabIndex = 0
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
        'btnEmpreinte
        '
        Me.btnEmpreinte.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnEmpreinte.BorderRadius = 6
        Me.btnEmpreinte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEmpreinte.FillColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnEmpreinte.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnEmpreinte.ForeColor = System.Drawing.Color.White
        Me.btnEmpreinte.Location = New System.Drawing.Point(220, 310)
        Me.btnEmpreinte.Name = "btnEmpreinte"
        Me.btnEmpreinte.Size = New System.Drawing.Size(360, 42)
        Me.btnEmpreinte.TabIndex = 3
        Me.btnEmpreinte.Text = "Empreinte digitale"
        '
        'FrmConnexion_Admin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(800, 560)
        Me.Controls.Add(Me.btnEmpreinte)
        Me.Controls.Add(Me.btnConnexion)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtLogin)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmConnexion_Admin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmConnexion_Admin"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLogin As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtPassword As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents btnConnexion As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents btnEmpreinte As Guna.UI2.WinForms.Guna2GradientButton
End Class
