<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLoading
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Guna2WinProgressIndicator1 = New Guna.UI2.WinForms.Guna2WinProgressIndicator()
        Me.ProgressBar1 = New Guna.UI2.WinForms.Guna2ProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Guna2WinProgressIndicator1
        '
        Me.Guna2WinProgressIndicator1.AutoStart = True
        Me.Guna2WinProgressIndicator1.BackColor = System.Drawing.Color.Transparent
        Me.Guna2WinProgressIndicator1.CircleSize = 2.0!
        Me.Guna2WinProgressIndicator1.Location = New System.Drawing.Point(147, 59)
        Me.Guna2WinProgressIndicator1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Guna2WinProgressIndicator1.Name = "Guna2WinProgressIndicator1"
        Me.Guna2WinProgressIndicator1.NumberOfCircles = 12
        Me.Guna2WinProgressIndicator1.ProgressColor = System.Drawing.Color.DodgerBlue
        Me.Guna2WinProgressIndicator1.ShadowDecoration.Color = System.Drawing.Color.DarkGray
        Me.Guna2WinProgressIndicator1.ShadowDecoration.Depth = 15
        Me.Guna2WinProgressIndicator1.ShadowDecoration.Mode = Guna.UI2.WinForms.Enums.ShadowMode.Circle
        Me.Guna2WinProgressIndicator1.Size = New System.Drawing.Size(211, 188)
        Me.Guna2WinProgressIndicator1.TabIndex = 59
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.Transparent
        Me.ProgressBar1.BorderColor = System.Drawing.Color.Transparent
        Me.ProgressBar1.BorderThickness = 3
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.FillColor = System.Drawing.Color.Silver
        Me.ProgressBar1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressBar1.ForeColor = System.Drawing.Color.Gray
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 276)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(2)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.ProgressColor = System.Drawing.Color.MediumTurquoise
        Me.ProgressBar1.ProgressColor2 = System.Drawing.Color.Green
        Me.ProgressBar1.Size = New System.Drawing.Size(505, 29)
        Me.ProgressBar1.TabIndex = 60
        Me.ProgressBar1.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Me.ProgressBar1.UseTransparentBackground = True
        '
        'Timer1
        '
        '
        'FrmLoading
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(505, 305)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Guna2WinProgressIndicator1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmLoading"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmLoading"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Guna2WinProgressIndicator1 As Guna.UI2.WinForms.Guna2WinProgressIndicator
    Friend WithEvents ProgressBar1 As Guna.UI2.WinForms.Guna2ProgressBar
    Friend WithEvents Timer1 As Timer
End Class
