<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConfirm_MultiCandidat_Choice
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
        Me.Guna2GradientButton21 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Guna2GradientButton22 = New Guna.UI2.WinForms.Guna2GradientButton()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ListView_candidat = New System.Windows.Forms.ListView()
        Me.SuspendLayout()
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
        Me.Guna2GradientButton21.Font = New System.Drawing.Font("Century Gothic", 14.0!)
        Me.Guna2GradientButton21.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton21.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton21.Location = New System.Drawing.Point(564, 560)
        Me.Guna2GradientButton21.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Guna2GradientButton21.Name = "Guna2GradientButton21"
        Me.Guna2GradientButton21.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton21.Size = New System.Drawing.Size(159, 71)
        Me.Guna2GradientButton21.TabIndex = 107
        Me.Guna2GradientButton21.Text = "NON"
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
        Me.Guna2GradientButton22.Font = New System.Drawing.Font("Century Gothic", 14.0!)
        Me.Guna2GradientButton22.ForeColor = System.Drawing.Color.White
        Me.Guna2GradientButton22.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Guna2GradientButton22.Location = New System.Drawing.Point(385, 560)
        Me.Guna2GradientButton22.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Guna2GradientButton22.Name = "Guna2GradientButton22"
        Me.Guna2GradientButton22.PressedColor = System.Drawing.Color.Peru
        Me.Guna2GradientButton22.Size = New System.Drawing.Size(159, 71)
        Me.Guna2GradientButton22.TabIndex = 108
        Me.Guna2GradientButton22.Text = "OUI"
        '
        'Label111
        '
        Me.Label111.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Font = New System.Drawing.Font("Century Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.White
        Me.Label111.Location = New System.Drawing.Point(203, 52)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(692, 31)
        Me.Label111.TabIndex = 135
        Me.Label111.Text = "Voulez-vous confirmer votre choix pour des candidats ?"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(180, 170)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ListView_candidat
        '
        Me.ListView_candidat.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid
        Me.ListView_candidat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView_candidat.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.ListView_candidat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListView_candidat.Font = New System.Drawing.Font("Century Gothic", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListView_candidat.ForeColor = System.Drawing.Color.LightGray
        Me.ListView_candidat.FullRowSelect = True
        Me.ListView_candidat.HideSelection = False
        Me.ListView_candidat.LargeImageList = Me.ImageList1
        Me.ListView_candidat.Location = New System.Drawing.Point(135, 148)
        Me.ListView_candidat.Margin = New System.Windows.Forms.Padding(2)
        Me.ListView_candidat.Name = "ListView_candidat"
        Me.ListView_candidat.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ListView_candidat.ShowItemToolTips = True
        Me.ListView_candidat.Size = New System.Drawing.Size(822, 354)
        Me.ListView_candidat.SmallImageList = Me.ImageList1
        Me.ListView_candidat.TabIndex = 137
        Me.ListView_candidat.UseCompatibleStateImageBehavior = False
        '
        'FrmConfirm_MultiCandidat_Choice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1108, 712)
        Me.Controls.Add(Me.ListView_candidat)
        Me.Controls.Add(Me.Label111)
        Me.Controls.Add(Me.Guna2GradientButton21)
        Me.Controls.Add(Me.Guna2GradientButton22)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmConfirm_MultiCandidat_Choice"
        Me.Text = "FrmConfirm_MultiCandidat_Choice"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Guna2GradientButton21 As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents Guna2GradientButton22 As Guna.UI2.WinForms.Guna2GradientButton
    Friend WithEvents Label111 As Label
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents ListView_candidat As ListView
End Class
