<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmScanner_card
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
        Me.txtrechercher = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lab_Message = New System.Windows.Forms.Label()
        Me.Lab_idavocat = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnnew_E = New Guna.UI2.WinForms.Guna2ImageButton()
        Me.TimerFocus = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtrechercher
        '
        Me.txtrechercher.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtrechercher.BorderColor = System.Drawing.Color.SlateGray
        Me.txtrechercher.BorderRadius = 6
        Me.txtrechercher.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.txtrechercher.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtrechercher.DefaultText = ""
        Me.txtrechercher.DisabledState.BorderColor = System.Drawing.Color.Gray
        Me.txtrechercher.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtrechercher.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrechercher.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtrechercher.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.txtrechercher.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrechercher.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.txtrechercher.ForeColor = System.Drawing.Color.Gainsboro
        Me.txtrechercher.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtrechercher.Location = New System.Drawing.Point(254, 716)
        Me.txtrechercher.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.txtrechercher.Name = "txtrechercher"
        Me.txtrechercher.PlaceholderText = ""
        Me.txtrechercher.SelectedText = ""
        Me.txtrechercher.Size = New System.Drawing.Size(576, 42)
        Me.txtrechercher.TabIndex = 336
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label2.Location = New System.Drawing.Point(205, -2)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(688, 44)
        Me.Label2.TabIndex = 339
        Me.Label2.Text = "Veuillez scanner votre carte d'avocat"
        Me.Label2.Visible = False
        '
        'Lab_Message
        '
        Me.Lab_Message.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Lab_Message.BackColor = System.Drawing.Color.Transparent
        Me.Lab_Message.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_Message.ForeColor = System.Drawing.Color.Red
        Me.Lab_Message.Location = New System.Drawing.Point(11, 72)
        Me.Lab_Message.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lab_Message.Name = "Lab_Message"
        Me.Lab_Message.Size = New System.Drawing.Size(1042, 130)
        Me.Lab_Message.TabIndex = 342
        Me.Lab_Message.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lab_idavocat
        '
        Me.Lab_idavocat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lab_idavocat.AutoSize = True
        Me.Lab_idavocat.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lab_idavocat.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Lab_idavocat.Location = New System.Drawing.Point(757, 482)
        Me.Lab_idavocat.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Lab_idavocat.Name = "Lab_idavocat"
        Me.Lab_idavocat.Size = New System.Drawing.Size(112, 20)
        Me.Lab_idavocat.TabIndex = 343
        Me.Lab_idavocat.Text = "Lab_idavocat"
        Me.Lab_idavocat.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.credit_card_ezgif_com_gif_maker
        Me.PictureBox2.Location = New System.Drawing.Point(397, 224)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(270, 257)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 338
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.credit_card_ezgif_com_gif_maker
        Me.PictureBox1.Location = New System.Drawing.Point(416, 228)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(242, 217)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 338
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'btnnew_E
        '
        Me.btnnew_E.CheckedState.ImageSize = New System.Drawing.Size(64, 64)
        Me.btnnew_E.HoverState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnnew_E.Image = My.Resources.previous
        Me.btnnew_E.ImageOffset = New System.Drawing.Point(0, 0)
        Me.btnnew_E.ImageRotate = 0!
        Me.btnnew_E.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnnew_E.Location = New System.Drawing.Point(43, 24)
        Me.btnnew_E.Margin = New System.Windows.Forms.Padding(2)
        Me.btnnew_E.Name = "btnnew_E"
        Me.btnnew_E.PressedState.ImageSize = New System.Drawing.Size(35, 35)
        Me.btnnew_E.Size = New System.Drawing.Size(56, 42)
        Me.btnnew_E.TabIndex = 331
        '
        'TimerFocus
        '
        '
        'FrmScanner_card
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1066, 716)
        Me.Controls.Add(Me.Lab_idavocat)
        Me.Controls.Add(Me.Lab_Message)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txtrechercher)
        Me.Controls.Add(Me.btnnew_E)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FrmScanner_card"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmScanner_card"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnnew_E As Guna.UI2.WinForms.Guna2ImageButton
    Friend WithEvents txtrechercher As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Lab_Message As Label
    Friend WithEvents Lab_idavocat As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents TimerFocus As Timer
End Class
