<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStat_Vote_direct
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
        Me.BtnCloseForm = New Guna.UI2.WinForms.Guna2Button()
        Me.coType_elec_resultat = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.wvVote = New Microsoft.Web.WebView2.WinForms.WebView2()
        Me.lblTitre = New System.Windows.Forms.Label()
        Me.lvVotes = New System.Windows.Forms.ListView()
        Me.flpVotes = New System.Windows.Forms.FlowLayoutPanel()
        CType(Me.wvVote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnCloseForm
        '
        Me.BtnCloseForm.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCloseForm.BackColor = System.Drawing.Color.Transparent
        Me.BtnCloseForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCloseForm.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCloseForm.DisabledState.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnCloseForm.DisabledState.CustomBorderColor = System.Drawing.Color.DarkGray
        Me.BtnCloseForm.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.BtnCloseForm.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.BtnCloseForm.FillColor = System.Drawing.Color.Transparent
        Me.BtnCloseForm.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BtnCloseForm.ForeColor = System.Drawing.Color.White
        Me.BtnCloseForm.Image = My.Resources.Resources.bouton_fermer__1_
        Me.BtnCloseForm.ImageSize = New System.Drawing.Size(30, 30)
        Me.BtnCloseForm.Location = New System.Drawing.Point(1031, 18)
        Me.BtnCloseForm.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnCloseForm.Name = "BtnCloseForm"
        Me.BtnCloseForm.Size = New System.Drawing.Size(64, 58)
        Me.BtnCloseForm.TabIndex = 25
        '
        'coType_elec_resultat
        '
        Me.coType_elec_resultat.BackColor = System.Drawing.Color.White
        Me.coType_elec_resultat.BorderColor = System.Drawing.Color.SlateGray
        Me.coType_elec_resultat.BorderRadius = 6
        Me.coType_elec_resultat.BorderStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.coType_elec_resultat.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.coType_elec_resultat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.coType_elec_resultat.FillColor = System.Drawing.Color.FromArgb(CType(CType(19, Byte), Integer), CType(CType(23, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.coType_elec_resultat.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coType_elec_resultat.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.coType_elec_resultat.Font = New System.Drawing.Font("Segoe UI", 13.0!, System.Drawing.FontStyle.Bold)
        Me.coType_elec_resultat.ForeColor = System.Drawing.Color.Gainsboro
        Me.coType_elec_resultat.ItemHeight = 30
        Me.coType_elec_resultat.Items.AddRange(New Object() {"Batonnier", "Membre du conseil de l'ordre"})
        Me.coType_elec_resultat.Location = New System.Drawing.Point(49, 109)
        Me.coType_elec_resultat.Margin = New System.Windows.Forms.Padding(2)
        Me.coType_elec_resultat.Name = "coType_elec_resultat"
        Me.coType_elec_resultat.Size = New System.Drawing.Size(364, 36)
        Me.coType_elec_resultat.Sorted = True
        Me.coType_elec_resultat.TabIndex = 276
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Century Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.Location = New System.Drawing.Point(50, 85)
        Me.Label115.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(150, 21)
        Me.Label115.TabIndex = 275
        Me.Label115.Text = "Types d'éléctions"
        '
        'Timer1
        '
        '
        'wvVote
        '
        Me.wvVote.AllowExternalDrop = True
        Me.wvVote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.wvVote.CreationProperties = Nothing
        Me.wvVote.DefaultBackgroundColor = System.Drawing.Color.White
        Me.wvVote.Location = New System.Drawing.Point(986, 119)
        Me.wvVote.Name = "wvVote"
        Me.wvVote.Size = New System.Drawing.Size(122, 37)
        Me.wvVote.TabIndex = 277
        Me.wvVote.Visible = False
        Me.wvVote.ZoomFactor = 1.0R
        '
        'lblTitre
        '
        Me.lblTitre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitre.Font = New System.Drawing.Font("Century Gothic", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(136, 18)
        Me.lblTitre.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(781, 63)
        Me.lblTitre.TabIndex = 275
        Me.lblTitre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lvVotes
        '
        Me.lvVotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvVotes.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lvVotes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvVotes.HideSelection = False
        Me.lvVotes.Location = New System.Drawing.Point(49, 162)
        Me.lvVotes.MultiSelect = False
        Me.lvVotes.Name = "lvVotes"
        Me.lvVotes.Size = New System.Drawing.Size(1029, 47)
        Me.lvVotes.TabIndex = 278
        Me.lvVotes.UseCompatibleStateImageBehavior = False
        '
        'flpVotes
        '
        Me.flpVotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.flpVotes.Location = New System.Drawing.Point(54, 265)
        Me.flpVotes.Name = "flpVotes"
        Me.flpVotes.Size = New System.Drawing.Size(1054, 370)
        Me.flpVotes.TabIndex = 279
        '
        'FrmStat_Vote_direct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1145, 697)
        Me.Controls.Add(Me.flpVotes)
        Me.Controls.Add(Me.lvVotes)
        Me.Controls.Add(Me.wvVote)
        Me.Controls.Add(Me.coType_elec_resultat)
        Me.Controls.Add(Me.lblTitre)
        Me.Controls.Add(Me.Label115)
        Me.Controls.Add(Me.BtnCloseForm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmStat_Vote_direct"
        Me.Text = "FrmStat_Vote_direct"
        CType(Me.wvVote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BtnCloseForm As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents coType_elec_resultat As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents wvVote As Microsoft.Web.WebView2.WinForms.WebView2
    Friend WithEvents lblTitre As Label
    Friend WithEvents lvVotes As ListView
    Friend WithEvents flpVotes As FlowLayoutPanel
End Class
