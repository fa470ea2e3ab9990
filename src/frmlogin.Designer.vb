<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmlogin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmlogin))
        Me.btn_annuler = New System.Windows.Forms.Button()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.lbl_user = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_usr = New System.Windows.Forms.TextBox()
        Me.mtb_pwd = New System.Windows.Forms.MaskedTextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_annuler
        '
        Me.btn_annuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_annuler.Location = New System.Drawing.Point(207, 169)
        Me.btn_annuler.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btn_annuler.Name = "btn_annuler"
        Me.btn_annuler.Size = New System.Drawing.Size(131, 37)
        Me.btn_annuler.TabIndex = 4
        Me.btn_annuler.Text = "&Annuler"
        Me.btn_annuler.UseVisualStyleBackColor = True
        '
        'btn_OK
        '
        Me.btn_OK.Location = New System.Drawing.Point(364, 169)
        Me.btn_OK.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(131, 37)
        Me.btn_OK.TabIndex = 3
        Me.btn_OK.Text = "&OK"
        Me.btn_OK.UseVisualStyleBackColor = True
        '
        'lbl_user
        '
        Me.lbl_user.AutoSize = True
        Me.lbl_user.Location = New System.Drawing.Point(204, 33)
        Me.lbl_user.Name = "lbl_user"
        Me.lbl_user.Size = New System.Drawing.Size(164, 17)
        Me.lbl_user.TabIndex = 2
        Me.lbl_user.Text = "Utilisateur (prenom.nom)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(204, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Mot de passe"
        '
        'tb_usr
        '
        Me.tb_usr.Location = New System.Drawing.Point(207, 53)
        Me.tb_usr.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tb_usr.Name = "tb_usr"
        Me.tb_usr.Size = New System.Drawing.Size(287, 22)
        Me.tb_usr.TabIndex = 1
        '
        'mtb_pwd
        '
        Me.mtb_pwd.Location = New System.Drawing.Point(207, 116)
        Me.mtb_pwd.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.mtb_pwd.Name = "mtb_pwd"
        Me.mtb_pwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.mtb_pwd.Size = New System.Drawing.Size(287, 22)
        Me.mtb_pwd.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.logo_trop
        Me.PictureBox1.Location = New System.Drawing.Point(0, 27)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(201, 178)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'frmlogin
        '
        Me.AcceptButton = Me.btn_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn_annuler
        Me.ClientSize = New System.Drawing.Size(507, 218)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.mtb_pwd)
        Me.Controls.Add(Me.tb_usr)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_user)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.btn_annuler)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(529, 269)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(529, 269)
        Me.Name = "frmlogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Login"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btn_annuler As Button
    Friend WithEvents btn_OK As Button
    Friend WithEvents lbl_user As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents tb_usr As TextBox
    Friend WithEvents mtb_pwd As MaskedTextBox
    Friend WithEvents PictureBox1 As PictureBox
End Class
