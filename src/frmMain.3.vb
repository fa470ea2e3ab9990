Imports Oracle.DataAccess.Client

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Location"

    'Fonctions

    ''' <summary>
    ''' Permet d'afficher les locations actuelles et en cours
    ''' </summary>
    Private Sub AfficherLocationsActu()
        Dim reader As OracleDataReader
        Dim sql As String
        Dim ligneTab(9) As String 'Le tableau pour les lignes

        dgvListeLoca.Focus() 'Mettre le focus sur le datagridview

        sql = "SELECT loca_no, pers_prenom, loca_heureDebut, loca_heureFin, pers_no, pers_nom, pers_tel, pers_adresse, pers_mail FROM vw_locaClient WHERE loca_isArchive = 0 ORDER BY loca_heureFin"
        do_sql(sql, reader)

        dgvListeLoca.Rows.Clear() 'Vider le DataGridView

        'Boucler dans le select
        While reader.Read()
            'Ajouter les cellules de la ligne
            ligneTab(0) = reader(0).ToString()
            ligneTab(1) = reader(1).ToString()
            ligneTab(2) = Format(reader(2), "dd.MM.yyyy HH:mm")
            ligneTab(3) = Format(reader(3), "dd.MM.yyyy HH:mm")
            ligneTab(4) = reader(4).ToString()
            ligneTab(5) = reader(5).ToString()
            ligneTab(6) = reader(6).ToString()
            ligneTab(7) = reader(7).ToString()
            ligneTab(8) = reader(8).ToString()
            ' Insert fills the cells before the new row raises SelectionChanged; Mono's Add fills them after.
            dgvListeLoca.Rows.Insert(dgvListeLoca.Rows.Count, ligneTab)
        End While

        'Sélectionner la première ligne
        If dgvListeLoca.Rows.Count <> 0 Then
            dgvListeLoca.Rows(0).Selected = True
        End If

        ColorierLignesLoca()
    End Sub

    ''' <summary>
    ''' Permet de colorier les lignes de location en cours et en retard
    ''' </summary>
    Private Sub ColorierLignesLoca()
        If dgvListeLoca.Rows.Count <> 0 Then
            For i As Integer = 0 To dgvListeLoca.Rows.Count - 1 'Boucler dans les lignes 
                If dgvListeLoca.Rows(i).Cells(3).Value <= Now Then 'Si la date de fin est passé, mettre en rouge
                    dgvListeLoca.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                    dgvListeLoca.Rows(i).DefaultCellStyle.SelectionForeColor = Color.MediumVioletRed
                ElseIf dgvListeLoca.Rows(i).Cells(2).Value <= Now Then 'Si la date de début est passé, mettre en vert
                    dgvListeLoca.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                    dgvListeLoca.Rows(i).DefaultCellStyle.SelectionForeColor = Color.LightGreen
                Else 'Sinon restituer le style par défaut
                    dgvListeLoca.Rows(i).DefaultCellStyle.ForeColor = SystemColors.WindowText
                    dgvListeLoca.Rows(i).DefaultCellStyle.SelectionForeColor = SystemColors.HighlightText
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Permet d'afficher les information d'un client sur la page des locations
    ''' </summary>
    Private Sub AfficherDetailClientLocation()
        If dgvListeLoca.Rows.Count <> 0 Then
            'Remplir les champs
            tbNoClientLoca.Text = dgvListeLoca.CurrentRow.Cells(4).Value.ToString()
            tbNomLoca.Text = dgvListeLoca.CurrentRow.Cells(5).Value.ToString()
            tbPrenomLoca.Text = dgvListeLoca.CurrentRow.Cells(1).Value.ToString()
            tbTelephoneLoca.Text = dgvListeLoca.CurrentRow.Cells(6).Value.ToString()
            tbAdresseLoca.Text = dgvListeLoca.CurrentRow.Cells(7).Value.ToString()
            tbMailLoca.Text = dgvListeLoca.CurrentRow.Cells(8).Value.ToString()
            'Colorier le champs client effacé
            ColorierClientEfface()
        End If
    End Sub

    ''' <summary>
    ''' Permet de colorier le champs nom et prénom du client dans un champs effacé
    ''' </summary>
    Private Sub ColorierClientEfface()
        Dim reader As OracleDataReader
        Dim sql As String

        If tbNoClientLoca.Text.Length <> 0 Then
            sql = "SELECT pers_isArchive FROM vw_persMod WHERE pers_no = " & tbNoClientLoca.Text
            do_sql(sql, reader)
            reader.Read()

            If reader(0) = 1 Then
                'Mettre en orange si client effacé
                tbNoClientLoca.BackColor = Color.Orange
                tbNomLoca.BackColor = Color.Orange
                tbPrenomLoca.BackColor = Color.Orange
            Else
                'Restituer la couleur standard
                tbNoClientLoca.BackColor = SystemColors.Control
                tbNomLoca.BackColor = SystemColors.Control
                tbPrenomLoca.BackColor = SystemColors.Control
            End If
        End If
    End Sub

    ''' <summary>
    ''' Permet d'afficher les matériels en cours de location
    ''' </summary>
    Private Sub AfficherMatLocaActu()
        Dim reader As OracleDataReader
        Dim sql As String
        Dim ligneTab(4) As String 'Le tableau pour les lignes

        If dgvListeLoca.Rows.Count <> 0 Then

            dgvMatLoca.Focus() 'Mettre le focus sur le datagridview

            sql = "SELECT stock_no, stock_type, stock_marque, stock_taille FROM vw_matLoca WHERE loca_no = " & dgvListeLoca.CurrentRow.Cells(0).Value & " ORDER BY stock_type"
            do_sql(sql, reader)

            dgvMatLoca.Rows.Clear() 'Vider le DataGridView

            'Boucler dans le select
            While reader.Read()
                'Ajouter les cellules de la ligne
                ligneTab(0) = reader(0)
                ligneTab(1) = reader(1).ToString()
                ligneTab(2) = reader(2).ToString()
                ligneTab(3) = reader(3)
                dgvMatLoca.Rows.Add(ligneTab)
            End While

            'Sélectionner la première ligne
            If dgvMatLoca.Rows.Count <> 0 Then
                dgvMatLoca.Rows(0).Selected = True
                ColorierMatEfface()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Permet de colorier le matériel effacé
    ''' </summary>
    Private Sub ColorierMatEfface()
        Dim reader As OracleDataReader
        Dim i As Integer
        Dim sql As String

        If dgvMatLoca.Rows.Count <> 0 Then
            For i = 0 To dgvMatLoca.Rows.Count - 1
                sql = "SELECT stock_isArchive FROM vw_stockMod WHERE stock_no = " & dgvMatLoca.Rows(i).Cells(0).Value.ToString()
                do_sql(sql, reader)
                reader.Read()

                If reader(0) = 1 Then
                    dgvMatLoca.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                    dgvMatLoca.Rows(i).DefaultCellStyle.SelectionForeColor = Color.Red
                Else
                    dgvMatLoca.Rows(i).DefaultCellStyle.ForeColor = SystemColors.WindowText
                    dgvMatLoca.Rows(i).DefaultCellStyle.SelectionForeColor = SystemColors.WindowText
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Permet de supprimer une location
    ''' </summary>
    Private Sub SupprimerLocation()

        Dim reader As OracleDataReader
        Dim sql As String

        'Supprimer la location
        sql = "DELETE FROM vw_locaMod WHERE loca_no = " & dgvListeLoca.CurrentRow.Cells(0).Value
        do_sql(sql, reader)

        'Vider les champs et rafraichir
        ViderDetailClientLocation()
        RefreshTabLocation()
    End Sub

    ''' <summary>
    ''' Permet de vider les champs en relation avec un client d'une location
    ''' </summary>
    Private Sub ViderDetailClientLocation()
        'Vider les champs
        tbNoClientLoca.Text = ""
        tbNomLoca.Text = ""
        tbPrenomLoca.Text = ""
        tbTelephoneLoca.Text = ""
        tbAdresseLoca.Text = ""
        tbMailLoca.Text = ""

        'Vider le datagridview
        dgvMatLoca.Rows.Clear()

    End Sub

    ''' <summary>
    ''' Permet de faire le retour d'une location
    ''' </summary>
    Private Sub RetourLocation()
        Dim reader As OracleDataReader
        Dim sql As String

        'Mettre à jour l'archive de la location
        sql = "UPDATE vw_locaMod SET loca_isArchive = 1 WHERE loca_no = " & dgvListeLoca.CurrentRow.Cells(0).Value
        do_sql(sql, reader)

        'RAFRAICHIR
        RefreshTabLocation()
    End Sub

    ''' <summary>
    ''' Calculer le prix de la location
    ''' </summary>
    Private Sub CalculerPrix(ByVal isMineurAVS As Boolean)
        Dim prix As Double = 0
        Dim nbHeures As Long

        For Each ligne As DataGridViewRow In dgvMatLoca.Rows
            If Not ligne.IsNewRow Then
                Dim typeMat As String = ligne.Cells(1).Value.ToString().ToLower()

                If typeMat = "planche" Then
                    If isMineurAVS Then
                        prix += 24
                    Else
                        prix += 29
                    End If
                ElseIf typeMat = "paddle" Then
                    If isMineurAVS Then
                        prix += 15
                    Else
                        prix += 20
                    End If
                End If
            End If
        Next

        nbHeures = DateDiff(DateInterval.Hour, CDate(dgvListeLoca.CurrentRow.Cells(2).Value), CDate(dgvListeLoca.CurrentRow.Cells(3).Value))

        prix *= nbHeures

        MsgBox("Le montant total pour cette location est : " & FormatNumber(Math.Round(prix, 2), 2) & " CHF", MsgBoxStyle.Information)
    End Sub


    'Gestion des boutons

    ''' <summary>
    ''' Permet d'activer le bouton de suppression de location 
    ''' </summary>
    Private Sub GererbtnSupprimerLocation()
        btnSupprimerLocation.Enabled = dgvListeLoca.Rows.Count <> 0
    End Sub

    ''' <summary>
    ''' Permet d'activer le bouton de retour de location 
    ''' </summary>
    Private Sub GererbtnRetourLocation()
        btnRetourLocation.Enabled = dgvListeLoca.Rows.Count <> 0 AndAlso dgvListeLoca.CurrentRow.Cells(2).Value < Date.Now
    End Sub
