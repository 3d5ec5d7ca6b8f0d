<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmWebcam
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
        Me.Guna2AnimateWindow1 = New Guna.UI2.WinForms.Guna2AnimateWindow(Me.components)
        Me.Guna2DragControl1 = New Guna.UI2.WinForms.Guna2DragControl(Me.components)
        Me.BtnCloseForm = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.btnWebcam = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.photo = New System.Windows.Forms.PictureBox()
        CType(Me.photo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Guna2AnimateWindow1
        '
        Me.Guna2AnimateWindow1.AnimationType = Guna.UI2.WinForms.Guna2AnimateWindow.AnimateWindowType.AW_BLEND
        Me.Guna2AnimateWindow1.Interval = 1500
        Me.Guna2AnimateWindow1.TargetForm = Me
        '
        'Guna2DragControl1
        '
        Me.Guna2DragControl1.DockIndicatorTransparencyValue = 0.6R
        Me.Guna2DragControl1.UseTransparentDrag = True
        '
        'BtnCloseForm
        '
        Me.BtnCloseForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseForm.BackColor = System.Drawing.Color.Transparent
        Me.BtnCloseForm.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.BtnCloseForm.HoverState.ImageSize = New System.Drawing.Size(30, 30)
        Me.BtnCloseForm.Image = My.Resources.Resources.F1
        Me.BtnCloseForm.ImageOffset = New System.Drawing.Point(0, 0)
        Me.BtnCloseForm.ImageRotate = 0!
        Me.BtnCloseForm.ImageSize = New System.Drawing.Size(25, 25)
        Me.BtnCloseForm.Location = New System.Drawing.Point(619, 11)
        Me.BtnCloseForm.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnCloseForm.Name = "BtnCloseForm"
        Me.BtnCloseForm.PressedState.ImageSize = New System.Drawing.Size(30, 30)
        Me.BtnCloseForm.Size = New System.Drawing.Size(58, 53)
        Me.BtnCloseForm.TabIndex = 118
        Me.BtnCloseForm.UseTransparentBackground = True
        '
        'btnWebcam
        '
        Me.btnWebcam.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnWebcam.BackColor = System.Drawing.Color.Transparent
        Me.btnWebcam.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnWebcam.HoverState.ImageSize = New System.Drawing.Size(55, 55)
        Me.btnWebcam.Image = My.Resources.Resources.capture
        Me.btnWebcam.ImageOffset = New System.Drawing.Point(0, 0)
        Me.btnWebcam.ImageRotate = 0!
        Me.btnWebcam.ImageSize = New System.Drawing.Size(50, 50)
        Me.btnWebcam.Location = New System.Drawing.Point(306, 641)
        Me.btnWebcam.Margin = New System.Windows.Forms.Padding(2)
        Me.btnWebcam.Name = "btnWebcam"
        Me.btnWebcam.PressedState.ImageSize = New System.Drawing.Size(45, 45)
        Me.btnWebcam.Size = New System.Drawing.Size(101, 72)
        Me.btnWebcam.TabIndex = 118
        Me.btnWebcam.UseTransparentBackground = True
        '
        'photo
        '
        Me.photo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.photo.BackColor = System.Drawing.Color.Transparent
        Me.photo.Image = My.Resources.Resources.man
        Me.photo.Location = New System.Drawing.Point(41, 36)
        Me.photo.Margin = New System.Windows.Forms.Padding(2)
        Me.photo.Name = "photo"
        Me.photo.Size = New System.Drawing.Size(619, 686)
        Me.photo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.photo.TabIndex = 117
        Me.photo.TabStop = False
        '
        'FrmWebcam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(726, 733)
        Me.Controls.Add(Me.BtnCloseForm)
        Me.Controls.Add(Me.btnWebcam)
        Me.Controls.Add(Me.photo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmWebcam"
        Me.Text = "FrmWebCam"
        CType(Me.photo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnWebcam As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents photo As PictureBox
    Friend WithEvents Guna2AnimateWindow1 As Guna.UI2.WinForms.Guna2AnimateWindow
    Friend WithEvents Guna2DragControl1 As Guna.UI2.WinForms.Guna2DragControl
    Friend WithEvents BtnCloseForm As Guna.UI2.WinForms.Guna2ImageButton
End Class
