Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl = New System.Windows.Forms.TabControl()
        Me.TabLocation = New System.Windows.Forms.TabPage()
        Me.pbLogoBookMeLoca = New System.Windows.Forms.PictureBox()
        Me.btnRetourLocation = New System.Windows.Forms.Button()
        Me.lblMatLoca = New System.Windows.Forms.Label()
        Me.dgvMatLoca = New System.Windows.Forms.DataGridView()
        Me.clnNoMatLocaActu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnTypeMatLocaActu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnMarqueMatLocaActu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnTailleMatLocaActu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSupprimerLocation = New System.Windows.Forms.Button()
        Me.dgvListeLoca = New System.Windows.Forms.DataGridView()
        Me.clnNoLoca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnPrenomLoca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnHeureDebutLoca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnHeureFinLoca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnNoClientLoca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnNomLoca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnTelLoca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnAdresseLoca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnMailLoca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnNouvelleLocation = New System.Windows.Forms.Button()
        Me.gbLocationPar = New System.Windows.Forms.GroupBox()
        Me.tbMailLoca = New System.Windows.Forms.TextBox()
        Me.lblMailLoca = New System.Windows.Forms.Label()
        Me.tbTelephoneLoca = New System.Windows.Forms.TextBox()
        Me.lblTelephoneLoca = New System.Windows.Forms.Label()
        Me.tbAdresseLoca = New System.Windows.Forms.TextBox()
        Me.lblAdresseLoca = New System.Windows.Forms.Label()
        Me.tbNoClientLoca = New System.Windows.Forms.TextBox()
        Me.lblNoClientLoca = New System.Windows.Forms.Label()
        Me.tbPrenomLoca = New System.Windows.Forms.TextBox()
        Me.tbNomLoca = New System.Windows.Forms.TextBox()
        Me.lblPrenomLoca = New System.Windows.Forms.Label()
        Me.lblNomLoca = New System.Windows.Forms.Label()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.pbBackLoca = New System.Windows.Forms.PictureBox()
        Me.TabClient = New System.Windows.Forms.TabPage()
        Me.tbRecherche = New System.Windows.Forms.TextBox()
        Me.btnSupprimerClient = New System.Windows.Forms.Button()
        Me.dgvListeClient = New System.Windows.Forms.DataGridView()
        Me.clnNoClientClient = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnNomClient = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnPrenomClient = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnTelephoneClient = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnAdresseClient = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnMailClient = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnIsAdminClient = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnNouveauClient = New System.Windows.Forms.Button()
        Me.gbInfoClient = New System.Windows.Forms.GroupBox()
        Me.mtbPwdClient = New System.Windows.Forms.MaskedTextBox()
        Me.lblPwdClient = New System.Windows.Forms.Label()
        Me.cbIsAdmin = New System.Windows.Forms.CheckBox()
        Me.btnModifierClient = New System.Windows.Forms.Button()
        Me.dgvMatLocaClient = New System.Windows.Forms.DataGridView()
        Me.clnNoMatLoca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnTypeMatLoca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnMarqueMatLoca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnTailleMatLoca = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblMatLoue = New System.Windows.Forms.Label()
        Me.tbMailClient = New System.Windows.Forms.TextBox()
        Me.lblMailClient = New System.Windows.Forms.Label()
        Me.tbTelephoneClient = New System.Windows.Forms.TextBox()
        Me.lblTelClient = New System.Windows.Forms.Label()
        Me.tbAdresseClient = New System.Windows.Forms.TextBox()
        Me.lblAdresseClient = New System.Windows.Forms.Label()
        Me.tbNoClientClient = New System.Windows.Forms.TextBox()
        Me.lblNoClient = New System.Windows.Forms.Label()
        Me.tbPrenomClient = New System.Windows.Forms.TextBox()
        Me.tbNomClient = New System.Windows.Forms.TextBox()
        Me.lblPrenomClient = New System.Windows.Forms.Label()
        Me.lblNomClient = New System.Windows.Forms.Label()
        Me.lblListeClients = New System.Windows.Forms.Label()
        Me.pbBackClient = New System.Windows.Forms.PictureBox()
        Me.TabMateriel = New System.Windows.Forms.TabPage()
        Me.pbLogoBookMeMat = New System.Windows.Forms.PictureBox()
        Me.dgvListeMateriel = New System.Windows.Forms.DataGridView()
        Me.clnNoMat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnTypeMat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnMarqueMat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnTailleMat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSupprimerMat = New System.Windows.Forms.Button()
        Me.btnNouveauMateriel = New System.Windows.Forms.Button()
        Me.lblListeMateriel = New System.Windows.Forms.Label()
        Me.gbInfoMateriel = New System.Windows.Forms.GroupBox()
        Me.cbEnLocationMat = New System.Windows.Forms.CheckBox()
        Me.cbbTypeMat = New System.Windows.Forms.ComboBox()
        Me.btnModifierMat = New System.Windows.Forms.Button()
        Me.lblCm = New System.Windows.Forms.Label()
        Me.tbTailleMat = New System.Windows.Forms.TextBox()
        Me.lblTailleMat = New System.Windows.Forms.Label()
        Me.tbMarqueMat = New System.Windows.Forms.TextBox()
        Me.lblMarqueMat = New System.Windows.Forms.Label()
        Me.tbNoMat = New System.Windows.Forms.TextBox()
        Me.lblNoMat = New System.Windows.Forms.Label()
        Me.lblTypeMat = New System.Windows.Forms.Label()
        Me.pbBackMat = New System.Windows.Forms.PictureBox()
        Me.TabArchive = New System.Windows.Forms.TabPage()
        Me.btnRestauClient = New System.Windows.Forms.Button()
        Me.lblMatArchive = New System.Windows.Forms.Label()
        Me.dgvMatArchive = New System.Windows.Forms.DataGridView()
        Me.clnNoMatArchive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnTypeMatArchive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnMarqueMatArchive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnTailleMatArchive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblClientArchive = New System.Windows.Forms.Label()
        Me.dgvClientArchive = New System.Windows.Forms.DataGridView()
        Me.clnNoClientArchive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnNomClientArchive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnPrenomClientArchive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnTelClientArchive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnMailClientArchive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnAdresseClientArchive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblLocaArchive = New System.Windows.Forms.Label()
        Me.dgvLocaArchive = New System.Windows.Forms.DataGridView()
        Me.clnNoLocaArchive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnPrenomLocaArchive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnDebutLocaArchive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clnFinLocaArchive = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pbBackArchive = New System.Windows.Forms.PictureBox()
        Me.TabStat = New System.Windows.Forms.TabPage()
        Me.lblNbLocaSaisonValue = New System.Windows.Forms.Label()
        Me.lbl2ptNbLocaSaison = New System.Windows.Forms.Label()
        Me.lblNbLocaSaison = New System.Windows.Forms.Label()
        Me.pbLogoBookMeStat = New System.Windows.Forms.PictureBox()
        Me.lblNbLocaMoisValue = New System.Windows.Forms.Label()
        Me.lbl2ptNbLocaMois = New System.Windows.Forms.Label()
        Me.lblNbLocaMois = New System.Windows.Forms.Label()
        Me.lblNbLocaJourValue = New System.Windows.Forms.Label()
        Me.lbl2ptNbLocaJour = New System.Windows.Forms.Label()
        Me.lblNbLocaJour = New System.Windows.Forms.Label()
        Me.lblNbLocaActiveValue = New System.Windows.Forms.Label()
        Me.lblNbPVValue = New System.Windows.Forms.Label()
        Me.lblNbPadValue = New System.Windows.Forms.Label()
        Me.lbl2ptNbLoca = New System.Windows.Forms.Label()
        Me.lbl2ptNbPV = New System.Windows.Forms.Label()
        Me.lbl2ptNbPad = New System.Windows.Forms.Label()
        Me.lblNbLocaActive = New System.Windows.Forms.Label()
        Me.lblNbPVLibre = New System.Windows.Forms.Label()
        Me.lblNbClientValue = New System.Windows.Forms.Label()
        Me.lblNbPadLibre = New System.Windows.Forms.Label()
        Me.lbl2ptNbClient = New System.Windows.Forms.Label()
        Me.lblNbClient = New System.Windows.Forms.Label()
        Me.pbBackStat = New System.Windows.Forms.PictureBox()
        Me.TabAbout = New System.Windows.Forms.TabPage()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.pbLogoBookMeAbout = New System.Windows.Forms.PictureBox()
        Me.pbLogoDraraTix = New System.Windows.Forms.PictureBox()
        Me.lklURLTrop = New System.Windows.Forms.LinkLabel()
        Me.lblPour = New System.Windows.Forms.Label()
        Me.lblDevPar = New System.Windows.Forms.Label()
        Me.pbLogoTrop = New System.Windows.Forms.PictureBox()
        Me.pbLogoTropTxT = New System.Windows.Forms.PictureBox()
        Me.timLocaActu = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl.SuspendLayout()
        Me.TabLocation.SuspendLayout()
        CType(Me.pbLogoBookMeLoca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvMatLoca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvListeLoca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLocationPar.SuspendLayout()
        CType(Me.pbBackLoca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabClient.SuspendLayout()
        CType(Me.dgvListeClient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbInfoClient.SuspendLayout()
        CType(Me.dgvMatLocaClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBackClient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMateriel.SuspendLayout()
        CType(Me.pbLogoBookMeMat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvListeMateriel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbInfoMateriel.SuspendLayout()
        CType(Me.pbBackMat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabArchive.SuspendLayout()
        CType(Me.dgvMatArchive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvClientArchive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvLocaArchive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBackArchive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabStat.SuspendLayout()
        CType(Me.pbLogoBookMeStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbBackStat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabAbout.SuspendLayout()
        CType(Me.pbLogoBookMeAbout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogoDraraTix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogoTrop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbLogoTropTxT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabLocation)
        Me.TabControl.Controls.Add(Me.TabClient)
        Me.TabControl.Controls.Add(Me.TabMateriel)
        Me.TabControl.Controls.Add(Me.TabArchive)
        Me.TabControl.Controls.Add(Me.TabStat)
        Me.TabControl.Controls.Add(Me.TabAbout)
        Me.TabControl.ItemSize = New System.Drawing.Size(53, 30)
        Me.TabControl.Location = New System.Drawing.Point(0, 0)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(684, 360)
        Me.TabControl.TabIndex = 0
        '
        'TabLocation
        '
        Me.TabLocation.Controls.Add(Me.pbLogoBookMeLoca)
        Me.TabLocation.Controls.Add(Me.btnRetourLocation)
        Me.TabLocation.Controls.Add(Me.lblMatLoca)
        Me.TabLocation.Controls.Add(Me.dgvMatLoca)
        Me.TabLocation.Controls.Add(Me.btnSupprimerLocation)
        Me.TabLocation.Controls.Add(Me.dgvListeLoca)
        Me.TabLocation.Controls.Add(Me.btnNouvelleLocation)
        Me.TabLocation.Controls.Add(Me.gbLocationPar)
        Me.TabLocation.Controls.Add(Me.lblLocation)
        Me.TabLocation.Controls.Add(Me.pbBackLoca)
        Me.TabLocation.Location = New System.Drawing.Point(4, 34)
        Me.TabLocation.Name = "TabLocation"
        Me.TabLocation.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabLocation.Size = New System.Drawing.Size(676, 322)
        Me.TabLocation.TabIndex = 0
        Me.TabLocation.Text = "Location"
        Me.TabLocation.UseVisualStyleBackColor = True
        '
        'pbLogoBookMeLoca
        '
        Me.pbLogoBookMeLoca.Image = CType(resources.GetObject("pbLogoBookMeLoca.Image"), System.Drawing.Image)
        Me.pbLogoBookMeLoca.Location = New System.Drawing.Point(588, 293)
        Me.pbLogoBookMeLoca.Name = "pbLogoBookMeLoca"
        Me.pbLogoBookMeLoca.Size = New System.Drawing.Size(78, 23)
        Me.pbLogoBookMeLoca.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogoBookMeLoca.TabIndex = 22
        Me.pbLogoBookMeLoca.TabStop = False
        '
        'btnRetourLocation
        '
        Me.btnRetourLocation.Location = New System.Drawing.Point(208, 286)
        Me.btnRetourLocation.Name = "btnRetourLocation"
        Me.btnRetourLocation.Size = New System.Drawing.Size(98, 30)
        Me.btnRetourLocation.TabIndex = 4
        Me.btnRetourLocation.Text = "&Retour location"
        Me.btnRetourLocation.UseVisualStyleBackColor = True
        '
        'lblMatLoca
        '
        Me.lblMatLoca.AutoSize = True
        Me.lblMatLoca.Location = New System.Drawing.Point(336, 145)
        Me.lblMatLoca.Name = "lblMatLoca"
        Me.lblMatLoca.Size = New System.Drawing.Size(126, 13)
        Me.lblMatLoca.TabIndex = 20
        Me.lblMatLoca.Text = "Matériel de cette location"
        '
        'dgvMatLoca
        '
        Me.dgvMatLoca.AllowUserToAddRows = False
        Me.dgvMatLoca.AllowUserToDeleteRows = False
        Me.dgvMatLoca.AllowUserToResizeColumns = False
        Me.dgvMatLoca.AllowUserToResizeRows = False
        Me.dgvMatLoca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvMatLoca.BackgroundColor = System.Drawing.Color.White
        Me.dgvMatLoca.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvMatLoca.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvMatLoca.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMatLoca.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clnNoMatLocaActu, Me.clnTypeMatLocaActu, Me.clnMarqueMatLocaActu, Me.clnTailleMatLocaActu})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMatLoca.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvMatLoca.Location = New System.Drawing.Point(339, 161)
        Me.dgvMatLoca.MultiSelect = False
        Me.dgvMatLoca.Name = "dgvMatLoca"
        Me.dgvMatLoca.ReadOnly = True
        Me.dgvMatLoca.RowHeadersVisible = False
        Me.dgvMatLoca.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvMatLoca.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMatLoca.Size = New System.Drawing.Size(327, 126)
        Me.dgvMatLoca.StandardTab = True
        Me.dgvMatLoca.TabIndex = 5
        Me.dgvMatLoca.TabStop = False
        '
        'clnNoMatLocaActu
        '
        Me.clnNoMatLocaActu.HeaderText = "No"
        Me.clnNoMatLocaActu.Name = "clnNoMatLocaActu"
        Me.clnNoMatLocaActu.ReadOnly = True
        Me.clnNoMatLocaActu.Visible = False
        '
        'clnTypeMatLocaActu
        '
        Me.clnTypeMatLocaActu.HeaderText = "Type"
        Me.clnTypeMatLocaActu.Name = "clnTypeMatLocaActu"
        Me.clnTypeMatLocaActu.ReadOnly = True
        Me.clnTypeMatLocaActu.Width = 98
        '
        'clnMarqueMatLocaActu
        '
        Me.clnMarqueMatLocaActu.HeaderText = "Marque"
        Me.clnMarqueMatLocaActu.Name = "clnMarqueMatLocaActu"
        Me.clnMarqueMatLocaActu.ReadOnly = True
        Me.clnMarqueMatLocaActu.Width = 98
        '
        'clnTailleMatLocaActu
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.clnTailleMatLocaActu.DefaultCellStyle = DataGridViewCellStyle2
        Me.clnTailleMatLocaActu.HeaderText = "Taille (cm)"
        Me.clnTailleMatLocaActu.Name = "clnTailleMatLocaActu"
        Me.clnTailleMatLocaActu.ReadOnly = True
        Me.clnTailleMatLocaActu.Width = 98
        '
        'btnSupprimerLocation
        '
        Me.btnSupprimerLocation.Location = New System.Drawing.Point(112, 286)
        Me.btnSupprimerLocation.Name = "btnSupprimerLocation"
        Me.btnSupprimerLocation.Size = New System.Drawing.Size(90, 30)
        Me.btnSupprimerLocation.TabIndex = 3
        Me.btnSupprimerLocation.Text = "&Supprimer"
        Me.btnSupprimerLocation.UseVisualStyleBackColor = True
        '
        'dgvListeLoca
        '
        Me.dgvListeLoca.AllowUserToAddRows = False
        Me.dgvListeLoca.AllowUserToDeleteRows = False
        Me.dgvListeLoca.AllowUserToResizeColumns = False
        Me.dgvListeLoca.AllowUserToResizeRows = False
        Me.dgvListeLoca.BackgroundColor = System.Drawing.Color.White
        Me.dgvListeLoca.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvListeLoca.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.RaisedHorizontal
        Me.dgvListeLoca.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvListeLoca.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clnNoLoca, Me.clnPrenomLoca, Me.clnHeureDebutLoca, Me.clnHeureFinLoca, Me.clnNoClientLoca, Me.clnNomLoca, Me.clnTelLoca, Me.clnAdresseLoca, Me.clnMailLoca})
        Me.dgvListeLoca.Location = New System.Drawing.Point(6, 22)
        Me.dgvListeLoca.MultiSelect = False
        Me.dgvListeLoca.Name = "dgvListeLoca"
        Me.dgvListeLoca.ReadOnly = True
        Me.dgvListeLoca.RowHeadersVisible = False
        Me.dgvListeLoca.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvListeLoca.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvListeLoca.Size = New System.Drawing.Size(300, 258)
        Me.dgvListeLoca.StandardTab = True
        Me.dgvListeLoca.TabIndex = 1
        '
        'clnNoLoca
        '
        Me.clnNoLoca.HeaderText = "No loca"
        Me.clnNoLoca.Name = "clnNoLoca"
        Me.clnNoLoca.ReadOnly = True
        Me.clnNoLoca.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clnNoLoca.Visible = False
        '
        'clnPrenomLoca
        '
        Me.clnPrenomLoca.HeaderText = "Prénom"
        Me.clnPrenomLoca.Name = "clnPrenomLoca"
        Me.clnPrenomLoca.ReadOnly = True
        Me.clnPrenomLoca.Width = 80
        '
        'clnHeureDebutLoca
        '
        Me.clnHeureDebutLoca.HeaderText = "Début"
        Me.clnHeureDebutLoca.Name = "clnHeureDebutLoca"
        Me.clnHeureDebutLoca.ReadOnly = True
        '
        'clnHeureFinLoca
        '
        Me.clnHeureFinLoca.HeaderText = "Fin"
        Me.clnHeureFinLoca.Name = "clnHeureFinLoca"
        Me.clnHeureFinLoca.ReadOnly = True
        '
        'clnNoClientLoca
        '
        Me.clnNoClientLoca.HeaderText = "No Client"
        Me.clnNoClientLoca.Name = "clnNoClientLoca"
        Me.clnNoClientLoca.ReadOnly = True
        Me.clnNoClientLoca.Visible = False
        '
        'clnNomLoca
        '
        Me.clnNomLoca.HeaderText = "Nom"
        Me.clnNomLoca.Name = "clnNomLoca"
        Me.clnNomLoca.ReadOnly = True
        Me.clnNomLoca.Visible = False
        '
        'clnTelLoca
        '
        Me.clnTelLoca.HeaderText = "Téléphonne"
        Me.clnTelLoca.Name = "clnTelLoca"
        Me.clnTelLoca.ReadOnly = True
        Me.clnTelLoca.Visible = False
        '
        'clnAdresseLoca
        '
        Me.clnAdresseLoca.HeaderText = "Adresse"
        Me.clnAdresseLoca.Name = "clnAdresseLoca"
        Me.clnAdresseLoca.ReadOnly = True
        Me.clnAdresseLoca.Visible = False
        '
        'clnMailLoca
        '
        Me.clnMailLoca.HeaderText = "E-mail"
        Me.clnMailLoca.Name = "clnMailLoca"
        Me.clnMailLoca.ReadOnly = True
        Me.clnMailLoca.Visible = False
        '
        'btnNouvelleLocation
        '
        Me.btnNouvelleLocation.Location = New System.Drawing.Point(6, 286)
        Me.btnNouvelleLocation.Name = "btnNouvelleLocation"
        Me.btnNouvelleLocation.Size = New System.Drawing.Size(100, 30)
        Me.btnNouvelleLocation.TabIndex = 2
        Me.btnNouvelleLocation.Text = "&Nouvelle location"
        Me.btnNouvelleLocation.UseVisualStyleBackColor = True
        '
        'gbLocationPar
        '
        Me.gbLocationPar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbLocationPar.Controls.Add(Me.tbMailLoca)
        Me.gbLocationPar.Controls.Add(Me.lblMailLoca)
        Me.gbLocationPar.Controls.Add(Me.tbTelephoneLoca)
        Me.gbLocationPar.Controls.Add(Me.lblTelephoneLoca)
        Me.gbLocationPar.Controls.Add(Me.tbAdresseLoca)
        Me.gbLocationPar.Controls.Add(Me.lblAdresseLoca)
        Me.gbLocationPar.Controls.Add(Me.tbNoClientLoca)
        Me.gbLocationPar.Controls.Add(Me.lblNoClientLoca)
        Me.gbLocationPar.Controls.Add(Me.tbPrenomLoca)
        Me.gbLocationPar.Controls.Add(Me.tbNomLoca)
        Me.gbLocationPar.Controls.Add(Me.lblPrenomLoca)
        Me.gbLocationPar.Controls.Add(Me.lblNomLoca)
        Me.gbLocationPar.Location = New System.Drawing.Point(312, 6)
        Me.gbLocationPar.Name = "gbLocationPar"
        Me.gbLocationPar.Size = New System.Drawing.Size(354, 129)
        Me.gbLocationPar.TabIndex = 20
        Me.gbLocationPar.TabStop = False
        Me.gbLocationPar.Text = "Location par"
        '
        'tbMailLoca
        '
        Me.tbMailLoca.BackColor = System.Drawing.SystemColors.Control
        Me.tbMailLoca.Location = New System.Drawing.Point(88, 97)
        Me.tbMailLoca.Name = "tbMailLoca"
        Me.tbMailLoca.ReadOnly = True
        Me.tbMailLoca.Size = New System.Drawing.Size(255, 20)
        Me.tbMailLoca.TabIndex = 20
        Me.tbMailLoca.TabStop = False
        '
        'lblMailLoca
        '
        Me.lblMailLoca.AutoSize = True
        Me.lblMailLoca.Location = New System.Drawing.Point(24, 100)
        Me.lblMailLoca.Name = "lblMailLoca"
        Me.lblMailLoca.Size = New System.Drawing.Size(35, 13)
        Me.lblMailLoca.TabIndex = 12
        Me.lblMailLoca.Text = "E-mail"
        '
        'tbTelephoneLoca
        '
        Me.tbTelephoneLoca.BackColor = System.Drawing.SystemColors.Control
        Me.tbTelephoneLoca.Location = New System.Drawing.Point(88, 71)
        Me.tbTelephoneLoca.Name = "tbTelephoneLoca"
        Me.tbTelephoneLoca.ReadOnly = True
        Me.tbTelephoneLoca.Size = New System.Drawing.Size(255, 20)
        Me.tbTelephoneLoca.TabIndex = 20
        Me.tbTelephoneLoca.TabStop = False
        '
        'lblTelephoneLoca
        '
        Me.lblTelephoneLoca.AutoSize = True
        Me.lblTelephoneLoca.Location = New System.Drawing.Point(24, 74)
        Me.lblTelephoneLoca.Name = "lblTelephoneLoca"
        Me.lblTelephoneLoca.Size = New System.Drawing.Size(58, 13)
        Me.lblTelephoneLoca.TabIndex = 10
        Me.lblTelephoneLoca.Text = "Téléphone"
        '
        'tbAdresseLoca
        '
        Me.tbAdresseLoca.BackColor = System.Drawing.SystemColors.Control
        Me.tbAdresseLoca.Location = New System.Drawing.Point(88, 45)
        Me.tbAdresseLoca.Name = "tbAdresseLoca"
        Me.tbAdresseLoca.ReadOnly = True
        Me.tbAdresseLoca.Size = New System.Drawing.Size(255, 20)
        Me.tbAdresseLoca.TabIndex = 20
        Me.tbAdresseLoca.TabStop = False
        '
        'lblAdresseLoca
        '
        Me.lblAdresseLoca.AutoSize = True
        Me.lblAdresseLoca.Location = New System.Drawing.Point(24, 45)
        Me.lblAdresseLoca.Name = "lblAdresseLoca"
        Me.lblAdresseLoca.Size = New System.Drawing.Size(45, 13)
        Me.lblAdresseLoca.TabIndex = 8
        Me.lblAdresseLoca.Text = "Adresse"
        '
        'tbNoClientLoca
        '
        Me.tbNoClientLoca.BackColor = System.Drawing.SystemColors.Control
        Me.tbNoClientLoca.Location = New System.Drawing.Point(314, 19)
        Me.tbNoClientLoca.Name = "tbNoClientLoca"
        Me.tbNoClientLoca.ReadOnly = True
        Me.tbNoClientLoca.Size = New System.Drawing.Size(29, 20)
        Me.tbNoClientLoca.TabIndex = 20
        Me.tbNoClientLoca.TabStop = False
        '
        'lblNoClientLoca
        '
        Me.lblNoClientLoca.AutoSize = True
        Me.lblNoClientLoca.Location = New System.Drawing.Point(289, 22)
        Me.lblNoClientLoca.Name = "lblNoClientLoca"
        Me.lblNoClientLoca.Size = New System.Drawing.Size(19, 13)
        Me.lblNoClientLoca.TabIndex = 4
        Me.lblNoClientLoca.Text = "N°"
        '
        'tbPrenomLoca
        '
        Me.tbPrenomLoca.BackColor = System.Drawing.SystemColors.Control
        Me.tbPrenomLoca.Location = New System.Drawing.Point(213, 19)
        Me.tbPrenomLoca.Name = "tbPrenomLoca"
        Me.tbPrenomLoca.ReadOnly = True
        Me.tbPrenomLoca.Size = New System.Drawing.Size(70, 20)
        Me.tbPrenomLoca.TabIndex = 20
        Me.tbPrenomLoca.TabStop = False
        '
        'tbNomLoca
        '
        Me.tbNomLoca.BackColor = System.Drawing.SystemColors.Control
        Me.tbNomLoca.Location = New System.Drawing.Point(88, 19)
        Me.tbNomLoca.Name = "tbNomLoca"
        Me.tbNomLoca.ReadOnly = True
        Me.tbNomLoca.Size = New System.Drawing.Size(70, 20)
        Me.tbNomLoca.TabIndex = 20
        Me.tbNomLoca.TabStop = False
        '
        'lblPrenomLoca
        '
        Me.lblPrenomLoca.AutoSize = True
        Me.lblPrenomLoca.Location = New System.Drawing.Point(164, 22)
        Me.lblPrenomLoca.Name = "lblPrenomLoca"
        Me.lblPrenomLoca.Size = New System.Drawing.Size(43, 13)
        Me.lblPrenomLoca.TabIndex = 1
        Me.lblPrenomLoca.Text = "Prénom"
        '
        'lblNomLoca
        '
        Me.lblNomLoca.AutoSize = True
        Me.lblNomLoca.Location = New System.Drawing.Point(24, 22)
        Me.lblNomLoca.Name = "lblNomLoca"
        Me.lblNomLoca.Size = New System.Drawing.Size(29, 13)
        Me.lblNomLoca.TabIndex = 0
        Me.lblNomLoca.Text = "Nom"
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.Location = New System.Drawing.Point(3, 3)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(139, 13)
        Me.lblLocation.TabIndex = 20
        Me.lblLocation.Text = "Liste des locations actuelles"
        '
        'pbBackLoca
        '
        Me.pbBackLoca.Image = My.Resources.Resources.logo_tropWB
        Me.pbBackLoca.Location = New System.Drawing.Point(367, 21)
        Me.pbBackLoca.Name = "pbBackLoca"
        Me.pbBackLoca.Size = New System.Drawing.Size(326, 309)
        Me.pbBackLoca.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbBackLoca.TabIndex = 21
        Me.pbBackLoca.TabStop = False
        '
        'TabClient
        '
        Me.TabClient.Controls.Add(Me.tbRecherche)
        Me.TabClient.Controls.Add(Me.btnSupprimerClient)
        Me.TabClient.Controls.Add(Me.dgvListeClient)
        Me.TabClient.Controls.Add(Me.btnNouveauClient)
        Me.TabClient.Controls.Add(Me.gbInfoClient)
        Me.TabClient.Controls.Add(Me.lblListeClients)
        Me.TabClient.Controls.Add(Me.pbBackClient)
        Me.TabClient.Location = New System.Drawing.Point(4, 34)
        Me.TabClient.Name = "TabClient"
        Me.TabClient.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabClient.Size = New System.Drawing.Size(676, 322)
        Me.TabClient.TabIndex = 1
        Me.TabClient.Text = "Client"
        Me.TabClient.UseVisualStyleBackColor = True
        '
        'tbRecherche
        '
        Me.tbRecherche.Location = New System.Drawing.Point(6, 19)
        Me.tbRecherche.Name = "tbRecherche"
        Me.tbRecherche.Size = New System.Drawing.Size(300, 20)
        Me.tbRecherche.TabIndex = 1
        Me.tbRecherche.Text = "Recherche"
        '
        'btnSupprimerClient
        '
        Me.btnSupprimerClient.Location = New System.Drawing.Point(112, 286)
        Me.btnSupprimerClient.Name = "btnSupprimerClient"
        Me.btnSupprimerClient.Size = New System.Drawing.Size(90, 30)
        Me.btnSupprimerClient.TabIndex = 4
        Me.btnSupprimerClient.Text = "&Supprimer"
        Me.btnSupprimerClient.UseVisualStyleBackColor = True
        '
        'dgvListeClient
        '
        Me.dgvListeClient.AllowUserToAddRows = False
        Me.dgvListeClient.AllowUserToDeleteRows = False
        Me.dgvListeClient.AllowUserToResizeColumns = False
        Me.dgvListeClient.AllowUserToResizeRows = False
        Me.dgvListeClient.BackgroundColor = System.Drawing.Color.White
        Me.dgvListeClient.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvListeClient.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvListeClient.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clnNoClientClient, Me.clnNomClient, Me.clnPrenomClient, Me.clnTelephoneClient, Me.clnAdresseClient, Me.clnMailClient, Me.clnIsAdminClient})
        Me.dgvListeClient.Location = New System.Drawing.Point(6, 47)
        Me.dgvListeClient.MultiSelect = False
        Me.dgvListeClient.Name = "dgvListeClient"
        Me.dgvListeClient.ReadOnly = True
        Me.dgvListeClient.RowHeadersVisible = False
        Me.dgvListeClient.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvListeClient.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvListeClient.Size = New System.Drawing.Size(300, 230)
        Me.dgvListeClient.StandardTab = True
        Me.dgvListeClient.TabIndex = 2
        '
        'clnNoClientClient
        '
        Me.clnNoClientClient.HeaderText = "N°"
        Me.clnNoClientClient.Name = "clnNoClientClient"
        Me.clnNoClientClient.ReadOnly = True
        Me.clnNoClientClient.Visible = False
        '
        'clnNomClient
        '
        Me.clnNomClient.HeaderText = "Nom"
        Me.clnNomClient.Name = "clnNomClient"
        Me.clnNomClient.ReadOnly = True
        Me.clnNomClient.Width = 140
        '
        'clnPrenomClient
        '
        Me.clnPrenomClient.HeaderText = "Prénom"
        Me.clnPrenomClient.Name = "clnPrenomClient"
        Me.clnPrenomClient.ReadOnly = True
        Me.clnPrenomClient.Width = 140
        '
        'clnTelephoneClient
        '
        Me.clnTelephoneClient.HeaderText = "Téléphonne"
        Me.clnTelephoneClient.Name = "clnTelephoneClient"
        Me.clnTelephoneClient.ReadOnly = True
        Me.clnTelephoneClient.Visible = False
        '
        'clnAdresseClient
        '
        Me.clnAdresseClient.HeaderText = "Adresse"
        Me.clnAdresseClient.Name = "clnAdresseClient"
        Me.clnAdresseClient.ReadOnly = True
        Me.clnAdresseClient.Visible = False
        '
        'clnMailClient
        '
        Me.clnMailClient.HeaderText = "E-mail"
        Me.clnMailClient.Name = "clnMailClient"
        Me.clnMailClient.ReadOnly = True
        Me.clnMailClient.Visible = False
        '
        'clnIsAdminClient
        '
        Me.clnIsAdminClient.HeaderText = "isAdmin"
        Me.clnIsAdminClient.Name = "clnIsAdminClient"
        Me.clnIsAdminClient.ReadOnly = True
        Me.clnIsAdminClient.Visible = False
        '
        'btnNouveauClient
        '
        Me.btnNouveauClient.Location = New System.Drawing.Point(6, 286)
        Me.btnNouveauClient.Name = "btnNouveauClient"
        Me.btnNouveauClient.Size = New System.Drawing.Size(100, 30)
        Me.btnNouveauClient.TabIndex = 3
        Me.btnNouveauClient.Text = "&Nouveau client"
        Me.btnNouveauClient.UseVisualStyleBackColor = True
        '
        'gbInfoClient
        '
        Me.gbInfoClient.Controls.Add(Me.mtbPwdClient)
        Me.gbInfoClient.Controls.Add(Me.lblPwdClient)
        Me.gbInfoClient.Controls.Add(Me.cbIsAdmin)
        Me.gbInfoClient.Controls.Add(Me.btnModifierClient)
        Me.gbInfoClient.Controls.Add(Me.dgvMatLocaClient)
        Me.gbInfoClient.Controls.Add(Me.lblMatLoue)
        Me.gbInfoClient.Controls.Add(Me.tbMailClient)
        Me.gbInfoClient.Controls.Add(Me.lblMailClient)
        Me.gbInfoClient.Controls.Add(Me.tbTelephoneClient)
        Me.gbInfoClient.Controls.Add(Me.lblTelClient)
        Me.gbInfoClient.Controls.Add(Me.tbAdresseClient)
        Me.gbInfoClient.Controls.Add(Me.lblAdresseClient)
        Me.gbInfoClient.Controls.Add(Me.tbNoClientClient)
        Me.gbInfoClient.Controls.Add(Me.lblNoClient)
        Me.gbInfoClient.Controls.Add(Me.tbPrenomClient)
        Me.gbInfoClient.Controls.Add(Me.tbNomClient)
        Me.gbInfoClient.Controls.Add(Me.lblPrenomClient)
        Me.gbInfoClient.Controls.Add(Me.lblNomClient)
        Me.gbInfoClient.Location = New System.Drawing.Point(312, 6)
        Me.gbInfoClient.Name = "gbInfoClient"
        Me.gbInfoClient.Size = New System.Drawing.Size(354, 310)
        Me.gbInfoClient.TabIndex = 26
        Me.gbInfoClient.TabStop = False
        Me.gbInfoClient.Text = "Informations client"
        '
        'mtbPwdClient
        '
        Me.mtbPwdClient.Location = New System.Drawing.Point(88, 125)
        Me.mtbPwdClient.Name = "mtbPwdClient"
        Me.mtbPwdClient.Size = New System.Drawing.Size(100, 20)
        Me.mtbPwdClient.TabIndex = 10
        '
        'lblPwdClient
        '
        Me.lblPwdClient.AutoSize = True
        Me.lblPwdClient.Location = New System.Drawing.Point(24, 128)
        Me.lblPwdClient.Name = "lblPwdClient"
        Me.lblPwdClient.Size = New System.Drawing.Size(53, 13)
        Me.lblPwdClient.TabIndex = 23
        Me.lblPwdClient.Text = "Password"
        '
        'cbIsAdmin
        '
        Me.cbIsAdmin.AutoSize = True
        Me.cbIsAdmin.Location = New System.Drawing.Point(207, 127)
        Me.cbIsAdmin.Name = "cbIsAdmin"
        Me.cbIsAdmin.Size = New System.Drawing.Size(55, 17)
        Me.cbIsAdmin.TabIndex = 11
        Me.cbIsAdmin.Text = "Admin"
        Me.cbIsAdmin.UseVisualStyleBackColor = True
        '
        'btnModifierClient
        '
        Me.btnModifierClient.Location = New System.Drawing.Point(268, 123)
        Me.btnModifierClient.Name = "btnModifierClient"
        Me.btnModifierClient.Size = New System.Drawing.Size(75, 30)
        Me.btnModifierClient.TabIndex = 12
        Me.btnModifierClient.Text = "&Modifier"
        Me.btnModifierClient.UseVisualStyleBackColor = True
        '
        'dgvMatLocaClient
        '
        Me.dgvMatLocaClient.AllowUserToAddRows = False
        Me.dgvMatLocaClient.AllowUserToDeleteRows = False
        Me.dgvMatLocaClient.AllowUserToResizeColumns = False
        Me.dgvMatLocaClient.AllowUserToResizeRows = False
        Me.dgvMatLocaClient.BackgroundColor = System.Drawing.Color.White
        Me.dgvMatLocaClient.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvMatLocaClient.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvMatLocaClient.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMatLocaClient.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clnNoMatLoca, Me.clnTypeMatLoca, Me.clnMarqueMatLoca, Me.clnTailleMatLoca})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMatLocaClient.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvMatLocaClient.Location = New System.Drawing.Point(27, 173)
        Me.dgvMatLocaClient.MultiSelect = False
        Me.dgvMatLocaClient.Name = "dgvMatLocaClient"
        Me.dgvMatLocaClient.ReadOnly = True
        Me.dgvMatLocaClient.RowHeadersVisible = False
        Me.dgvMatLocaClient.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvMatLocaClient.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMatLocaClient.Size = New System.Drawing.Size(316, 128)
        Me.dgvMatLocaClient.StandardTab = True
        Me.dgvMatLocaClient.TabIndex = 20
        Me.dgvMatLocaClient.TabStop = False
        '
        'clnNoMatLoca
        '
        Me.clnNoMatLoca.HeaderText = "No Mat"
        Me.clnNoMatLoca.Name = "clnNoMatLoca"
        Me.clnNoMatLoca.ReadOnly = True
        Me.clnNoMatLoca.Visible = False
        '
        'clnTypeMatLoca
        '
        Me.clnTypeMatLoca.HeaderText = "Type"
        Me.clnTypeMatLoca.Name = "clnTypeMatLoca"
        Me.clnTypeMatLoca.ReadOnly = True
        Me.clnTypeMatLoca.Width = 98
        '
        'clnMarqueMatLoca
        '
        Me.clnMarqueMatLoca.HeaderText = "Marque"
        Me.clnMarqueMatLoca.Name = "clnMarqueMatLoca"
        Me.clnMarqueMatLoca.ReadOnly = True
        Me.clnMarqueMatLoca.Width = 98
        '
        'clnTailleMatLoca
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.clnTailleMatLoca.DefaultCellStyle = DataGridViewCellStyle4
        Me.clnTailleMatLoca.HeaderText = "Taille (cm)"
        Me.clnTailleMatLoca.Name = "clnTailleMatLoca"
        Me.clnTailleMatLoca.ReadOnly = True
        Me.clnTailleMatLoca.Width = 98
        '
        'lblMatLoue
        '
        Me.lblMatLoue.AutoSize = True
        Me.lblMatLoue.Location = New System.Drawing.Point(24, 157)
        Me.lblMatLoue.Name = "lblMatLoue"
        Me.lblMatLoue.Size = New System.Drawing.Size(188, 13)
        Me.lblMatLoue.TabIndex = 14
        Me.lblMatLoue.Text = "Historique du matériel loué par le client"
        '
        'tbMailClient
        '
        Me.tbMailClient.Location = New System.Drawing.Point(88, 97)
        Me.tbMailClient.Name = "tbMailClient"
        Me.tbMailClient.Size = New System.Drawing.Size(255, 20)
        Me.tbMailClient.TabIndex = 9
        '
        'lblMailClient
        '
        Me.lblMailClient.AutoSize = True
        Me.lblMailClient.Location = New System.Drawing.Point(24, 100)
        Me.lblMailClient.Name = "lblMailClient"
        Me.lblMailClient.Size = New System.Drawing.Size(35, 13)
        Me.lblMailClient.TabIndex = 12
        Me.lblMailClient.Text = "E-mail"
        '
        'tbTelephoneClient
        '
        Me.tbTelephoneClient.Location = New System.Drawing.Point(88, 71)
        Me.tbTelephoneClient.Name = "tbTelephoneClient"
        Me.tbTelephoneClient.Size = New System.Drawing.Size(255, 20)
        Me.tbTelephoneClient.TabIndex = 8
        '
        'lblTelClient
        '
        Me.lblTelClient.AutoSize = True
        Me.lblTelClient.Location = New System.Drawing.Point(24, 74)
        Me.lblTelClient.Name = "lblTelClient"
        Me.lblTelClient.Size = New System.Drawing.Size(58, 13)
        Me.lblTelClient.TabIndex = 10
        Me.lblTelClient.Text = "Téléphone"
        '
        'tbAdresseClient
        '
        Me.tbAdresseClient.Location = New System.Drawing.Point(88, 45)
        Me.tbAdresseClient.Name = "tbAdresseClient"
        Me.tbAdresseClient.Size = New System.Drawing.Size(255, 20)
        Me.tbAdresseClient.TabIndex = 7
        '
        'lblAdresseClient
        '
        Me.lblAdresseClient.AutoSize = True
        Me.lblAdresseClient.Location = New System.Drawing.Point(24, 45)
        Me.lblAdresseClient.Name = "lblAdresseClient"
        Me.lblAdresseClient.Size = New System.Drawing.Size(45, 13)
        Me.lblAdresseClient.TabIndex = 8
        Me.lblAdresseClient.Text = "Adresse"
        '
        'tbNoClientClient
        '
        Me.tbNoClientClient.Location = New System.Drawing.Point(314, 19)
        Me.tbNoClientClient.Name = "tbNoClientClient"
        Me.tbNoClientClient.ReadOnly = True
        Me.tbNoClientClient.Size = New System.Drawing.Size(29, 20)
        Me.tbNoClientClient.TabIndex = 20
        Me.tbNoClientClient.TabStop = False
        '
        'lblNoClient
        '
        Me.lblNoClient.AutoSize = True
        Me.lblNoClient.Location = New System.Drawing.Point(289, 22)
        Me.lblNoClient.Name = "lblNoClient"
        Me.lblNoClient.Size = New System.Drawing.Size(19, 13)
        Me.lblNoClient.TabIndex = 4
        Me.lblNoClient.Text = "N°"
        '
        'tbPrenomClient
        '
        Me.tbPrenomClient.Location = New System.Drawing.Point(213, 19)
        Me.tbPrenomClient.Name = "tbPrenomClient"
        Me.tbPrenomClient.Size = New System.Drawing.Size(70, 20)
        Me.tbPrenomClient.TabIndex = 6
        '
        'tbNomClient
        '
        Me.tbNomClient.Location = New System.Drawing.Point(88, 19)
        Me.tbNomClient.Name = "tbNomClient"
        Me.tbNomClient.Size = New System.Drawing.Size(70, 20)
        Me.tbNomClient.TabIndex = 5
        '
        'lblPrenomClient
        '
        Me.lblPrenomClient.AutoSize = True
        Me.lblPrenomClient.Location = New System.Drawing.Point(164, 22)
        Me.lblPrenomClient.Name = "lblPrenomClient"
        Me.lblPrenomClient.Size = New System.Drawing.Size(43, 13)
        Me.lblPrenomClient.TabIndex = 1
        Me.lblPrenomClient.Text = "Prénom"
        '
        'lblNomClient
        '
        Me.lblNomClient.AutoSize = True
        Me.lblNomClient.Location = New System.Drawing.Point(24, 22)
        Me.lblNomClient.Name = "lblNomClient"
        Me.lblNomClient.Size = New System.Drawing.Size(29, 13)
        Me.lblNomClient.TabIndex = 0
        Me.lblNomClient.Text = "Nom"
        '
        'lblListeClients
        '
        Me.lblListeClients.AutoSize = True
        Me.lblListeClients.Location = New System.Drawing.Point(3, 3)
        Me.lblListeClients.Name = "lblListeClients"
        Me.lblListeClients.Size = New System.Drawing.Size(82, 13)
        Me.lblListeClients.TabIndex = 25
        Me.lblListeClients.Text = "Liste des clients"
        '
        'pbBackClient
        '
        Me.pbBackClient.Image = My.Resources.Resources.logo_tropWB
        Me.pbBackClient.Location = New System.Drawing.Point(367, 21)
        Me.pbBackClient.Name = "pbBackClient"
        Me.pbBackClient.Size = New System.Drawing.Size(326, 309)
        Me.pbBackClient.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbBackClient.TabIndex = 27
        Me.pbBackClient.TabStop = False
        '
        'TabMateriel
        '
        Me.TabMateriel.Controls.Add(Me.pbLogoBookMeMat)
        Me.TabMateriel.Controls.Add(Me.dgvListeMateriel)
        Me.TabMateriel.Controls.Add(Me.btnSupprimerMat)
        Me.TabMateriel.Controls.Add(Me.btnNouveauMateriel)
        Me.TabMateriel.Controls.Add(Me.lblListeMateriel)
        Me.TabMateriel.Controls.Add(Me.gbInfoMateriel)
        Me.TabMateriel.Controls.Add(Me.pbBackMat)
        Me.TabMateriel.Location = New System.Drawing.Point(4, 34)
        Me.TabMateriel.Name = "TabMateriel"
        Me.TabMateriel.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabMateriel.Size = New System.Drawing.Size(676, 322)
        Me.TabMateriel.TabIndex = 2
        Me.TabMateriel.Text = "Matériel"
        Me.TabMateriel.UseVisualStyleBackColor = True
        '
        'pbLogoBookMeMat
        '
        Me.pbLogoBookMeMat.Image = CType(resources.GetObject("pbLogoBookMeMat.Image"), System.Drawing.Image)
        Me.pbLogoBookMeMat.Location = New System.Drawing.Point(588, 293)
        Me.pbLogoBookMeMat.Name = "pbLogoBookMeMat"
        Me.pbLogoBookMeMat.Size = New System.Drawing.Size(78, 23)
        Me.pbLogoBookMeMat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogoBookMeMat.TabIndex = 28
        Me.pbLogoBookMeMat.TabStop = False
        '
        'dgvListeMateriel
        '
        Me.dgvListeMateriel.AllowUserToAddRows = False
        Me.dgvListeMateriel.AllowUserToDeleteRows = False
        Me.dgvListeMateriel.AllowUserToResizeColumns = False
        Me.dgvListeMateriel.AllowUserToResizeRows = False
        Me.dgvListeMateriel.BackgroundColor = System.Drawing.Color.White
        Me.dgvListeMateriel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvListeMateriel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvListeMateriel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clnNoMat, Me.clnTypeMat, Me.clnMarqueMat, Me.clnTailleMat})
        Me.dgvListeMateriel.Location = New System.Drawing.Point(6, 22)
        Me.dgvListeMateriel.MultiSelect = False
        Me.dgvListeMateriel.Name = "dgvListeMateriel"
        Me.dgvListeMateriel.ReadOnly = True
        Me.dgvListeMateriel.RowHeadersVisible = False
        Me.dgvListeMateriel.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvListeMateriel.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvListeMateriel.Size = New System.Drawing.Size(300, 255)
        Me.dgvListeMateriel.StandardTab = True
        Me.dgvListeMateriel.TabIndex = 1
        '
        'clnNoMat
        '
        Me.clnNoMat.HeaderText = "No"
        Me.clnNoMat.Name = "clnNoMat"
        Me.clnNoMat.ReadOnly = True
        Me.clnNoMat.Visible = False
        '
        'clnTypeMat
        '
        Me.clnTypeMat.HeaderText = "Type"
        Me.clnTypeMat.Name = "clnTypeMat"
        Me.clnTypeMat.ReadOnly = True
        Me.clnTypeMat.Width = 93
        '
        'clnMarqueMat
        '
        Me.clnMarqueMat.HeaderText = "Marque"
        Me.clnMarqueMat.Name = "clnMarqueMat"
        Me.clnMarqueMat.ReadOnly = True
        Me.clnMarqueMat.Width = 93
        '
        'clnTailleMat
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.clnTailleMat.DefaultCellStyle = DataGridViewCellStyle5
        Me.clnTailleMat.HeaderText = "Taille (cm)"
        Me.clnTailleMat.Name = "clnTailleMat"
        Me.clnTailleMat.ReadOnly = True
        Me.clnTailleMat.Width = 93
        '
        'btnSupprimerMat
        '
        Me.btnSupprimerMat.Location = New System.Drawing.Point(112, 286)
        Me.btnSupprimerMat.Name = "btnSupprimerMat"
        Me.btnSupprimerMat.Size = New System.Drawing.Size(90, 30)
        Me.btnSupprimerMat.TabIndex = 3
        Me.btnSupprimerMat.Text = "&Supprimer"
        Me.btnSupprimerMat.UseVisualStyleBackColor = True
        '
        'btnNouveauMateriel
        '
        Me.btnNouveauMateriel.Location = New System.Drawing.Point(6, 286)
        Me.btnNouveauMateriel.Name = "btnNouveauMateriel"
        Me.btnNouveauMateriel.Size = New System.Drawing.Size(100, 30)
        Me.btnNouveauMateriel.TabIndex = 2
        Me.btnNouveauMateriel.Text = "&Nouveau matériel"
        Me.btnNouveauMateriel.UseVisualStyleBackColor = True
        '
        'lblListeMateriel
        '
        Me.lblListeMateriel.AutoSize = True
        Me.lblListeMateriel.Location = New System.Drawing.Point(3, 3)
        Me.lblListeMateriel.Name = "lblListeMateriel"
        Me.lblListeMateriel.Size = New System.Drawing.Size(83, 13)
        Me.lblListeMateriel.TabIndex = 25
        Me.lblListeMateriel.Text = "Liste du matériel"
        '
        'gbInfoMateriel
        '
        Me.gbInfoMateriel.Controls.Add(Me.cbEnLocationMat)
        Me.gbInfoMateriel.Controls.Add(Me.cbbTypeMat)
        Me.gbInfoMateriel.Controls.Add(Me.btnModifierMat)
        Me.gbInfoMateriel.Controls.Add(Me.lblCm)
        Me.gbInfoMateriel.Controls.Add(Me.tbTailleMat)
        Me.gbInfoMateriel.Controls.Add(Me.lblTailleMat)
        Me.gbInfoMateriel.Controls.Add(Me.tbMarqueMat)
        Me.gbInfoMateriel.Controls.Add(Me.lblMarqueMat)
        Me.gbInfoMateriel.Controls.Add(Me.tbNoMat)
        Me.gbInfoMateriel.Controls.Add(Me.lblNoMat)
        Me.gbInfoMateriel.Controls.Add(Me.lblTypeMat)
        Me.gbInfoMateriel.Location = New System.Drawing.Point(312, 6)
        Me.gbInfoMateriel.Name = "gbInfoMateriel"
        Me.gbInfoMateriel.Size = New System.Drawing.Size(354, 160)
        Me.gbInfoMateriel.TabIndex = 26
        Me.gbInfoMateriel.TabStop = False
        Me.gbInfoMateriel.Text = "Informations matériel"
        '
        'cbEnLocationMat
        '
        Me.cbEnLocationMat.AutoSize = True
        Me.cbEnLocationMat.Enabled = False
        Me.cbEnLocationMat.Location = New System.Drawing.Point(88, 97)
        Me.cbEnLocationMat.Name = "cbEnLocationMat"
        Me.cbEnLocationMat.Size = New System.Drawing.Size(79, 17)
        Me.cbEnLocationMat.TabIndex = 21
        Me.cbEnLocationMat.TabStop = False
        Me.cbEnLocationMat.Text = "En location"
        Me.cbEnLocationMat.UseVisualStyleBackColor = True
        '
        'cbbTypeMat
        '
        Me.cbbTypeMat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbTypeMat.FormattingEnabled = True
        Me.cbbTypeMat.Items.AddRange(New Object() {"Paddle", "Planche", "Voile"})
        Me.cbbTypeMat.Location = New System.Drawing.Point(88, 19)
        Me.cbbTypeMat.Name = "cbbTypeMat"
        Me.cbbTypeMat.Size = New System.Drawing.Size(100, 21)
        Me.cbbTypeMat.TabIndex = 4
        '
        'btnModifierMat
        '
        Me.btnModifierMat.Location = New System.Drawing.Point(268, 123)
        Me.btnModifierMat.Name = "btnModifierMat"
        Me.btnModifierMat.Size = New System.Drawing.Size(75, 30)
        Me.btnModifierMat.TabIndex = 7
        Me.btnModifierMat.Text = "&Modifier"
        Me.btnModifierMat.UseVisualStyleBackColor = True
        '
        'lblCm
        '
        Me.lblCm.AutoSize = True
        Me.lblCm.Location = New System.Drawing.Point(144, 74)
        Me.lblCm.Name = "lblCm"
        Me.lblCm.Size = New System.Drawing.Size(21, 13)
        Me.lblCm.TabIndex = 13
        Me.lblCm.Text = "cm"
        '
        'tbTailleMat
        '
        Me.tbTailleMat.Location = New System.Drawing.Point(88, 71)
        Me.tbTailleMat.Name = "tbTailleMat"
        Me.tbTailleMat.Size = New System.Drawing.Size(50, 20)
        Me.tbTailleMat.TabIndex = 6
        '
        'lblTailleMat
        '
        Me.lblTailleMat.AutoSize = True
        Me.lblTailleMat.Location = New System.Drawing.Point(24, 74)
        Me.lblTailleMat.Name = "lblTailleMat"
        Me.lblTailleMat.Size = New System.Drawing.Size(32, 13)
        Me.lblTailleMat.TabIndex = 20
        Me.lblTailleMat.Text = "Taille"
        '
        'tbMarqueMat
        '
        Me.tbMarqueMat.Location = New System.Drawing.Point(88, 45)
        Me.tbMarqueMat.Name = "tbMarqueMat"
        Me.tbMarqueMat.Size = New System.Drawing.Size(177, 20)
        Me.tbMarqueMat.TabIndex = 5
        '
        'lblMarqueMat
        '
        Me.lblMarqueMat.AutoSize = True
        Me.lblMarqueMat.Location = New System.Drawing.Point(24, 45)
        Me.lblMarqueMat.Name = "lblMarqueMat"
        Me.lblMarqueMat.Size = New System.Drawing.Size(43, 13)
        Me.lblMarqueMat.TabIndex = 20
        Me.lblMarqueMat.Text = "Marque"
        '
        'tbNoMat
        '
        Me.tbNoMat.Location = New System.Drawing.Point(314, 19)
        Me.tbNoMat.Name = "tbNoMat"
        Me.tbNoMat.ReadOnly = True
        Me.tbNoMat.Size = New System.Drawing.Size(29, 20)
        Me.tbNoMat.TabIndex = 20
        Me.tbNoMat.TabStop = False
        '
        'lblNoMat
        '
        Me.lblNoMat.AutoSize = True
        Me.lblNoMat.Location = New System.Drawing.Point(289, 22)
        Me.lblNoMat.Name = "lblNoMat"
        Me.lblNoMat.Size = New System.Drawing.Size(19, 13)
        Me.lblNoMat.TabIndex = 20
        Me.lblNoMat.Text = "N°"
        '
        'lblTypeMat
        '
        Me.lblTypeMat.AutoSize = True
        Me.lblTypeMat.Location = New System.Drawing.Point(24, 22)
        Me.lblTypeMat.Name = "lblTypeMat"
        Me.lblTypeMat.Size = New System.Drawing.Size(31, 13)
        Me.lblTypeMat.TabIndex = 20
        Me.lblTypeMat.Text = "Type"
        '
        'pbBackMat
        '
        Me.pbBackMat.Image = My.Resources.Resources.logo_tropWB
        Me.pbBackMat.Location = New System.Drawing.Point(367, 21)
        Me.pbBackMat.Name = "pbBackMat"
        Me.pbBackMat.Size = New System.Drawing.Size(326, 309)
        Me.pbBackMat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbBackMat.TabIndex = 27
        Me.pbBackMat.TabStop = False
        '
        'TabArchive
        '
        Me.TabArchive.Controls.Add(Me.btnRestauClient)
        Me.TabArchive.Controls.Add(Me.lblMatArchive)
        Me.TabArchive.Controls.Add(Me.dgvMatArchive)
        Me.TabArchive.Controls.Add(Me.lblClientArchive)
        Me.TabArchive.Controls.Add(Me.dgvClientArchive)
        Me.TabArchive.Controls.Add(Me.lblLocaArchive)
        Me.TabArchive.Controls.Add(Me.dgvLocaArchive)
        Me.TabArchive.Controls.Add(Me.pbBackArchive)
        Me.TabArchive.Location = New System.Drawing.Point(4, 34)
        Me.TabArchive.Name = "TabArchive"
        Me.TabArchive.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabArchive.Size = New System.Drawing.Size(676, 322)
        Me.TabArchive.TabIndex = 4
        Me.TabArchive.Text = "Archives"
        Me.TabArchive.UseVisualStyleBackColor = True
        '
        'btnRestauClient
        '
        Me.btnRestauClient.Location = New System.Drawing.Point(11, 289)
        Me.btnRestauClient.Name = "btnRestauClient"
        Me.btnRestauClient.Size = New System.Drawing.Size(647, 30)
        Me.btnRestauClient.TabIndex = 2
        Me.btnRestauClient.Text = "&Restaurer ce client"
        Me.btnRestauClient.UseVisualStyleBackColor = True
        '
        'lblMatArchive
        '
        Me.lblMatArchive.AutoSize = True
        Me.lblMatArchive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMatArchive.Location = New System.Drawing.Point(8, 14)
        Me.lblMatArchive.Name = "lblMatArchive"
        Me.lblMatArchive.Size = New System.Drawing.Size(82, 13)
        Me.lblMatArchive.TabIndex = 5
        Me.lblMatArchive.Text = "Matériel archivé"
        '
        'dgvMatArchive
        '
        Me.dgvMatArchive.AllowUserToAddRows = False
        Me.dgvMatArchive.AllowUserToDeleteRows = False
        Me.dgvMatArchive.AllowUserToResizeColumns = False
        Me.dgvMatArchive.AllowUserToResizeRows = False
        Me.dgvMatArchive.BackgroundColor = System.Drawing.Color.White
        Me.dgvMatArchive.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvMatArchive.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvMatArchive.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMatArchive.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clnNoMatArchive, Me.clnTypeMatArchive, Me.clnMarqueMatArchive, Me.clnTailleMatArchive})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMatArchive.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvMatArchive.Location = New System.Drawing.Point(11, 30)
        Me.dgvMatArchive.MultiSelect = False
        Me.dgvMatArchive.Name = "dgvMatArchive"
        Me.dgvMatArchive.ReadOnly = True
        Me.dgvMatArchive.RowHeadersVisible = False
        Me.dgvMatArchive.Size = New System.Drawing.Size(304, 134)
        Me.dgvMatArchive.TabIndex = 4
        Me.dgvMatArchive.TabStop = False
        '
        'clnNoMatArchive
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.clnNoMatArchive.DefaultCellStyle = DataGridViewCellStyle7
        Me.clnNoMatArchive.HeaderText = "No"
        Me.clnNoMatArchive.Name = "clnNoMatArchive"
        Me.clnNoMatArchive.ReadOnly = True
        Me.clnNoMatArchive.Width = 30
        '
        'clnTypeMatArchive
        '
        Me.clnTypeMatArchive.HeaderText = "Type"
        Me.clnTypeMatArchive.Name = "clnTypeMatArchive"
        Me.clnTypeMatArchive.ReadOnly = True
        Me.clnTypeMatArchive.Width = 74
        '
        'clnMarqueMatArchive
        '
        Me.clnMarqueMatArchive.HeaderText = "Marque"
        Me.clnMarqueMatArchive.Name = "clnMarqueMatArchive"
        Me.clnMarqueMatArchive.ReadOnly = True
        '
        'clnTailleMatArchive
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.clnTailleMatArchive.DefaultCellStyle = DataGridViewCellStyle8
        Me.clnTailleMatArchive.HeaderText = "Taille (cm)"
        Me.clnTailleMatArchive.Name = "clnTailleMatArchive"
        Me.clnTailleMatArchive.ReadOnly = True
        Me.clnTailleMatArchive.Width = 80
        '
        'lblClientArchive
        '
        Me.lblClientArchive.AutoSize = True
        Me.lblClientArchive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientArchive.Location = New System.Drawing.Point(8, 167)
        Me.lblClientArchive.Name = "lblClientArchive"
        Me.lblClientArchive.Size = New System.Drawing.Size(81, 13)
        Me.lblClientArchive.TabIndex = 3
        Me.lblClientArchive.Text = "Clients archivés"
        '
        'dgvClientArchive
        '
        Me.dgvClientArchive.AllowUserToAddRows = False
        Me.dgvClientArchive.AllowUserToDeleteRows = False
        Me.dgvClientArchive.AllowUserToResizeColumns = False
        Me.dgvClientArchive.AllowUserToResizeRows = False
        Me.dgvClientArchive.BackgroundColor = System.Drawing.Color.White
        Me.dgvClientArchive.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvClientArchive.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvClientArchive.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvClientArchive.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clnNoClientArchive, Me.clnNomClientArchive, Me.clnPrenomClientArchive, Me.clnTelClientArchive, Me.clnMailClientArchive, Me.clnAdresseClientArchive})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.InactiveCaption
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvClientArchive.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvClientArchive.Location = New System.Drawing.Point(11, 183)
        Me.dgvClientArchive.MultiSelect = False
        Me.dgvClientArchive.Name = "dgvClientArchive"
        Me.dgvClientArchive.ReadOnly = True
        Me.dgvClientArchive.RowHeadersVisible = False
        Me.dgvClientArchive.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvClientArchive.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvClientArchive.Size = New System.Drawing.Size(647, 107)
        Me.dgvClientArchive.StandardTab = True
        Me.dgvClientArchive.TabIndex = 1
        '
        'clnNoClientArchive
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.clnNoClientArchive.DefaultCellStyle = DataGridViewCellStyle10
        Me.clnNoClientArchive.HeaderText = "No"
        Me.clnNoClientArchive.Name = "clnNoClientArchive"
        Me.clnNoClientArchive.ReadOnly = True
        Me.clnNoClientArchive.Width = 30
        '
        'clnNomClientArchive
        '
        Me.clnNomClientArchive.HeaderText = "Nom"
        Me.clnNomClientArchive.Name = "clnNomClientArchive"
        Me.clnNomClientArchive.ReadOnly = True
        '
        'clnPrenomClientArchive
        '
        Me.clnPrenomClientArchive.HeaderText = "Prénom"
        Me.clnPrenomClientArchive.Name = "clnPrenomClientArchive"
        Me.clnPrenomClientArchive.ReadOnly = True
        '
        'clnTelClientArchive
        '
        Me.clnTelClientArchive.HeaderText = "Téléphone"
        Me.clnTelClientArchive.Name = "clnTelClientArchive"
        Me.clnTelClientArchive.ReadOnly = True
        '
        'clnMailClientArchive
        '
        Me.clnMailClientArchive.HeaderText = "E-mail"
        Me.clnMailClientArchive.Name = "clnMailClientArchive"
        Me.clnMailClientArchive.ReadOnly = True
        '
        'clnAdresseClientArchive
        '
        Me.clnAdresseClientArchive.HeaderText = "Adresse"
        Me.clnAdresseClientArchive.Name = "clnAdresseClientArchive"
        Me.clnAdresseClientArchive.ReadOnly = True
        Me.clnAdresseClientArchive.Width = 200
        '
        'lblLocaArchive
        '
        Me.lblLocaArchive.AutoSize = True
        Me.lblLocaArchive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocaArchive.Location = New System.Drawing.Point(323, 14)
        Me.lblLocaArchive.Name = "lblLocaArchive"
        Me.lblLocaArchive.Size = New System.Drawing.Size(102, 13)
        Me.lblLocaArchive.TabIndex = 1
        Me.lblLocaArchive.Text = "Locations archivées"
        '
        'dgvLocaArchive
        '
        Me.dgvLocaArchive.AllowUserToAddRows = False
        Me.dgvLocaArchive.AllowUserToDeleteRows = False
        Me.dgvLocaArchive.AllowUserToResizeColumns = False
        Me.dgvLocaArchive.AllowUserToResizeRows = False
        Me.dgvLocaArchive.BackgroundColor = System.Drawing.Color.White
        Me.dgvLocaArchive.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvLocaArchive.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvLocaArchive.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLocaArchive.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clnNoLocaArchive, Me.clnPrenomLocaArchive, Me.clnDebutLocaArchive, Me.clnFinLocaArchive})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvLocaArchive.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvLocaArchive.Location = New System.Drawing.Point(326, 30)
        Me.dgvLocaArchive.MultiSelect = False
        Me.dgvLocaArchive.Name = "dgvLocaArchive"
        Me.dgvLocaArchive.ReadOnly = True
        Me.dgvLocaArchive.RowHeadersVisible = False
        Me.dgvLocaArchive.Size = New System.Drawing.Size(332, 134)
        Me.dgvLocaArchive.TabIndex = 0
        Me.dgvLocaArchive.TabStop = False
        '
        'clnNoLocaArchive
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.clnNoLocaArchive.DefaultCellStyle = DataGridViewCellStyle12
        Me.clnNoLocaArchive.HeaderText = "No"
        Me.clnNoLocaArchive.Name = "clnNoLocaArchive"
        Me.clnNoLocaArchive.ReadOnly = True
        Me.clnNoLocaArchive.Width = 30
        '
        'clnPrenomLocaArchive
        '
        Me.clnPrenomLocaArchive.HeaderText = "Prénom"
        Me.clnPrenomLocaArchive.Name = "clnPrenomLocaArchive"
        Me.clnPrenomLocaArchive.ReadOnly = True
        Me.clnPrenomLocaArchive.Width = 80
        '
        'clnDebutLocaArchive
        '
        Me.clnDebutLocaArchive.HeaderText = "Début"
        Me.clnDebutLocaArchive.Name = "clnDebutLocaArchive"
        Me.clnDebutLocaArchive.ReadOnly = True
        '
        'clnFinLocaArchive
        '
        Me.clnFinLocaArchive.HeaderText = "Fin"
        Me.clnFinLocaArchive.Name = "clnFinLocaArchive"
        Me.clnFinLocaArchive.ReadOnly = True
        '
        'pbBackArchive
        '
        Me.pbBackArchive.Image = My.Resources.Resources.logo_tropWB
        Me.pbBackArchive.Location = New System.Drawing.Point(367, 21)
        Me.pbBackArchive.Name = "pbBackArchive"
        Me.pbBackArchive.Size = New System.Drawing.Size(326, 309)
        Me.pbBackArchive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbBackArchive.TabIndex = 28
        Me.pbBackArchive.TabStop = False
        '
        'TabStat
        '
        Me.TabStat.Controls.Add(Me.lblNbLocaSaisonValue)
        Me.TabStat.Controls.Add(Me.lbl2ptNbLocaSaison)
        Me.TabStat.Controls.Add(Me.lblNbLocaSaison)
        Me.TabStat.Controls.Add(Me.pbLogoBookMeStat)
        Me.TabStat.Controls.Add(Me.lblNbLocaMoisValue)
        Me.TabStat.Controls.Add(Me.lbl2ptNbLocaMois)
        Me.TabStat.Controls.Add(Me.lblNbLocaMois)
        Me.TabStat.Controls.Add(Me.lblNbLocaJourValue)
        Me.TabStat.Controls.Add(Me.lbl2ptNbLocaJour)
        Me.TabStat.Controls.Add(Me.lblNbLocaJour)
        Me.TabStat.Controls.Add(Me.lblNbLocaActiveValue)
        Me.TabStat.Controls.Add(Me.lblNbPVValue)
        Me.TabStat.Controls.Add(Me.lblNbPadValue)
        Me.TabStat.Controls.Add(Me.lbl2ptNbLoca)
        Me.TabStat.Controls.Add(Me.lbl2ptNbPV)
        Me.TabStat.Controls.Add(Me.lbl2ptNbPad)
        Me.TabStat.Controls.Add(Me.lblNbLocaActive)
        Me.TabStat.Controls.Add(Me.lblNbPVLibre)
        Me.TabStat.Controls.Add(Me.lblNbClientValue)
        Me.TabStat.Controls.Add(Me.lblNbPadLibre)
        Me.TabStat.Controls.Add(Me.lbl2ptNbClient)
        Me.TabStat.Controls.Add(Me.lblNbClient)
        Me.TabStat.Controls.Add(Me.pbBackStat)
        Me.TabStat.Location = New System.Drawing.Point(4, 34)
        Me.TabStat.Name = "TabStat"
        Me.TabStat.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabStat.Size = New System.Drawing.Size(676, 322)
        Me.TabStat.TabIndex = 5
        Me.TabStat.Text = "Statistiques"
        Me.TabStat.UseVisualStyleBackColor = True
        '
        'lblNbLocaSaisonValue
        '
        Me.lblNbLocaSaisonValue.AutoSize = True
        Me.lblNbLocaSaisonValue.Location = New System.Drawing.Point(193, 258)
        Me.lblNbLocaSaisonValue.Name = "lblNbLocaSaisonValue"
        Me.lblNbLocaSaisonValue.Size = New System.Drawing.Size(13, 13)
        Me.lblNbLocaSaisonValue.TabIndex = 38
        Me.lblNbLocaSaisonValue.Text = "0"
        '
        'lbl2ptNbLocaSaison
        '
        Me.lbl2ptNbLocaSaison.AutoSize = True
        Me.lbl2ptNbLocaSaison.Location = New System.Drawing.Point(177, 258)
        Me.lbl2ptNbLocaSaison.Name = "lbl2ptNbLocaSaison"
        Me.lbl2ptNbLocaSaison.Size = New System.Drawing.Size(10, 13)
        Me.lbl2ptNbLocaSaison.TabIndex = 37
        Me.lbl2ptNbLocaSaison.Text = ":"
        '
        'lblNbLocaSaison
        '
        Me.lblNbLocaSaison.AutoSize = True
        Me.lblNbLocaSaison.Location = New System.Drawing.Point(38, 258)
        Me.lblNbLocaSaison.Name = "lblNbLocaSaison"
        Me.lblNbLocaSaison.Size = New System.Drawing.Size(136, 13)
        Me.lblNbLocaSaison.TabIndex = 36
        Me.lblNbLocaSaison.Text = "Nb de location cette saison"
        '
        'pbLogoBookMeStat
        '
        Me.pbLogoBookMeStat.Image = CType(resources.GetObject("pbLogoBookMeStat.Image"), System.Drawing.Image)
        Me.pbLogoBookMeStat.Location = New System.Drawing.Point(588, 293)
        Me.pbLogoBookMeStat.Name = "pbLogoBookMeStat"
        Me.pbLogoBookMeStat.Size = New System.Drawing.Size(78, 23)
        Me.pbLogoBookMeStat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogoBookMeStat.TabIndex = 35
        Me.pbLogoBookMeStat.TabStop = False
        '
        'lblNbLocaMoisValue
        '
        Me.lblNbLocaMoisValue.AutoSize = True
        Me.lblNbLocaMoisValue.Location = New System.Drawing.Point(193, 229)
        Me.lblNbLocaMoisValue.Name = "lblNbLocaMoisValue"
        Me.lblNbLocaMoisValue.Size = New System.Drawing.Size(13, 13)
        Me.lblNbLocaMoisValue.TabIndex = 34
        Me.lblNbLocaMoisValue.Text = "0"
        '
        'lbl2ptNbLocaMois
        '
        Me.lbl2ptNbLocaMois.AutoSize = True
        Me.lbl2ptNbLocaMois.Location = New System.Drawing.Point(177, 229)
        Me.lbl2ptNbLocaMois.Name = "lbl2ptNbLocaMois"
        Me.lbl2ptNbLocaMois.Size = New System.Drawing.Size(10, 13)
        Me.lbl2ptNbLocaMois.TabIndex = 33
        Me.lbl2ptNbLocaMois.Text = ":"
        '
        'lblNbLocaMois
        '
        Me.lblNbLocaMois.AutoSize = True
        Me.lblNbLocaMois.Location = New System.Drawing.Point(38, 229)
        Me.lblNbLocaMois.Name = "lblNbLocaMois"
        Me.lblNbLocaMois.Size = New System.Drawing.Size(126, 13)
        Me.lblNbLocaMois.TabIndex = 32
        Me.lblNbLocaMois.Text = "Nb de location ce mois-ci"
        '
        'lblNbLocaJourValue
        '
        Me.lblNbLocaJourValue.AutoSize = True
        Me.lblNbLocaJourValue.Location = New System.Drawing.Point(193, 200)
        Me.lblNbLocaJourValue.Name = "lblNbLocaJourValue"
        Me.lblNbLocaJourValue.Size = New System.Drawing.Size(13, 13)
        Me.lblNbLocaJourValue.TabIndex = 31
        Me.lblNbLocaJourValue.Text = "0"
        '
        'lbl2ptNbLocaJour
        '
        Me.lbl2ptNbLocaJour.AutoSize = True
        Me.lbl2ptNbLocaJour.Location = New System.Drawing.Point(177, 200)
        Me.lbl2ptNbLocaJour.Name = "lbl2ptNbLocaJour"
        Me.lbl2ptNbLocaJour.Size = New System.Drawing.Size(10, 13)
        Me.lbl2ptNbLocaJour.TabIndex = 30
        Me.lbl2ptNbLocaJour.Text = ":"
        '
        'lblNbLocaJour
        '
        Me.lblNbLocaJour.AutoSize = True
        Me.lblNbLocaJour.Location = New System.Drawing.Point(38, 200)
        Me.lblNbLocaJour.Name = "lblNbLocaJour"
        Me.lblNbLocaJour.Size = New System.Drawing.Size(130, 13)
        Me.lblNbLocaJour.TabIndex = 29
        Me.lblNbLocaJour.Text = "Nb de location aujourd'hui"
        '
        'lblNbLocaActiveValue
        '
        Me.lblNbLocaActiveValue.AutoSize = True
        Me.lblNbLocaActiveValue.Location = New System.Drawing.Point(193, 171)
        Me.lblNbLocaActiveValue.Name = "lblNbLocaActiveValue"
        Me.lblNbLocaActiveValue.Size = New System.Drawing.Size(13, 13)
        Me.lblNbLocaActiveValue.TabIndex = 13
        Me.lblNbLocaActiveValue.Text = "0"
        '
        'lblNbPVValue
        '
        Me.lblNbPVValue.AutoSize = True
        Me.lblNbPVValue.Location = New System.Drawing.Point(193, 109)
        Me.lblNbPVValue.Name = "lblNbPVValue"
        Me.lblNbPVValue.Size = New System.Drawing.Size(65, 13)
        Me.lblNbPVValue.TabIndex = 12
        Me.lblNbPVValue.Text = "0 sur 0  (0%)"
        '
        'lblNbPadValue
        '
        Me.lblNbPadValue.AutoSize = True
        Me.lblNbPadValue.Location = New System.Drawing.Point(193, 78)
        Me.lblNbPadValue.Name = "lblNbPadValue"
        Me.lblNbPadValue.Size = New System.Drawing.Size(65, 13)
        Me.lblNbPadValue.TabIndex = 11
        Me.lblNbPadValue.Text = "0 sur 0  (0%)"
        '
        'lbl2ptNbLoca
        '
        Me.lbl2ptNbLoca.AutoSize = True
        Me.lbl2ptNbLoca.Location = New System.Drawing.Point(177, 171)
        Me.lbl2ptNbLoca.Name = "lbl2ptNbLoca"
        Me.lbl2ptNbLoca.Size = New System.Drawing.Size(10, 13)
        Me.lbl2ptNbLoca.TabIndex = 10
        Me.lbl2ptNbLoca.Text = ":"
        '
        'lbl2ptNbPV
        '
        Me.lbl2ptNbPV.AutoSize = True
        Me.lbl2ptNbPV.Location = New System.Drawing.Point(177, 109)
        Me.lbl2ptNbPV.Name = "lbl2ptNbPV"
        Me.lbl2ptNbPV.Size = New System.Drawing.Size(10, 13)
        Me.lbl2ptNbPV.TabIndex = 9
        Me.lbl2ptNbPV.Text = ":"
        '
        'lbl2ptNbPad
        '
        Me.lbl2ptNbPad.AutoSize = True
        Me.lbl2ptNbPad.Location = New System.Drawing.Point(177, 78)
        Me.lbl2ptNbPad.Name = "lbl2ptNbPad"
        Me.lbl2ptNbPad.Size = New System.Drawing.Size(10, 13)
        Me.lbl2ptNbPad.TabIndex = 8
        Me.lbl2ptNbPad.Text = ":"
        '
        'lblNbLocaActive
        '
        Me.lblNbLocaActive.AutoSize = True
        Me.lblNbLocaActive.Location = New System.Drawing.Point(38, 171)
        Me.lblNbLocaActive.Name = "lblNbLocaActive"
        Me.lblNbLocaActive.Size = New System.Drawing.Size(116, 13)
        Me.lblNbLocaActive.TabIndex = 6
        Me.lblNbLocaActive.Text = "Nb de location actuelle"
        '
        'lblNbPVLibre
        '
        Me.lblNbPVLibre.AutoSize = True
        Me.lblNbPVLibre.Location = New System.Drawing.Point(38, 109)
        Me.lblNbPVLibre.Name = "lblNbPVLibre"
        Me.lblNbPVLibre.Size = New System.Drawing.Size(133, 13)
        Me.lblNbPVLibre.TabIndex = 4
        Me.lblNbPVLibre.Text = "Nb de planche à voile libre"
        '
        'lblNbClientValue
        '
        Me.lblNbClientValue.AutoSize = True
        Me.lblNbClientValue.Location = New System.Drawing.Point(193, 33)
        Me.lblNbClientValue.Name = "lblNbClientValue"
        Me.lblNbClientValue.Size = New System.Drawing.Size(13, 13)
        Me.lblNbClientValue.TabIndex = 3
        Me.lblNbClientValue.Text = "0"
        '
        'lblNbPadLibre
        '
        Me.lblNbPadLibre.AutoSize = True
        Me.lblNbPadLibre.Location = New System.Drawing.Point(38, 78)
        Me.lblNbPadLibre.Name = "lblNbPadLibre"
        Me.lblNbPadLibre.Size = New System.Drawing.Size(93, 13)
        Me.lblNbPadLibre.TabIndex = 2
        Me.lblNbPadLibre.Text = "Nb de paddle libre"
        '
        'lbl2ptNbClient
        '
        Me.lbl2ptNbClient.AutoSize = True
        Me.lbl2ptNbClient.Location = New System.Drawing.Point(177, 33)
        Me.lbl2ptNbClient.Name = "lbl2ptNbClient"
        Me.lbl2ptNbClient.Size = New System.Drawing.Size(10, 13)
        Me.lbl2ptNbClient.TabIndex = 1
        Me.lbl2ptNbClient.Text = ":"
        '
        'lblNbClient
        '
        Me.lblNbClient.AutoSize = True
        Me.lblNbClient.Location = New System.Drawing.Point(38, 33)
        Me.lblNbClient.Name = "lblNbClient"
        Me.lblNbClient.Size = New System.Drawing.Size(64, 13)
        Me.lblNbClient.TabIndex = 0
        Me.lblNbClient.Text = "Nb de client"
        '
        'pbBackStat
        '
        Me.pbBackStat.Image = My.Resources.Resources.logo_tropWB
        Me.pbBackStat.Location = New System.Drawing.Point(367, 21)
        Me.pbBackStat.Name = "pbBackStat"
        Me.pbBackStat.Size = New System.Drawing.Size(326, 309)
        Me.pbBackStat.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbBackStat.TabIndex = 28
        Me.pbBackStat.TabStop = False
        '
        'TabAbout
        '
        Me.TabAbout.Controls.Add(Me.lblCopyright)
        Me.TabAbout.Controls.Add(Me.pbLogoBookMeAbout)
        Me.TabAbout.Controls.Add(Me.pbLogoDraraTix)
        Me.TabAbout.Controls.Add(Me.lklURLTrop)
        Me.TabAbout.Controls.Add(Me.lblPour)
        Me.TabAbout.Controls.Add(Me.lblDevPar)
        Me.TabAbout.Controls.Add(Me.pbLogoTrop)
        Me.TabAbout.Controls.Add(Me.pbLogoTropTxT)
        Me.TabAbout.Location = New System.Drawing.Point(4, 34)
        Me.TabAbout.Name = "TabAbout"
        Me.TabAbout.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabAbout.Size = New System.Drawing.Size(676, 322)
        Me.TabAbout.TabIndex = 6
        Me.TabAbout.Text = "About"
        Me.TabAbout.UseVisualStyleBackColor = True
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.Location = New System.Drawing.Point(553, -2)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(123, 13)
        Me.lblCopyright.TabIndex = 8
        Me.lblCopyright.Text = "Copyright © 2013 - 2014"
        '
        'pbLogoBookMeAbout
        '
        Me.pbLogoBookMeAbout.Image = CType(resources.GetObject("pbLogoBookMeAbout.Image"), System.Drawing.Image)
        Me.pbLogoBookMeAbout.Location = New System.Drawing.Point(8, 6)
        Me.pbLogoBookMeAbout.Name = "pbLogoBookMeAbout"
        Me.pbLogoBookMeAbout.Size = New System.Drawing.Size(213, 71)
        Me.pbLogoBookMeAbout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogoBookMeAbout.TabIndex = 7
        Me.pbLogoBookMeAbout.TabStop = False
        '
        'pbLogoDraraTix
        '
        Me.pbLogoDraraTix.Image = CType(resources.GetObject("pbLogoDraraTix.Image"), System.Drawing.Image)
        Me.pbLogoDraraTix.Location = New System.Drawing.Point(227, 93)
        Me.pbLogoDraraTix.Name = "pbLogoDraraTix"
        Me.pbLogoDraraTix.Size = New System.Drawing.Size(100, 50)
        Me.pbLogoDraraTix.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogoDraraTix.TabIndex = 6
        Me.pbLogoDraraTix.TabStop = False
        '
        'lklURLTrop
        '
        Me.lklURLTrop.AutoSize = True
        Me.lklURLTrop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lklURLTrop.Location = New System.Drawing.Point(127, 275)
        Me.lklURLTrop.Name = "lklURLTrop"
        Me.lklURLTrop.Size = New System.Drawing.Size(98, 13)
        Me.lklURLTrop.TabIndex = 5
        Me.lklURLTrop.TabStop = True
        Me.lklURLTrop.Text = "http://www.nautic-rental.example"
        '
        'lblPour
        '
        Me.lblPour.AutoSize = True
        Me.lblPour.Font = New System.Drawing.Font("MoolBoran", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPour.Location = New System.Drawing.Point(33, 168)
        Me.lblPour.Name = "lblPour"
        Me.lblPour.Size = New System.Drawing.Size(38, 27)
        Me.lblPour.TabIndex = 1
        Me.lblPour.Text = "pour"
        '
        'lblDevPar
        '
        Me.lblDevPar.AutoSize = True
        Me.lblDevPar.Font = New System.Drawing.Font("MoolBoran", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDevPar.Location = New System.Drawing.Point(125, 116)
        Me.lblDevPar.Name = "lblDevPar"
        Me.lblDevPar.Size = New System.Drawing.Size(96, 27)
        Me.lblDevPar.TabIndex = 0
        Me.lblDevPar.Text = "Développé par"
        '
        'pbLogoTrop
        '
        Me.pbLogoTrop.Image = My.Resources.Resources.logo_trop
        Me.pbLogoTrop.Location = New System.Drawing.Point(367, 21)
        Me.pbLogoTrop.Name = "pbLogoTrop"
        Me.pbLogoTrop.Size = New System.Drawing.Size(326, 309)
        Me.pbLogoTrop.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogoTrop.TabIndex = 4
        Me.pbLogoTrop.TabStop = False
        '
        'pbLogoTropTxT
        '
        Me.pbLogoTropTxT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbLogoTropTxT.Image = My.Resources.Resources.logo_tropTxt
        Me.pbLogoTropTxT.Location = New System.Drawing.Point(77, 194)
        Me.pbLogoTropTxT.Name = "pbLogoTropTxT"
        Me.pbLogoTropTxT.Size = New System.Drawing.Size(203, 66)
        Me.pbLogoTropTxT.TabIndex = 2
        Me.pbLogoTropTxT.TabStop = False
        '
        'timLocaActu
        '
        Me.timLocaActu.Enabled = True
        Me.timLocaActu.Interval = 60000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(682, 358)
        Me.Controls.Add(Me.TabControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(702, 401)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(702, 401)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BookMe"
        Me.TabControl.ResumeLayout(False)
        Me.TabLocation.ResumeLayout(False)
        Me.TabLocation.PerformLayout()
        CType(Me.pbLogoBookMeLoca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvMatLoca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvListeLoca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLocationPar.ResumeLayout(False)
        Me.gbLocationPar.PerformLayout()
        CType(Me.pbBackLoca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabClient.ResumeLayout(False)
        Me.TabClient.PerformLayout()
        CType(Me.dgvListeClient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbInfoClient.ResumeLayout(False)
        Me.gbInfoClient.PerformLayout()
        CType(Me.dgvMatLocaClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBackClient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMateriel.ResumeLayout(False)
        Me.TabMateriel.PerformLayout()
        CType(Me.pbLogoBookMeMat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvListeMateriel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbInfoMateriel.ResumeLayout(False)
        Me.gbInfoMateriel.PerformLayout()
        CType(Me.pbBackMat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabArchive.ResumeLayout(False)
        Me.TabArchive.PerformLayout()
        CType(Me.dgvMatArchive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvClientArchive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvLocaArchive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBackArchive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabStat.ResumeLayout(False)
        Me.TabStat.PerformLayout()
        CType(Me.pbLogoBookMeStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbBackStat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabAbout.ResumeLayout(False)
        Me.TabAbout.PerformLayout()
        CType(Me.pbLogoBookMeAbout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogoDraraTix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogoTrop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbLogoTropTxT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
