<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVerifier_Electeur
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
        Me.components = New System.ComponentModel.Container()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.VerificationControl1 = New DPFP.Gui.Verification.VerificationControl()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnnew_E = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Pic_Qr = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Qr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label2.Location = New System.Drawing.Point(292, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(514, 44)
        Me.Label2.TabIndex = 271
        Me.Label2.Text = "Veuillez scanner votre doigt"
        '
        'VerificationControl1
        '
        Me.VerificationControl1.Active = True
        Me.VerificationControl1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.VerificationControl1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.VerificationControl1.Location = New System.Drawing.Point(484, 247)
        Me.VerificationControl1.Margin = New System.Windows.Forms.Padding(25, 22, 25, 22)
        Me.VerificationControl1.Name = "VerificationControl1"
        Me.VerificationControl1.ReaderSerialNumber = "00000000-0000-0000-0000-000000000000"
        Me.VerificationControl1.Size = New System.Drawing.Size(117, 108)
        Me.VerificationControl1.TabIndex = 273
        '
        'Timer1
        '
        '
        'btnnew_E
        '
        Me.btnnew_E.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnnew_E.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnnew_E.Image = Global.QUAREVAN.My.Resources.Resources.previous
        Me.btnnew_E.ImageOffset = New System.Drawing.Point(0, 0)
        Me.btnnew_E.ImageRotate = 0!
        Me.btnnew_E.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnnew_E.Location = New System.Drawing.Point(28, 27)
        Me.btnnew_E.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnnew_E.Name = "btnnew_E"
        Me.btnnew_E.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnnew_E.Size = New System.Drawing.Size(56, 42)
        Me.btnnew_E.TabIndex = 328
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = Global.QUAREVAN.My.Resources.Resources.fingerprint
        Me.PictureBox1.Location = New System.Drawing.Point(417, 175)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(233, 206)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 272
        Me.PictureBox1.TabStop = False
        '
        'Pic_Qr
        '
        Me.Pic_Qr.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Pic_Qr.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Qr.Location = New System.Drawing.Point(67, 175)
        Me.Pic_Qr.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_Qr.Name = "Pic_Qr"
        Me.Pic_Qr.Size = New System.Drawing.Size(233, 206)
        Me.Pic_Qr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Qr.TabIndex = 329
        Me.Pic_Qr.TabStop = False
        Me.Pic_Qr.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Location = New System.Drawing.Point(398, 149)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(270, 257)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 339
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'FrmVerifier_Electeur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1067, 554)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Pic_Qr)
        Me.Controls.Add(Me.btnnew_E)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.VerificationControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmVerifier_Electeur"
        Me.Text = "FrmVerifier_Electeur"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Qr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents VerificationControl1 As DPFP.Gui.Verification.VerificationControl
    Friend WithEvents btnnew_E As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Pic_Qr As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
End Class