#End Region

#Region "Client"

    'Fonctions

    ''' <summary>
    ''' Permet de rafraichir l'onglet Client
    ''' </summary>
    Public Sub RefreshTabClient()
        tbRecherche.Text = "Recherche"
        SelectAllTbRecherche()
        AfficherListeClient()
        AfficherDetailClient()
        AfficherMatLocaClient()
        GererBtnSupprimerClient()
        GererBtnModifierClient()
        tbRecherche.Focus()
    End Sub

    ''' <summary>
    ''' Permet d'afficher la liste des clients actifs
    ''' </summary>
    Private Sub AfficherListeClient()
        Dim reader As OracleDataReader
        Dim sql As String
        Dim ligneTab(7) As String 'Le tableau pour les lignes

        dgvListeClient.Focus() 'Mettre le focus sur le datagridview

        sql = "SELECT pers_no, pers_nom, pers_prenom, pers_tel, pers_adresse, pers_mail, pers_isAdmin FROM vw_persMod WHERE pers_isArchive = 0 ORDER BY pers_nom, pers_prenom"
        do_sql(sql, reader)

        dgvListeClient.Rows.Clear() 'Vider le DataGridView

        'Boucler dans le select
        While reader.Read()
            'Ajouter les cellules de la ligne
            ligneTab(0) = reader(0).ToString()
            ligneTab(1) = reader(1).ToString()
            ligneTab(2) = reader(2).ToString()
            ligneTab(3) = reader(3).ToString()
            ligneTab(4) = reader(4).ToString()
            ligneTab(5) = reader(5).ToString()
            ligneTab(6) = reader(6).ToString()
            ' Insert fills the cells before the new row raises SelectionChanged; Mono's Add fills them after.
            dgvListeClient.Rows.Insert(dgvListeClient.Rows.Count, ligneTab)
        End While

        'Sélectionner la première ligne
        If dgvListeClient.Rows.Count <> 0 Then
            dgvListeClient.Rows(0).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Permet d'afficher les labels contenants les information sur le client sélectionné 
    ''' </summary>
    Private Sub AfficherDetailClient()
        If dgvListeClient.Rows.Count <> 0 Then
            tbNoClientClient.Text = dgvListeClient.CurrentRow.Cells(0).Value.ToString()
            tbNomClient.Text = dgvListeClient.CurrentRow.Cells(1).Value
            tbPrenomClient.Text = dgvListeClient.CurrentRow.Cells(2).Value
            tbTelephoneClient.Text = dgvListeClient.CurrentRow.Cells(3).Value
            tbAdresseClient.Text = dgvListeClient.CurrentRow.Cells(4).Value
            tbMailClient.Text = dgvListeClient.CurrentRow.Cells(5).Value
            cbIsAdmin.Checked = dgvListeClient.CurrentRow.Cells(6).Value = 1

            mtbPwdClient.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Permet de charger la liste du matériel loué par un client
    ''' </summary>
    Private Sub AfficherMatLocaClient()
        Dim reader As OracleDataReader
        Dim sql As String
        Dim ligneTab(4) As String 'Le tableau pour les lignes

        'Afficher dans le cas ou un client est sélectionné
        If tbNoClientClient.Text.Length <> 0 Then

            dgvMatLocaClient.Focus() 'Mettre le focus sur le datagridview

            sql = "SELECT stock_no, stock_type, stock_marque, stock_taille FROM vw_matClient WHERE loca_pers_no = " & tbNoClientClient.Text
            do_sql(sql, reader)

            dgvMatLocaClient.Rows.Clear() 'Vider le DataGridView

            'Boucler dans le select
            While reader.Read()
                'Ajouter les cellules de la ligne
                ligneTab(0) = reader(0)
                ligneTab(1) = reader(1)
                ligneTab(2) = reader(2)
                ligneTab(3) = reader(3)
                dgvMatLocaClient.Rows.Add(ligneTab)
            End While

            'Sélectionner la première ligne
            If dgvMatLocaClient.Rows.Count <> 0 Then
                dgvMatLocaClient.Rows(0).Selected = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Permet de rechercher un client par rapport à ses noms et prénoms
    ''' </summary>
    Private Sub RechercheClient()
        If dgvListeClient.Rows.Count <> 0 Then
            For i As Integer = 0 To dgvListeClient.Rows.Count - 1 'Boucler dans les lignes 
                With dgvListeClient.Rows(i)
                    .Visible = .Cells(1).Value.ToString().ToLower.Contains(tbRecherche.Text.ToLower()) Or .Cells(2).Value.ToString().ToLower.Contains(tbRecherche.Text.ToLower())
                End With
            Next
            LigneCouranteVisible(dgvListeClient)
        End If
    End Sub

    ''' <summary>
    ''' Permet de sélectionner tout le contenu du champ recherche client
    ''' </summary>
    Private Sub SelectAllTbRecherche()
        tbRecherche.SelectionStart = 0
        tbRecherche.SelectionLength = tbRecherche.Text.Length()
        tbRecherche.HideSelection = False
    End Sub

    ''' <summary>
    ''' Permet de supprimer (archiver) le client sélectionné s'il n'est pas administrateur
    ''' </summary>
    Private Sub SupprimerClient()
        Dim reader As OracleDataReader
        Dim sql As String

        sql = "SELECT pers_isAdmin FROM vw_persMod WHERE pers_no = " & dgvListeClient.CurrentRow.Cells(0).Value.ToString()
        do_sql(sql, reader)

        reader.Read()

        'Vérifier que ce n'est pas un administrateur, si ok archiver
        If Not reader(0) = 1 Then
            sql = "UPDATE vw_persMod SET pers_isArchive = 1 WHERE pers_no = " & dgvListeClient.CurrentRow.Cells(0).Value.ToString()
            do_sql(sql, reader)
            MsgBox("Le client a été supprimé.", MsgBoxStyle.Information)

            'Rafraichir
            RefreshTabClient()
        End If
    End Sub

    ''' <summary>
    ''' Permet de modifier les données et le mot de passe du client
    ''' </summary>
    Private Sub ModifierClient()
        Dim reader As OracleDataReader
        Dim sql As String
        Dim isAdmin As Integer = 0

        If ChampsClientValide() Then

            'Determiner si on doit baisser les droits
            If cbIsAdmin.Checked Then
                isAdmin = 1
            End If

            'Modifier les données du client (sauf le pwd)
            sql = "UPDATE vw_persMod SET " & _
                "pers_nom = '" & tbNomClient.Text.Replace("'", "''") & "', " & _
                "pers_prenom = '" & tbPrenomClient.Text.Replace("'", "''") & "', " & _
                "pers_tel = '" & tbTelephoneClient.Text & "', " & _
                "pers_adresse = '" & tbAdresseClient.Text.Replace("'", "''") & "', " & _
                "pers_mail = '" & tbMailClient.Text.Replace("'", "''") & "', " & _
                "pers_isAdmin = " & isAdmin.ToString() & _
                " WHERE pers_no = " & tbNoClientClient.Text

            do_sql(sql, reader)

            If mtbPwdClient.Text.Length <> 0 Then
                'Modifier le mot de passe 

                If PwdExist() Then
                    'Update md5
                    Dim pwdModClient As New Md5Hash()
                    sql = "UPDATE vw_pwd SET pwd_md5 = '" & pwdModClient.Md5FromString(mtbPwdClient.Text) & "' WHERE pwd_pers_no = " & tbNoClientClient.Text
                Else
                    'Insert md5
                    Dim pwdNewClient As New Md5Hash()
                    sql = "INSERT INTO vw_pwd VALUES(" & tbNoClientClient.Text & ",'" & pwdNewClient.Md5FromString(mtbPwdClient.Text) & "')"
                End If

                do_sql(sql, reader)

            End If

            'Rafraichir
            RefreshTabClient()
        End If
    End Sub

    ''' <summary>
    ''' Permet de vérifier si le client possède déjà un mot de passe
    ''' </summary>
    Private Function PwdExist() As Boolean
        Dim reader As OracleDataReader
        Dim sql As String

        sql = "SELECT count(pwd_pers_no) FROM vw_pwd WHERE pwd_pers_no = " & tbNoClientClient.Text
        do_sql(sql, reader)

        reader.Read()

        If Not reader(0) = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Permet de vérifier que les champs sont remplis et respectent la taille du champs dans la BDD
    ''' </summary>
    ''' <returns>True -> les champs sont valides ; False -> Un champs est invalide</returns>
    Private Function ChampsClientValide() As Boolean
        If tbNoClientClient.Text = "" Then
            Return False
        ElseIf (tbNomClient.Text = "") Or (tbNomClient.Text.Length > 30) Then
            Return False
        ElseIf (tbPrenomClient.Text = "") Or (tbPrenomClient.Text.Length > 30) Then
            Return False
        ElseIf (tbTelephoneClient.Text = "") Or (tbTelephoneClient.Text.Length > 20) Or Not IsNumeric(tbTelephoneClient.Text) Then
            Return False
        ElseIf (tbAdresseClient.Text.Length > 50) Then
            Return False
        ElseIf (tbMailClient.Text.Length > 30) Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub GererEtatCbIsAdmin()
        Dim reader As OracleDataReader
        Dim sql As String

        sql = "SELECT count(pers_no) FROM vw_persMod WHERE pers_isAdmin = 1"
        do_sql(sql, reader)

        reader.Read()

        'Si deuxième admin, peut annuler son rôle d'admin 
        If (reader(0) = 1) And (dgvListeClient.CurrentRow.Cells(6).Value = 1) Then
            cbIsAdmin.Checked = True
        End If
    End Sub

    'Gestion des boutons

    ''' <summary>
    ''' Permet de gérér l'état du bouton pour modifier un client
    ''' </summary>
    Private Sub GererBtnModifierClient()
        btnModifierClient.Enabled = ChampsClientValide()
    End Sub

    ''' <summary>
    ''' Permet de gérér l'état du bouton pour supprimer un client
    ''' </summary>
    Private Sub GererBtnSupprimerClient()
        btnSupprimerClient.Enabled = dgvListeClient.Rows.GetFirstRow(DataGridViewElementStates.Visible) <> -1
    End Sub

#End Region

#Region "Matériel"

    'Fonctions

    ''' <summary>
    ''' Permet de rafraichir l'onglet matériel 
    ''' </summary>
    Public Sub RefreshTabMateriel()
        AfficherListeMateriel()
        AfficherDetailMat()
        GererBtnModifierMat()
        GererBtnSupprimerMat()
    End Sub

    ''' <summary>
    ''' Permet de charger la liste du matériel
    ''' </summary>
    Private Sub AfficherListeMateriel()
        Dim reader As OracleDataReader
        Dim sql As String
        Dim ligneTab(4) As String 'Le tableau pour les lignes

        dgvListeMateriel.Focus() 'Mettre le focus sur le datagridview

        sql = "SELECT stock_no, stock_type, stock_marque, stock_taille FROM vw_stock"
        do_sql(sql, reader)

        dgvListeMateriel.Rows.Clear() 'Vider le DataGridView

        'Boucler dans le select
        While reader.Read()
            'Ajouter les cellules de la ligne
            ligneTab(0) = reader(0)
            ligneTab(1) = reader(1)
            ligneTab(2) = reader(2)
            ligneTab(3) = reader(3)
            ' Insert fills the cells before the new row raises SelectionChanged; Mono's Add fills them after.
            dgvListeMateriel.Rows.Insert(dgvListeMateriel.Rows.Count, ligneTab)
        End While

        'Sélectionner la première ligne
        If dgvListeMateriel.Rows.Count <> 0 Then
            dgvListeMateriel.Rows(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Permet d'afficher le détail du matériel sélectionné
    ''' </summary>
    Private Sub AfficherDetailMat()
        Dim reader As OracleDataReader
        Dim sql As String

        'Afficher dans le cas ou un matériel est sélectionné
        If dgvListeMateriel.Rows.Count <> 0 Then

            tbNoMat.Text = dgvListeMateriel.CurrentRow.Cells(0).Value.ToString()

            Dim typeMat = dgvListeMateriel.CurrentRow.Cells(1).Value.ToString().ToLower
            If typeMat = "paddle" Then
                cbbTypeMat.SelectedIndex = 0
            ElseIf typeMat = "planche" Then
                cbbTypeMat.SelectedIndex = 1
            ElseIf typeMat = "voile" Then
                cbbTypeMat.SelectedIndex = 2
            End If

            tbMarqueMat.Text = dgvListeMateriel.CurrentRow.Cells(2).Value.ToString()
            tbTailleMat.Text = dgvListeMateriel.CurrentRow.Cells(3).Value.ToString()

            sql = "SELECT count(*) FROM vw_stockLoca " & _
                " WHERE stock_no = " & dgvListeMateriel.CurrentRow.Cells(0).Value & _
                " AND loca_heureDebut < SYSDATE AND loca_isArchive = 0"
            do_sql(sql, reader)

            reader.Read()

            cbEnLocationMat.Checked = (reader(0) > 0)
        End If
    End Sub

    ''' <summary>
    ''' Permet de supprimer du matériel
    ''' </summary>
    Private Sub SupprimerMateriel()

        Dim reader As OracleDataReader
        Dim sql As String

        'Mettre à jour l'archive
        sql = "UPDATE vw_stockMod SET stock_isArchive = 1 WHERE stock_no = " & dgvListeMateriel.CurrentRow.Cells(0).Value
        do_sql(sql, reader)

        'Vider les champs de détail du matériel
        cbbTypeMat.SelectedIndex = -1
        tbNoMat.Text = ""
        tbMarqueMat.Text = ""
        tbTailleMat.Text = ""
        cbEnLocationMat.Checked = False

        'Rafraichir
        RefreshTabMateriel()
    End Sub

    ''' <summary>
    ''' Permet de modifier du matériel
    ''' </summary>
    Private Sub ModifierMateriel()
        Dim reader As OracleDataReader
        Dim sql As String

        If ChampsMaterielValide() Then

            'Modifier les données du matériel (sauf le état de location)
            sql = "UPDATE vw_stockMod SET " & _
                "stock_type = '" & cbbTypeMat.Text.ToLower() & "', " & _
                "stock_marque = '" & tbMarqueMat.Text.Replace("'", "''") & "', " & _
                "stock_taille = '" & tbTailleMat.Text.Trim() & "' " & _
                "WHERE stock_no = " & tbNoMat.Text

            do_sql(sql, reader)
        End If

        'Rafraichir
        RefreshTabMateriel()

    End Sub

    ''' <summary>
    ''' Permet de vérifier que les champs sont remplis et respectent la taille du champs dans la BDD
    ''' </summary>
    ''' <returns>True -> les champs sont valides ; False -> Un champs est invalide</returns>
    Private Function ChampsMaterielValide() As Boolean
        If (tbMarqueMat.Text = "") Or (tbMarqueMat.Text.Length > 30) Then
            Return False
        ElseIf (tbTailleMat.Text = "") Or (tbTailleMat.Text.Length > 3) Or Not IsNumeric(tbTailleMat.Text) Then
            Return False
        ElseIf tbNoMat.Text.Length = 0 Then
            Return False
        ElseIf cbbTypeMat.SelectedIndex = -1 Then
            Return False
        Else
            Return True
        End If
    End Function

    'Gestion des boutons

    ''' <summary>
    ''' Permet d'activer ou non le bouton pour supprimer du matériel
    ''' </summary>
    Private Sub GererBtnSupprimerMat()
        btnSupprimerMat.Enabled = Not dgvListeMateriel.Rows.Count = 0
    End Sub

    ''' <summary>
    ''' Permet d'activer ou non le bouton pour modifier du matériel
    ''' </summary>
    Private Sub GererBtnModifierMat()
        btnModifierMat.Enabled = ChampsMaterielValide()
    End Sub

