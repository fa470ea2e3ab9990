<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_nouveauMateriel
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
        Me.btnAjouter = New System.Windows.Forms.Button()
        Me.btnAnnuler = New System.Windows.Forms.Button()
        Me.lbl_type = New System.Windows.Forms.Label()
        Me.lbl_taille = New System.Windows.Forms.Label()
        Me.tbTaille = New System.Windows.Forms.TextBox()
        Me.lbl_cm = New System.Windows.Forms.Label()
        Me.lbl_marque = New System.Windows.Forms.Label()
        Me.tbMarque = New System.Windows.Forms.TextBox()
        Me.cbbType = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'btnAjouter
        '
        Me.btnAjouter.Location = New System.Drawing.Point(209, 140)
        Me.btnAjouter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnAjouter.Name = "btnAjouter"
        Me.btnAjouter.Size = New System.Drawing.Size(100, 37)
        Me.btnAjouter.TabIndex = 5
        Me.btnAjouter.Text = "A&jouter"
        Me.btnAjouter.UseVisualStyleBackColor = True
        '
        'btnAnnuler
        '
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(89, 140)
        Me.btnAnnuler.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(100, 37)
        Me.btnAnnuler.TabIndex = 4
        Me.btnAnnuler.Text = "&Annuler"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'lbl_type
        '
        Me.lbl_type.AutoSize = True
        Me.lbl_type.Location = New System.Drawing.Point(16, 32)
        Me.lbl_type.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_type.Name = "lbl_type"
        Me.lbl_type.Size = New System.Drawing.Size(48, 17)
        Me.lbl_type.TabIndex = 2
        Me.lbl_type.Text = "Type :"
        '
        'lbl_taille
        '
        Me.lbl_taille.AutoSize = True
        Me.lbl_taille.Location = New System.Drawing.Point(16, 97)
        Me.lbl_taille.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_taille.Name = "lbl_taille"
        Me.lbl_taille.Size = New System.Drawing.Size(50, 17)
        Me.lbl_taille.TabIndex = 4
        Me.lbl_taille.Text = "Taille :"
        '
        'tbTaille
        '
        Me.tbTaille.Location = New System.Drawing.Point(89, 94)
        Me.tbTaille.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbTaille.Name = "tbTaille"
        Me.tbTaille.Size = New System.Drawing.Size(99, 22)
        Me.tbTaille.TabIndex = 3
        '
        'lbl_cm
        '
        Me.lbl_cm.AutoSize = True
        Me.lbl_cm.Location = New System.Drawing.Point(197, 97)
        Me.lbl_cm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_cm.Name = "lbl_cm"
        Me.lbl_cm.Size = New System.Drawing.Size(26, 17)
        Me.lbl_cm.TabIndex = 6
        Me.lbl_cm.Text = "cm"
        '
        'lbl_marque
        '
        Me.lbl_marque.AutoSize = True
        Me.lbl_marque.Location = New System.Drawing.Point(16, 65)
        Me.lbl_marque.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_marque.Name = "lbl_marque"
        Me.lbl_marque.Size = New System.Drawing.Size(64, 17)
        Me.lbl_marque.TabIndex = 7
        Me.lbl_marque.Text = "Marque :"
        '
        'tbMarque
        '
        Me.tbMarque.Location = New System.Drawing.Point(89, 62)
        Me.tbMarque.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbMarque.Name = "tbMarque"
        Me.tbMarque.Size = New System.Drawing.Size(219, 22)
        Me.tbMarque.TabIndex = 2
        '
        'cbbType
        '
        Me.cbbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbType.FormattingEnabled = True
        Me.cbbType.Items.AddRange(New Object() {"Paddle", "Planche", "Voile"})
        Me.cbbType.Location = New System.Drawing.Point(89, 28)
        Me.cbbType.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbbType.Name = "cbbType"
        Me.cbbType.Size = New System.Drawing.Size(132, 24)
        Me.cbbType.TabIndex = 1
        '
        'frm_nouveauMateriel
        '
        Me.AcceptButton = Me.btnAjouter
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnuler
        Me.ClientSize = New System.Drawing.Size(320, 187)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbbType)
        Me.Controls.Add(Me.tbMarque)
        Me.Controls.Add(Me.lbl_marque)
        Me.Controls.Add(Me.lbl_cm)
        Me.Controls.Add(Me.tbTaille)
        Me.Controls.Add(Me.lbl_taille)
        Me.Controls.Add(Me.lbl_type)
        Me.Controls.Add(Me.btnAnnuler)
        Me.Controls.Add(Me.btnAjouter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximumSize = New System.Drawing.Size(342, 238)
        Me.MinimumSize = New System.Drawing.Size(342, 238)
        Me.Name = "frm_nouveauMateriel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nouveau matériel"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAjouter As System.Windows.Forms.Button
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents lbl_type As System.Windows.Forms.Label
    Friend WithEvents lbl_taille As System.Windows.Forms.Label
    Friend WithEvents tbTaille As System.Windows.Forms.TextBox
    Friend WithEvents lbl_cm As System.Windows.Forms.Label
    Friend WithEvents lbl_marque As System.Windows.Forms.Label
    Friend WithEvents tbMarque As System.Windows.Forms.TextBox
    Friend WithEvents cbbType As System.Windows.Forms.ComboBox
End Class
