<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_nouveauClient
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
        Me.tbMail = New System.Windows.Forms.TextBox()
        Me.lblMail = New System.Windows.Forms.Label()
        Me.tbTelephone = New System.Windows.Forms.TextBox()
        Me.lblTelephone = New System.Windows.Forms.Label()
        Me.tbAdresse = New System.Windows.Forms.TextBox()
        Me.lblAdresse = New System.Windows.Forms.Label()
        Me.tbPrenom = New System.Windows.Forms.TextBox()
        Me.tbNom = New System.Windows.Forms.TextBox()
        Me.lblPrenom = New System.Windows.Forms.Label()
        Me.lblNom = New System.Windows.Forms.Label()
        Me.btnAnnuler = New System.Windows.Forms.Button()
        Me.btnEnregistrer = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'tbMail
        '
        Me.tbMail.Location = New System.Drawing.Point(89, 112)
        Me.tbMail.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbMail.Name = "tbMail"
        Me.tbMail.Size = New System.Drawing.Size(339, 22)
        Me.tbMail.TabIndex = 5
        '
        'lblMail
        '
        Me.lblMail.AutoSize = True
        Me.lblMail.Location = New System.Drawing.Point(4, 116)
        Me.lblMail.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(47, 17)
        Me.lblMail.TabIndex = 24
        Me.lblMail.Text = "E-mail"
        '
        'tbTelephone
        '
        Me.tbTelephone.Location = New System.Drawing.Point(89, 80)
        Me.tbTelephone.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbTelephone.Name = "tbTelephone"
        Me.tbTelephone.Size = New System.Drawing.Size(339, 22)
        Me.tbTelephone.TabIndex = 4
        '
        'lblTelephone
        '
        Me.lblTelephone.AutoSize = True
        Me.lblTelephone.Location = New System.Drawing.Point(4, 84)
        Me.lblTelephone.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(76, 17)
        Me.lblTelephone.TabIndex = 23
        Me.lblTelephone.Text = "Téléphone"
        '
        'tbAdresse
        '
        Me.tbAdresse.Location = New System.Drawing.Point(89, 48)
        Me.tbAdresse.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbAdresse.Name = "tbAdresse"
        Me.tbAdresse.Size = New System.Drawing.Size(339, 22)
        Me.tbAdresse.TabIndex = 3
        '
        'lblAdresse
        '
        Me.lblAdresse.AutoSize = True
        Me.lblAdresse.Location = New System.Drawing.Point(4, 48)
        Me.lblAdresse.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Size = New System.Drawing.Size(60, 17)
        Me.lblAdresse.TabIndex = 21
        Me.lblAdresse.Text = "Adresse"
        '
        'tbPrenom
        '
        Me.tbPrenom.Location = New System.Drawing.Point(296, 16)
        Me.tbPrenom.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbPrenom.Name = "tbPrenom"
        Me.tbPrenom.Size = New System.Drawing.Size(132, 22)
        Me.tbPrenom.TabIndex = 2
        '
        'tbNom
        '
        Me.tbNom.Location = New System.Drawing.Point(89, 16)
        Me.tbNom.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbNom.Name = "tbNom"
        Me.tbNom.Size = New System.Drawing.Size(132, 22)
        Me.tbNom.TabIndex = 1
        '
        'lblPrenom
        '
        Me.lblPrenom.AutoSize = True
        Me.lblPrenom.Location = New System.Drawing.Point(231, 20)
        Me.lblPrenom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPrenom.Name = "lblPrenom"
        Me.lblPrenom.Size = New System.Drawing.Size(57, 17)
        Me.lblPrenom.TabIndex = 15
        Me.lblPrenom.Text = "Prénom"
        '
        'lblNom
        '
        Me.lblNom.AutoSize = True
        Me.lblNom.Location = New System.Drawing.Point(4, 20)
        Me.lblNom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNom.Name = "lblNom"
        Me.lblNom.Size = New System.Drawing.Size(37, 17)
        Me.lblNom.TabIndex = 14
        Me.lblNom.Text = "Nom"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(221, 144)
        Me.btnAnnuler.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(100, 37)
        Me.btnAnnuler.TabIndex = 7
        Me.btnAnnuler.Text = "&Annuler"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Location = New System.Drawing.Point(329, 144)
        Me.btnEnregistrer.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(100, 37)
        Me.btnEnregistrer.TabIndex = 8
        Me.btnEnregistrer.Text = "&Enregistrer"
        Me.btnEnregistrer.UseVisualStyleBackColor = True
        '
        'frm_nouveauClient
        '
        Me.AcceptButton = Me.btnEnregistrer
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnuler
        Me.ClientSize = New System.Drawing.Size(437, 188)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnEnregistrer)
        Me.Controls.Add(Me.btnAnnuler)
        Me.Controls.Add(Me.tbMail)
        Me.Controls.Add(Me.lblMail)
        Me.Controls.Add(Me.tbTelephone)
        Me.Controls.Add(Me.lblTelephone)
        Me.Controls.Add(Me.tbAdresse)
        Me.Controls.Add(Me.lblAdresse)
        Me.Controls.Add(Me.tbPrenom)
        Me.Controls.Add(Me.tbNom)
        Me.Controls.Add(Me.lblPrenom)
        Me.Controls.Add(Me.lblNom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximumSize = New System.Drawing.Size(459, 239)
        Me.MinimumSize = New System.Drawing.Size(459, 239)
        Me.Name = "frm_nouveauClient"
        Me.Text = "Nouveau Client"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbMail As System.Windows.Forms.TextBox
    Friend WithEvents lblMail As System.Windows.Forms.Label
    Friend WithEvents tbTelephone As System.Windows.Forms.TextBox
    Friend WithEvents lblTelephone As System.Windows.Forms.Label
    Friend WithEvents tbAdresse As System.Windows.Forms.TextBox
    Friend WithEvents lblAdresse As System.Windows.Forms.Label
    Friend WithEvents tbPrenom As System.Windows.Forms.TextBox
    Friend WithEvents tbNom As System.Windows.Forms.TextBox
    Friend WithEvents lblPrenom As System.Windows.Forms.Label
    Friend WithEvents lblNom As System.Windows.Forms.Label
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnEnregistrer As System.Windows.Forms.Button

End Class