#End Region

#Region "Archives"
    Private Sub RefreshTabArchives()
        AfficherLocaArchive()
        AfficherMatArchive()
        AfficherClientArchive()
        GérerBtnRestauClient()
    End Sub

    Private Sub AfficherLocaArchive()
        Dim reader As OracleDataReader
        Dim sql As String
        Dim ligneTab(4) As String

        dgvLocaArchive.Focus()

        sql = "SELECT loca_no, pers_prenom, loca_heureDebut, loca_heureFin FROM vw_locaClient WHERE loca_isArchive = 1 ORDER BY loca_heureFin DESC"
        do_sql(sql, reader)

        dgvLocaArchive.Rows.Clear()

        While reader.Read()
            ligneTab(0) = reader(0).ToString()
            ligneTab(1) = reader(1).ToString()
            ligneTab(2) = Format(reader(2), "dd.MM.yyyy HH:mm")
            ligneTab(3) = Format(reader(3), "dd.MM.yyyy HH:mm")
            dgvLocaArchive.Rows.Add(ligneTab)
        End While

        'Sélectionner la première ligne
        If dgvLocaArchive.Rows.Count <> 0 Then
            dgvLocaArchive.Rows(0).Selected = True
        End If
    End Sub

    Private Sub AfficherMatArchive()
        Dim reader As OracleDataReader
        Dim sql As String
        Dim ligneTab(4) As String

        dgvMatArchive.Focus()

        sql = "SELECT stock_no, stock_type, stock_marque, stock_taille FROM vw_stockMod WHERE stock_isArchive = 1 ORDER BY stock_no"
        do_sql(sql, reader)

        dgvMatArchive.Rows.Clear()

        While reader.Read()
            ligneTab(0) = reader(0).ToString()
            ligneTab(1) = reader(1).ToString()
            ligneTab(2) = reader(2).ToString()
            ligneTab(3) = reader(3).ToString()
            dgvMatArchive.Rows.Add(ligneTab)
        End While

        'Sélectionner la première ligne
        If dgvMatArchive.Rows.Count <> 0 Then
            dgvMatArchive.Rows(0).Selected = True
        End If
    End Sub

    Private Sub AfficherClientArchive()
        Dim reader As OracleDataReader
        Dim sql As String
        Dim ligneTab(6) As String

        dgvClientArchive.Focus()

        sql = "SELECT pers_no, pers_nom, pers_prenom, pers_tel, pers_mail, pers_adresse " & _
            " FROM vw_persMod WHERE pers_isArchive = 1 ORDER BY pers_nom, pers_prenom"
        do_sql(sql, reader)

        dgvClientArchive.Rows.Clear()

        While reader.Read()
            ligneTab(0) = reader(0).ToString()
            ligneTab(1) = reader(1).ToString()
            ligneTab(2) = reader(2).ToString()
            ligneTab(3) = reader(3).ToString()
            ligneTab(4) = reader(4).ToString()
            ligneTab(5) = reader(5).ToString()

            dgvClientArchive.Rows.Add(ligneTab)
        End While

        'Sélectionner la première ligne
        If dgvClientArchive.Rows.Count <> 0 Then
            dgvClientArchive.Rows(0).Selected = True
        End If
    End Sub

    Private Sub RestaurerClient()
        Dim reader As OracleDataReader
        Dim sql As String


        sql = "UPDATE vw_persMod SET pers_isArchive = 0 WHERE pers_no = " & dgvClientArchive.CurrentRow.Cells(0).Value.ToString()
        do_sql(sql, reader)

        'RAFRAICHIR
        RefreshTabArchives()
    End Sub


    Private Sub GérerBtnRestauClient()
        btnRestauClient.Enabled = Not dgvClientArchive.Rows.Count = 0
    End Sub
#End Region

End Class
