<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmCategorieVote
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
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
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Guna2GradientButton22 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Guna2GradientButton21 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.btnnew_E = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.SuspendLayout()
        '
        'Label111
        '
        Me.Label111.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Font = New System.Drawing.Font("Century Gothic", 26.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.White
        Me.Label111.Location = New System.Drawing.Point(295, 67)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(246, 55)
        Me.Label111.TabIndex = 138
        Me.Label111.Text = "Qui vote ?"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Guna2GradientButton22.Location = New System.Drawing.Point(178, 213)
        Me.Guna2GradientButton22.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Guna2GradientButton22.Name = "Guna2GradientButton22"
        Me.Guna2GradientButton22.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton22.Size = New System.Drawing.Size(483, 71)
        Me.Guna2GradientButton22.TabIndex = 136
        Me.Guna2GradientButton22.Text = "JE VOTE MOI-MEME"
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
        Me.Guna2GradientButton21.Location = New System.Drawing.Point(178, 320)
        Me.Guna2GradientButton21.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Guna2GradientButton21.Name = "Guna2GradientButton21"
        Me.Guna2GradientButton21.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton21.Size = New System.Drawing.Size(483, 71)
        Me.Guna2GradientButton21.TabIndex = 135
        Me.Guna2GradientButton21.Text = "JE VOTE PAR PROCURATION"
        '
        'btnnew_E
        '
        Me.btnnew_E.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnnew_E.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnnew_E.Image = My.Resources.Resources.previous
        Me.btnnew_E.ImageOffset = New System.Drawing.Point(0, 0)
        Me.btnnew_E.ImageRotate = 0!
        Me.btnnew_E.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnnew_E.Location = New System.Drawing.Point(45, 28)
        Me.btnnew_E.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnnew_E.Name = "btnnew_E"
        Me.btnnew_E.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnnew_E.Size = New System.Drawing.Size(56, 42)
        Me.btnnew_E.TabIndex = 329
        '
        'FrmCategorieVote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(832, 464)
        Me.Controls.Add(Me.btnnew_E)
        Me.Controls.Add(Me.Guna2GradientButton21)
        Me.Controls.Add(Me.Guna2GradientButton22)
        Me.Controls.Add(Me.Label111)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmCategorieVote"
        Me.Text = "FrmCategorieVote"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Guna2GradientButton22 As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents Guna2GradientButton21 As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents btnnew_E As Guna.UI2.WinForms.Guna2ImageButton
End Class
