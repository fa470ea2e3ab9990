<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_nouvelleLocation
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnAjouterPad = New System.Windows.Forms.Button()
        Me.gbPVDispo = New System.Windows.Forms.GroupBox()
        Me.dgvPlancheDispo = New System.Windows.Forms.DataGridView()
        Me.noPlancheDispo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypePlancheDispo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.marquePlancheDispo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.taillePlancheDispo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblVoile = New System.Windows.Forms.Label()
        Me.lblPlanche = New System.Windows.Forms.Label()
        Me.dgvVoileDispo = New System.Windows.Forms.DataGridView()
        Me.noVoileDispo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.typeVoileDispo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.marqueVoileDispo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tailleVoileDispo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAjouterPV = New System.Windows.Forms.Button()
        Me.dgvPadDispo = New System.Windows.Forms.DataGridView()
        Me.noPadDispo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.typePadDispo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.marquePadDispo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.taillePadDispo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbPaddleDispo = New System.Windows.Forms.GroupBox()
        Me.dgvMatLouer = New System.Windows.Forms.DataGridView()
        Me.noMat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.typeMat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.marqueMat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tailleMat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.groupePV = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSupprimer = New System.Windows.Forms.Button()
        Me.btnAnnuler = New System.Windows.Forms.Button()
        Me.btnLouer = New System.Windows.Forms.Button()
        Me.lblMatALouer = New System.Windows.Forms.Label()
        Me.lblDuree = New System.Windows.Forms.Label()
        Me.dtpDebut = New System.Windows.Forms.DateTimePicker()
        Me.gbLocaPar = New System.Windows.Forms.GroupBox()
        Me.tbRecherche = New System.Windows.Forms.TextBox()
        Me.dgvClient = New System.Windows.Forms.DataGridView()
        Me.noClient = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.prenomClient = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nomClient = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nudDuree = New System.Windows.Forms.NumericUpDown()
        Me.lblHeure = New System.Windows.Forms.Label()
        Dim lblDebutLoca As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Me.gbPVDispo.SuspendLayout()
        CType(Me.dgvPlancheDispo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvVoileDispo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPadDispo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPaddleDispo.SuspendLayout()
        CType(Me.dgvMatLouer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLocaPar.SuspendLayout()
        CType(Me.dgvClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDuree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDebutLoca
        '
        lblDebutLoca.AutoSize = True
        lblDebutLoca.Location = New System.Drawing.Point(12, 21)
        lblDebutLoca.Name = "lblDebutLoca"
        lblDebutLoca.Size = New System.Drawing.Size(134, 17)
        lblDebutLoca.TabIndex = 35
        lblDebutLoca.Text = "Début de la location"
        '
        'btnAjouterPad
        '
        Me.btnAjouterPad.Location = New System.Drawing.Point(8, 255)
        Me.btnAjouterPad.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAjouterPad.Name = "btnAjouterPad"
        Me.btnAjouterPad.Size = New System.Drawing.Size(227, 37)
        Me.btnAjouterPad.TabIndex = 4
        Me.btnAjouterPad.Text = "Ajouter &paddle"
        Me.btnAjouterPad.UseVisualStyleBackColor = True
        '
        'gbPVDispo
        '
        Me.gbPVDispo.Controls.Add(Me.dgvPlancheDispo)
        Me.gbPVDispo.Controls.Add(Me.lblVoile)
        Me.gbPVDispo.Controls.Add(Me.lblPlanche)
        Me.gbPVDispo.Controls.Add(Me.dgvVoileDispo)
        Me.gbPVDispo.Controls.Add(Me.btnAjouterPV)
        Me.gbPVDispo.Location = New System.Drawing.Point(265, 66)
        Me.gbPVDispo.Margin = New System.Windows.Forms.Padding(4)
        Me.gbPVDispo.Name = "gbPVDispo"
        Me.gbPVDispo.Padding = New System.Windows.Forms.Padding(4)
        Me.gbPVDispo.Size = New System.Drawing.Size(479, 302)
        Me.gbPVDispo.TabIndex = 5
        Me.gbPVDispo.TabStop = False
        Me.gbPVDispo.Text = "Planche à voile disponible"
        '
        'dgvPlancheDispo
        '
        Me.dgvPlancheDispo.AllowUserToAddRows = False
        Me.dgvPlancheDispo.AllowUserToDeleteRows = False
        Me.dgvPlancheDispo.AllowUserToResizeColumns = False
        Me.dgvPlancheDispo.AllowUserToResizeRows = False
        Me.dgvPlancheDispo.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvPlancheDispo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvPlancheDispo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPlancheDispo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.noPlancheDispo, Me.TypePlancheDispo, Me.marquePlancheDispo, Me.taillePlancheDispo})
        Me.dgvPlancheDispo.Location = New System.Drawing.Point(8, 38)
        Me.dgvPlancheDispo.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvPlancheDispo.MultiSelect = False
        Me.dgvPlancheDispo.Name = "dgvPlancheDispo"
        Me.dgvPlancheDispo.ReadOnly = True
        Me.dgvPlancheDispo.RowHeadersVisible = False
        Me.dgvPlancheDispo.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvPlancheDispo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPlancheDispo.Size = New System.Drawing.Size(227, 209)
        Me.dgvPlancheDispo.StandardTab = True
        Me.dgvPlancheDispo.TabIndex = 5
        '
        'noPlancheDispo
        '
        Me.noPlancheDispo.HeaderText = "No"
        Me.noPlancheDispo.Name = "noPlancheDispo"
        Me.noPlancheDispo.ReadOnly = True
        Me.noPlancheDispo.Visible = False
        '
        'TypePlancheDispo
        '
        Me.TypePlancheDispo.HeaderText = "Type"
        Me.TypePlancheDispo.Name = "TypePlancheDispo"
        Me.TypePlancheDispo.ReadOnly = True
        Me.TypePlancheDispo.Visible = False
        '
        'marquePlancheDispo
        '
        Me.marquePlancheDispo.HeaderText = "Marque"
        Me.marquePlancheDispo.Name = "marquePlancheDispo"
        Me.marquePlancheDispo.ReadOnly = True
        '
        'taillePlancheDispo
        '
        Me.taillePlancheDispo.HeaderText = "Taille"
        Me.taillePlancheDispo.Name = "taillePlancheDispo"
        Me.taillePlancheDispo.ReadOnly = True
        Me.taillePlancheDispo.Width = 50
        '
        'lblVoile
        '
        Me.lblVoile.AutoSize = True
        Me.lblVoile.Location = New System.Drawing.Point(239, 20)
        Me.lblVoile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVoile.Name = "lblVoile"
        Me.lblVoile.Size = New System.Drawing.Size(39, 17)
        Me.lblVoile.TabIndex = 29
        Me.lblVoile.Text = "Voile"
        '
        'lblPlanche
        '
        Me.lblPlanche.AutoSize = True
        Me.lblPlanche.Location = New System.Drawing.Point(8, 20)
        Me.lblPlanche.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPlanche.Name = "lblPlanche"
        Me.lblPlanche.Size = New System.Drawing.Size(59, 17)
        Me.lblPlanche.TabIndex = 28
        Me.lblPlanche.Text = "Planche"
        '
        'dgvVoileDispo
        '
        Me.dgvVoileDispo.AllowUserToAddRows = False
        Me.dgvVoileDispo.AllowUserToDeleteRows = False
        Me.dgvVoileDispo.AllowUserToResizeColumns = False
        Me.dgvVoileDispo.AllowUserToResizeRows = False
        Me.dgvVoileDispo.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvVoileDispo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvVoileDispo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVoileDispo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.noVoileDispo, Me.typeVoileDispo, Me.marqueVoileDispo, Me.tailleVoileDispo})
        Me.dgvVoileDispo.Location = New System.Drawing.Point(243, 39)
        Me.dgvVoileDispo.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvVoileDispo.MultiSelect = False
        Me.dgvVoileDispo.Name = "dgvVoileDispo"
        Me.dgvVoileDispo.ReadOnly = True
        Me.dgvVoileDispo.RowHeadersVisible = False
        Me.dgvVoileDispo.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvVoileDispo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvVoileDispo.Size = New System.Drawing.Size(227, 208)
        Me.dgvVoileDispo.StandardTab = True
        Me.dgvVoileDispo.TabIndex = 6
        '
        'noVoileDispo
        '
        Me.noVoileDispo.HeaderText = "No"
        Me.noVoileDispo.Name = "noVoileDispo"
        Me.noVoileDispo.ReadOnly = True
        Me.noVoileDispo.Visible = False
        '
        'typeVoileDispo
        '
        Me.typeVoileDispo.HeaderText = "Type"
        Me.typeVoileDispo.Name = "typeVoileDispo"
        Me.typeVoileDispo.ReadOnly = True
        Me.typeVoileDispo.Visible = False
        '
        'marqueVoileDispo
        '
        Me.marqueVoileDispo.HeaderText = "Marque"
        Me.marqueVoileDispo.Name = "marqueVoileDispo"
        Me.marqueVoileDispo.ReadOnly = True
        '
        'tailleVoileDispo
        '
        Me.tailleVoileDispo.HeaderText = "Taille"
        Me.tailleVoileDispo.Name = "tailleVoileDispo"
        Me.tailleVoileDispo.ReadOnly = True
        Me.tailleVoileDispo.Width = 50
        '
        'btnAjouterPV
        '
        Me.btnAjouterPV.Location = New System.Drawing.Point(8, 255)
        Me.btnAjouterPV.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAjouterPV.Name = "btnAjouterPV"
        Me.btnAjouterPV.Size = New System.Drawing.Size(461, 37)
        Me.btnAjouterPV.TabIndex = 7
        Me.btnAjouterPV.Text = "Ajouter planche à &voile"
        Me.btnAjouterPV.UseVisualStyleBackColor = True
        '
        'dgvPadDispo
        '
        Me.dgvPadDispo.AllowUserToAddRows = False
        Me.dgvPadDispo.AllowUserToDeleteRows = False
        Me.dgvPadDispo.AllowUserToResizeColumns = False
        Me.dgvPadDispo.AllowUserToResizeRows = False
        Me.dgvPadDispo.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvPadDispo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvPadDispo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPadDispo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.noPadDispo, Me.typePadDispo, Me.marquePadDispo, Me.taillePadDispo})
        Me.dgvPadDispo.Location = New System.Drawing.Point(8, 39)
        Me.dgvPadDispo.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvPadDispo.MultiSelect = False
        Me.dgvPadDispo.Name = "dgvPadDispo"
        Me.dgvPadDispo.ReadOnly = True
        Me.dgvPadDispo.RowHeadersVisible = False
        Me.dgvPadDispo.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvPadDispo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPadDispo.Size = New System.Drawing.Size(227, 208)
        Me.dgvPadDispo.StandardTab = True
        Me.dgvPadDispo.TabIndex = 3
        '
        'noPadDispo
        '
        Me.noPadDispo.HeaderText = "No"
        Me.noPadDispo.Name = "noPadDispo"
        Me.noPadDispo.ReadOnly = True
        Me.noPadDispo.Visible = False
        '
        'typePadDispo
        '
        Me.typePadDispo.HeaderText = "Type"
        Me.typePadDispo.Name = "typePadDispo"
        Me.typePadDispo.ReadOnly = True
        Me.typePadDispo.Visible = False
        '
        'marquePadDispo
        '
        Me.marquePadDispo.HeaderText = "Marque"
        Me.marquePadDispo.Name = "marquePadDispo"
        Me.marquePadDispo.ReadOnly = True
        '
        'taillePadDispo
        '
        Me.taillePadDispo.HeaderText = "Taille"
        Me.taillePadDispo.Name = "taillePadDispo"
        Me.taillePadDispo.ReadOnly = True
        Me.taillePadDispo.Width = 50
        '
        'gbPaddleDispo
        '
        Me.gbPaddleDispo.Controls.Add(Me.dgvPadDispo)
        Me.gbPaddleDispo.Controls.Add(Me.btnAjouterPad)
        Me.gbPaddleDispo.Location = New System.Drawing.Point(16, 66)
        Me.gbPaddleDispo.Margin = New System.Windows.Forms.Padding(4)
        Me.gbPaddleDispo.Name = "gbPaddleDispo"
        Me.gbPaddleDispo.Padding = New System.Windows.Forms.Padding(4)
        Me.gbPaddleDispo.Size = New System.Drawing.Size(241, 302)
        Me.gbPaddleDispo.TabIndex = 3
        Me.gbPaddleDispo.TabStop = False
        Me.gbPaddleDispo.Text = "Paddles disponnibles"
        '
        'dgvMatLouer
        '
        Me.dgvMatLouer.AllowUserToAddRows = False
        Me.dgvMatLouer.AllowUserToDeleteRows = False
        Me.dgvMatLouer.AllowUserToResizeColumns = False
        Me.dgvMatLouer.AllowUserToResizeRows = False
        Me.dgvMatLouer.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvMatLouer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvMatLouer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMatLouer.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.noMat, Me.typeMat, Me.marqueMat, Me.tailleMat, Me.groupePV})
        Me.dgvMatLouer.Location = New System.Drawing.Point(308, 395)
        Me.dgvMatLouer.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvMatLouer.MultiSelect = False
        Me.dgvMatLouer.Name = "dgvMatLouer"
        Me.dgvMatLouer.ReadOnly = True
        Me.dgvMatLouer.RowHeadersVisible = False
        Me.dgvMatLouer.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvMatLouer.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMatLouer.Size = New System.Drawing.Size(427, 185)
        Me.dgvMatLouer.StandardTab = True
        Me.dgvMatLouer.TabIndex = 10
        '
        'noMat
        '
        Me.noMat.HeaderText = "N°"
        Me.noMat.Name = "noMat"
        Me.noMat.ReadOnly = True
        Me.noMat.Visible = False
        '
        'typeMat
        '
        Me.typeMat.HeaderText = "Type"
        Me.typeMat.Name = "typeMat"
        Me.typeMat.ReadOnly = True
        '
        'marqueMat
        '
        Me.marqueMat.HeaderText = "Marque"
        Me.marqueMat.Name = "marqueMat"
        Me.marqueMat.ReadOnly = True
        '
        'tailleMat
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.tailleMat.DefaultCellStyle = DataGridViewCellStyle1
        Me.tailleMat.HeaderText = "Taille (cm)"
        Me.tailleMat.Name = "tailleMat"
        Me.tailleMat.ReadOnly = True
        '
        'groupePV
        '
        Me.groupePV.HeaderText = "Groupe"
        Me.groupePV.Name = "groupePV"
        Me.groupePV.ReadOnly = True
        Me.groupePV.Visible = False
        '
        'btnSupprimer
        '
        Me.btnSupprimer.Location = New System.Drawing.Point(308, 587)
        Me.btnSupprimer.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSupprimer.Name = "btnSupprimer"
        Me.btnSupprimer.Size = New System.Drawing.Size(147, 37)
        Me.btnSupprimer.TabIndex = 13
        Me.btnSupprimer.Text = "&Supprimer matériel"
        Me.btnSupprimer.UseVisualStyleBackColor = True
        '
        'btnAnnuler
        '
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(509, 587)
        Me.btnAnnuler.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(100, 37)
        Me.btnAnnuler.TabIndex = 12
        Me.btnAnnuler.Text = "&Annuler"
        Me.btnAnnuler.UseVisualStyleBackColor = True
        '
        'btnLouer
        '
        Me.btnLouer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnLouer.Location = New System.Drawing.Point(635, 587)
        Me.btnLouer.Margin = New System.Windows.Forms.Padding(4)
        Me.btnLouer.Name = "btnLouer"
        Me.btnLouer.Size = New System.Drawing.Size(100, 37)
        Me.btnLouer.TabIndex = 11
        Me.btnLouer.Text = "&Louer"
        Me.btnLouer.UseVisualStyleBackColor = True
        '
        'lblMatALouer
        '
        Me.lblMatALouer.AutoSize = True
        Me.lblMatALouer.Location = New System.Drawing.Point(308, 375)
        Me.lblMatALouer.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMatALouer.Name = "lblMatALouer"
        Me.lblMatALouer.Size = New System.Drawing.Size(106, 17)
        Me.lblMatALouer.TabIndex = 30
        Me.lblMatALouer.Text = "Matériel à louer"
        '
        'lblDuree
        '
        Me.lblDuree.AutoSize = True
        Me.lblDuree.Location = New System.Drawing.Point(504, 21)
        Me.lblDuree.Name = "lblDuree"
        Me.lblDuree.Size = New System.Drawing.Size(47, 17)
        Me.lblDuree.TabIndex = 36
        Me.lblDuree.Text = "Durée"
        '
        'dtpDebut
        '
        Me.dtpDebut.CustomFormat = "dd MMMM yyyy   HH:mm"
        Me.dtpDebut.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDebut.Location = New System.Drawing.Point(153, 18)
        Me.dtpDebut.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dtpDebut.MinDate = New Date(2013, 12, 19, 0, 0, 0, 0)
        Me.dtpDebut.Name = "dtpDebut"
        Me.dtpDebut.Size = New System.Drawing.Size(225, 22)
        Me.dtpDebut.TabIndex = 1
        '
        'gbLocaPar
        '
        Me.gbLocaPar.Controls.Add(Me.tbRecherche)
        Me.gbLocaPar.Controls.Add(Me.dgvClient)
        Me.gbLocaPar.Location = New System.Drawing.Point(16, 375)
        Me.gbLocaPar.Margin = New System.Windows.Forms.Padding(4)
        Me.gbLocaPar.Name = "gbLocaPar"
        Me.gbLocaPar.Padding = New System.Windows.Forms.Padding(4)
        Me.gbLocaPar.Size = New System.Drawing.Size(284, 250)
        Me.gbLocaPar.TabIndex = 8
        Me.gbLocaPar.TabStop = False
        Me.gbLocaPar.Text = "Location par"
        '
        'tbRecherche
        '
        Me.tbRecherche.HideSelection = False
        Me.tbRecherche.Location = New System.Drawing.Point(8, 20)
        Me.tbRecherche.Margin = New System.Windows.Forms.Padding(4)
        Me.tbRecherche.Name = "tbRecherche"
        Me.tbRecherche.Size = New System.Drawing.Size(267, 22)
        Me.tbRecherche.TabIndex = 8
        Me.tbRecherche.Text = "Recherche"
        '
        'dgvClient
        '
        Me.dgvClient.AllowUserToAddRows = False
        Me.dgvClient.AllowUserToDeleteRows = False
        Me.dgvClient.AllowUserToResizeColumns = False
        Me.dgvClient.AllowUserToResizeRows = False
        Me.dgvClient.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvClient.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvClient.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvClient.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.noClient, Me.prenomClient, Me.nomClient})
        Me.dgvClient.Location = New System.Drawing.Point(8, 52)
        Me.dgvClient.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvClient.MultiSelect = False
        Me.dgvClient.Name = "dgvClient"
        Me.dgvClient.ReadOnly = True
        Me.dgvClient.RowHeadersVisible = False
        Me.dgvClient.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvClient.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvClient.Size = New System.Drawing.Size(268, 191)
        Me.dgvClient.StandardTab = True
        Me.dgvClient.TabIndex = 9
        '
        'noClient
        '
        Me.noClient.HeaderText = "No"
        Me.noClient.Name = "noClient"
        Me.noClient.ReadOnly = True
        Me.noClient.Visible = False
        '
        'prenomClient
        '
        Me.prenomClient.HeaderText = "Prénom"
        Me.prenomClient.Name = "prenomClient"
        Me.prenomClient.ReadOnly = True
        Me.prenomClient.Width = 90
        '
        'nomClient
        '
        Me.nomClient.HeaderText = "Nom"
        Me.nomClient.Name = "nomClient"
        Me.nomClient.ReadOnly = True
        Me.nomClient.Width = 90
        '
        'nudDuree
        '
        Me.nudDuree.Location = New System.Drawing.Point(559, 18)
        Me.nudDuree.Margin = New System.Windows.Forms.Padding(4)
        Me.nudDuree.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudDuree.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDuree.Name = "nudDuree"
        Me.nudDuree.Size = New System.Drawing.Size(51, 22)
        Me.nudDuree.TabIndex = 2
        Me.nudDuree.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudDuree.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblHeure
        '
        Me.lblHeure.AutoSize = True
        Me.lblHeure.Location = New System.Drawing.Point(617, 21)
        Me.lblHeure.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHeure.Name = "lblHeure"
        Me.lblHeure.Size = New System.Drawing.Size(64, 17)
        Me.lblHeure.TabIndex = 39
        Me.lblHeure.Text = "Heure(s)"
        '
        'frm_nouvelleLocation
        '
        Me.AcceptButton = Me.btnLouer
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnuler
        Me.ClientSize = New System.Drawing.Size(760, 642)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblHeure)
        Me.Controls.Add(Me.nudDuree)
        Me.Controls.Add(Me.gbLocaPar)
        Me.Controls.Add(Me.dtpDebut)
        Me.Controls.Add(Me.lblDuree)
        Me.Controls.Add(lblDebutLoca)
        Me.Controls.Add(Me.dgvMatLouer)
        Me.Controls.Add(Me.btnSupprimer)
        Me.Controls.Add(Me.btnAnnuler)
        Me.Controls.Add(Me.btnLouer)
        Me.Controls.Add(Me.lblMatALouer)
        Me.Controls.Add(Me.gbPaddleDispo)
        Me.Controls.Add(Me.gbPVDispo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximumSize = New System.Drawing.Size(782, 693)
        Me.MinimumSize = New System.Drawing.Size(782, 693)
        Me.Name = "frm_nouvelleLocation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nouvelle Location"
        Me.gbPVDispo.ResumeLayout(False)
        Me.gbPVDispo.PerformLayout()
        CType(Me.dgvPlancheDispo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvVoileDispo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPadDispo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPaddleDispo.ResumeLayout(False)
        CType(Me.dgvMatLouer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLocaPar.ResumeLayout(False)
        Me.gbLocaPar.PerformLayout()
        CType(Me.dgvClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDuree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnAjouterPad As System.Windows.Forms.Button
    Friend WithEvents gbPVDispo As System.Windows.Forms.GroupBox
    Friend WithEvents dgvPadDispo As System.Windows.Forms.DataGridView
    Friend WithEvents btnAjouterPV As System.Windows.Forms.Button
    Friend WithEvents gbPaddleDispo As System.Windows.Forms.GroupBox
    Friend WithEvents dgvVoileDispo As System.Windows.Forms.DataGridView
    Friend WithEvents dgvMatLouer As System.Windows.Forms.DataGridView
    Friend WithEvents btnSupprimer As System.Windows.Forms.Button
    Friend WithEvents btnAnnuler As System.Windows.Forms.Button
    Friend WithEvents btnLouer As System.Windows.Forms.Button
    Friend WithEvents lblMatALouer As System.Windows.Forms.Label
    Friend WithEvents lblVoile As System.Windows.Forms.Label
    Friend WithEvents lblPlanche As System.Windows.Forms.Label
    Friend WithEvents dgvPlancheDispo As System.Windows.Forms.DataGridView
    Friend WithEvents lblDuree As System.Windows.Forms.Label
    Friend WithEvents dtpDebut As System.Windows.Forms.DateTimePicker
    Friend WithEvents noPlancheDispo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TypePlancheDispo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents marquePlancheDispo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents taillePlancheDispo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents noVoileDispo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents typeVoileDispo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents marqueVoileDispo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tailleVoileDispo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gbLocaPar As System.Windows.Forms.GroupBox
    Friend WithEvents tbRecherche As System.Windows.Forms.TextBox
    Friend WithEvents dgvClient As System.Windows.Forms.DataGridView
    Friend WithEvents nudDuree As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblHeure As System.Windows.Forms.Label
    Friend WithEvents noClient As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents prenomClient As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nomClient As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents noMat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents typeMat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents marqueMat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tailleMat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents groupePV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents noPadDispo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents typePadDispo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents marquePadDispo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents taillePadDispo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
