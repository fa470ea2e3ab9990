Imports Oracle.DataAccess.Client

Public Class frm_nouvelleLocation

    ''' <summary>
    ''' Stock le numéro d'ajout de planche ou voile (du fait du ajouterMat d'un matériel groupé)
    ''' </summary>
    Dim grpPV As Integer

    ''' <summary>
    ''' Actions à faire au chargement de la form
    ''' </summary>
    Private Sub frm_nouvelleLocation_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The first set added gets group number 1.
        grpPV = 0
        ' A booking cannot start before the moment the form opens.
        dtpDebut.MinDate = Now                                                  'Le début de la location ne peut pas être avant maintenant

        RefreshListesMat()
        AfficherListeClient()

        GererBtnSupprimer()
        GererBtnAjouterPad()
        gererBtnAjouterPV()
        GererBtnLouer()

        SelectAllTbRecherche()
        tbRecherche.Focus()
    End Sub

    ''' <summary>
    ''' Ajouter un paddle à la liste location
    ''' </summary>
    Private Sub btnAjouterPad_Click(sender As System.Object, e As System.EventArgs) Handles btnAjouterPad.Click
        AjouterPaddle()
        GererBtnSupprimer()
        GererBtnAjouterPad()
        GererBtnLouer()
    End Sub

    ''' <summary>
    ''' Ajouter une planche à voile et une voile à la liste material
    ''' </summary>
    Private Sub btnAjouterPV_Click(sender As System.Object, e As System.EventArgs) Handles btnAjouterPV.Click
        AjouterPlancheVoile()
        GererBtnSupprimer()
        gererBtnAjouterPV()
        GererBtnLouer()
    End Sub

    ''' <summary>
    ''' Supprimer un matériel de la liste materials
    ''' </summary>
    Private Sub btnSupprimer_Click(sender As System.Object, e As System.EventArgs) Handles btnSupprimer.Click
        SupprimerMaterielListe()
        GererBtnSupprimer()
        GererBtnAjouterPad()
        gererBtnAjouterPV()
        GererBtnLouer()
    End Sub

    ''' <summary>
    ''' Fermer la form SANS LOUER (location est annulée)
    ''' </summary>
    Private Sub btnAnnuler_Click(sender As System.Object, e As System.EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Louer les materials renseignés dans la datagrid materials
    ''' et fermer la form
    ''' </summary>
    Private Sub btnLouer_Click(sender As System.Object, e As System.EventArgs) Handles btnLouer.Click
        LouerMat()
        MsgBox("La location a été enregistrée.", MsgBoxStyle.Information)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Gestion du bouton ajouter PV
    ''' </summary>
    Private Sub dgvPlancheDispo_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPlancheDispo.CellClick
        gererBtnAjouterPV()
    End Sub

    ''' <summary>
    ''' Gestion du bouton ajouter PV
    ''' </summary>
    Private Sub dgvVoileDispo_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvVoileDispo.CellClick
        gererBtnAjouterPV()
    End Sub

    ''' <summary>
    ''' Gestion du bouton louer
    ''' </summary>
    Private Sub dgvClient_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvClient.CellClick
        GererBtnLouer()
    End Sub

    ''' <summary>
    ''' Détecter si la date début location est modifiée, si oui recréer la list des materiels disponibles
    ''' </summary>
    Private Sub dtpDebut_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dtpDebut.ValueChanged
        ' Items already chosen were checked against the old period, so the list is emptied.
        ' RefreshListesMat then reloads every list from the database, which also brings back the
        ' items removed from them.
        dgvMatLouer.Rows.Clear()
        RefreshListesMat()
        GererBtnSupprimer()
        GererBtnAjouterPad()
        gererBtnAjouterPV()
        GererBtnLouer()
    End Sub

    ''' <summary>
    ''' Détecter si la durée location est modifiée, si oui recréer la list des materiels disponibles
    ''' </summary>
    Private Sub nudDuree_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudDuree.ValueChanged
        ' Same rule as for the start date: a new duration can make chosen items overlap other
        ' bookings.
        dgvMatLouer.Rows.Clear()
        RefreshListesMat()
        GererBtnSupprimer()
        GererBtnAjouterPad()
        gererBtnAjouterPV()
        GererBtnLouer()
    End Sub

    ''' <summary>
    ''' Sélectionner toutes les lettres si click dans tbrecherche
    ''' </summary>
    Private Sub tbRecherche_Click(sender As System.Object, e As System.EventArgs) Handles tbRecherche.Click
        ' The text is selected only while the default text is shown, so a click inside a real
        ' search keeps the caret where it is.
        If tbRecherche.Text = "Recherche" Then
            SelectAllTbRecherche()
        End If
    End Sub

    ''' <summary>
    ''' Dès que tbRecherche perd le focus : si elle est vide, remettre le texte par défaut et réafficher la liste
    ''' </summary>
    Private Sub tbRecherche_LostFocus(sender As Object, e As System.EventArgs) Handles tbRecherche.LostFocus
        If tbRecherche.Text.Length = 0 Then
            ' Setting the text fires TextChanged and filters on "Recherche". AfficherListeClient
            ' runs after it and reloads the list, so every client is shown again.
            tbRecherche.Text = "Recherche"
            AfficherListeClient()
            GererBtnLouer()
            SelectAllTbRecherche()
        End If
    End Sub

    ''' <summary>
    ''' Appeler le sub RechercheClient
    ''' </summary>
    Private Sub tbRecherche_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbRecherche.TextChanged
        RechercheClient()
        GererBtnLouer()
    End Sub

    ''' <summary>
    ''' réafficher la fenêtre principale lors de la fermture de cette form
    ''' </summary>
    Private Sub frm_nouvelleLocation_FormClosing(sender As Object, e As Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The main window is enabled again however this form closes.
        frmMain.Enabled = True
    End Sub

    ''' <summary>
    ''' Refresh toutes les listes materials
    ''' </summary>
    Private Sub RefreshListesMat()
        ' Each list is loaded in full first. Booked items are hidden afterwards, since
        ' MasquerLigneMatRes only hides rows that already exist.
        AfficherListe("paddle")
        AfficherListe("planche")
        AfficherListe("voile")

        MasquerLigneMatRes(dgvPadDispo)
        MasquerLigneMatRes(dgvPlancheDispo)
        MasquerLigneMatRes(dgvVoileDispo)
    End Sub

    ''' <summary>
    ''' Afficher la liste des materials disponibles du FK type passé en paramètre
    ''' </summary>
    ''' <param name="type">Le FK du type de material</param>
    Private Sub AfficherListe(ByVal type As String)
        Dim dr As OracleDataReader
        Dim sql As String
        Dim listItem(4) As String

        Select Case type.ToLower
            Case "paddle"
                dgvPadDispo.Focus()
                dgvPadDispo.Rows.Clear()
            Case "planche"
                dgvPlancheDispo.Focus()
                dgvPlancheDispo.Rows.Clear()
            Case "voile"
                dgvVoileDispo.Focus()
                dgvVoileDispo.Rows.Clear()
        End Select

        'Liste des materials existants
        sql = "SELECT stock_no, stock_type, stock_marque, stock_taille " & _
              "FROM vw_stock " & _
              "WHERE stock_type = '" & type.ToLower & "'"
        do_sql(sql, dr)

        While dr.Read
            listItem(0) = dr(0)
            listItem(1) = dr(1)
            listItem(2) = dr(2)
            listItem(3) = dr(3)
            Select Case type.ToLower
                Case "paddle"
                    dgvPadDispo.Rows.Add(listItem)
                Case "planche"
                    dgvPlancheDispo.Rows.Add(listItem)
                Case "voile"
                    dgvVoileDispo.Rows.Add(listItem)
            End Select
        End While
        dr.Close()

        Select Case type.ToLower
            Case "paddle"
                If dgvPadDispo.Rows.Count <> 0 Then
                    dgvPadDispo.Rows.Item(0).Selected = True
                End If
            Case "planche"
                If dgvPlancheDispo.Rows.Count <> 0 Then
                    dgvPlancheDispo.Rows.Item(0).Selected = True
                End If
            Case "voile"
                If dgvVoileDispo.Rows.Count <> 0 Then
                    dgvVoileDispo.Rows.Item(0).Selected = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Masque les lignes du datagridview passé en paramètre si le matériel est déjà loué
    ''' </summary>
    ''' <param name="dgvMat">Datagridview contenantles matériels dispo du type voulu</param>
    Private Sub MasquerLigneMatRes(ByVal dgvMat As DataGridView)
        Dim dr As OracleDataReader
        Dim sql As String
        Dim noMat As Integer

        dgvMat.Focus()

        'liste des numéros des materials réservés sur les dates sélectionnées
        sql = "SELECT UNIQUE stock_no FROM vw_stockLoca WHERE " & _
             "loca_heureDebut < to_date('" & Format(DateAdd("h", nudDuree.Value, dtpDebut.Value), "dd.MM.yyyy HH:mm") & "','dd.mm.yyyy hh24:mi')" & _
             " AND (loca_heureFin > to_date('" & Format(dtpDebut.Value, "dd.MM.yyyy HH:mm") & "','dd.mm.yyyy hh24:mi')" & _
             " OR loca_heureFin < SYSDATE AND loca_isArchive = 0)"
        do_sql(sql, dr)

        While dr.Read
            noMat = dr(0)

            'masquer la ligne qui a le noMat
            For Each row As DataGridViewRow In dgvMat.Rows
                If Not row.IsNewRow Then
                    If row.Cells(0).Value = noMat Then
                        row.Visible = False
                    End If
                End If
            Next

        End While
        dr.Close()

        LigneCouranteVisible(dgvMat)
        'Selectionner le premier visible
        If FirstSelectedVisible(dgvMat) <> -1 Then
            dgvMat.ClearSelection()
            ' After hiding, row 0 may be hidden, so the selection moves to the first visible row.
            dgvMat.Rows.Item(FirstSelectedVisible(dgvMat)).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Afficher la liste des clients
    ''' </summary>
    Private Sub AfficherListeClient()
        Dim dr As OracleDataReader
        Dim sql As String
        Dim listItem(3) As String

        dgvClient.Focus()

        'Liste des clients existants
        sql = "SELECT pers_no, pers_nom, pers_prenom FROM vw_pers"
        do_sql(sql, dr)

        dgvClient.Rows.Clear()

        While dr.Read
            listItem(0) = dr(0)
            listItem(1) = dr(2)
            listItem(2) = dr(1)
            dgvClient.Rows.Add(listItem)
        End While
        dr.Close()

        If dgvClient.Rows.Count <> 0 Then
            dgvClient.Rows.Item(0).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Filtrer les clients de dgvClient selon le texte de tbRecherche
    ''' </summary>
    Private Sub RechercheClient()
        If dgvClient.Rows.Count <> 0 Then
            For i As Integer = 0 To dgvClient.Rows.Count - 1
                With dgvClient.Rows(i)
                    ' A row stays visible when either name cell contains the search text, ignoring
                    ' case. An empty search shows every row.
                    .Visible = _
                        .Cells(1).Value.ToString.ToLower.Contains(tbRecherche.Text.ToLower) _
                        Or .Cells(2).Value.ToString.ToLower.Contains(tbRecherche.Text.ToLower)
                End With
            Next
            LigneCouranteVisible(dgvClient)
        End If
    End Sub

    ''' <summary>
    ''' Selectionner toutes les lettres du textbox recherche
    ''' </summary>
    Private Sub SelectAllTbRecherche()
        tbRecherche.SelectionStart = 0
        tbRecherche.SelectionLength = tbRecherche.Text.Length
        tbRecherche.HideSelection = False
        tbRecherche.Focus()
    End Sub

    ''' <summary>
    ''' ajoute le paddle dgvPadDispo à la liste de materials dgvMatLouer
    ''' </summary>
    Private Sub AjouterPaddle()

        Dim listItem(4) As String

        dgvPadDispo.Focus()
        listItem(0) = dgvPadDispo.CurrentRow.Cells(0).Value
        listItem(1) = dgvPadDispo.CurrentRow.Cells(1).Value
        listItem(2) = dgvPadDispo.CurrentRow.Cells(2).Value
        listItem(3) = dgvPadDispo.CurrentRow.Cells(3).Value

        dgvMatLouer.Rows.Add(listItem)
        SupprimerLigneCourante(dgvPadDispo)
    End Sub

    ''' <summary>
    ''' ajoute la planche à voile et la voile de dgvPVDispo à la liste de materials dgvMatLouer
    ''' </summary>
    Private Sub AjouterPlancheVoile()
        Dim listItem(5) As String
        ' The counter goes up once per set, before either row is added, so the planche and the
        ' voile share one number that no other set in dgvMatLouer has.
        grpPV += 1

        dgvPlancheDispo.Focus()
        listItem(0) = dgvPlancheDispo.CurrentRow.Cells(0).Value
        listItem(1) = dgvPlancheDispo.CurrentRow.Cells(1).Value
        listItem(2) = dgvPlancheDispo.CurrentRow.Cells(2).Value
        listItem(3) = dgvPlancheDispo.CurrentRow.Cells(3).Value
        listItem(4) = grpPV

        dgvMatLouer.Rows.Add(listItem)
        SupprimerLigneCourante(dgvPlancheDispo)

        dgvVoileDispo.Focus()
        listItem(0) = dgvVoileDispo.CurrentRow.Cells(0).Value
        listItem(1) = dgvVoileDispo.CurrentRow.Cells(1).Value
        listItem(2) = dgvVoileDispo.CurrentRow.Cells(2).Value
        listItem(3) = dgvVoileDispo.CurrentRow.Cells(3).Value
        listItem(4) = grpPV

        dgvMatLouer.Rows.Add(listItem)
        SupprimerLigneCourante(dgvVoileDispo)

    End Sub

    ''' <summary>
    ''' Supprime un material de la liste de material location
    ''' </summary>
    Private Sub SupprimerMaterielListe()
        Dim listItem(5) As String

        listItem(0) = dgvMatLouer.CurrentRow.Cells(0).Value
        listItem(1) = dgvMatLouer.CurrentRow.Cells(1).Value
        listItem(2) = dgvMatLouer.CurrentRow.Cells(2).Value
        listItem(3) = dgvMatLouer.CurrentRow.Cells(3).Value
        listItem(4) = dgvMatLouer.CurrentRow.Cells(4).Value

        ' Insert fills the cells before the row joins its list, where Mono's Add refuses the group
        ' number that the list has no column for; the loops go over a copy of the rows, since Mono
        ' stops an enumeration of a list that changes.
        ' The type in column 1 decides which list gets the item back. Removing half of a set also
        ' removes its partner, found by the same group number in column 4, and puts it back in its
        ' own list.
        Select Case listItem(1).ToLower
            Case "paddle"
                dgvPadDispo.Rows.Add(listItem)
            Case "planche"
                dgvPlancheDispo.Rows.Insert(dgvPlancheDispo.Rows.Count, listItem)

                For Each row As DataGridViewRow In dgvMatLouer.Rows.Cast(Of DataGridViewRow).ToList()
                    If Not row.IsNewRow Then
                        If row.Cells(4).Value = listItem(4) And Not row.Cells(0).Value = listItem(0) Then
                            Dim listColumn(5) As String
                            For I As Integer = 0 To 4
                                listColumn(I) = row.Cells(I).Value
                            Next

                            dgvVoileDispo.Rows.Insert(dgvVoileDispo.Rows.Count, listColumn)
                            dgvMatLouer.Rows.Remove(row)
                        End If
                    End If
                Next

            Case "voile"
                dgvVoileDispo.Rows.Insert(dgvVoileDispo.Rows.Count, listItem)

                For Each row As DataGridViewRow In dgvMatLouer.Rows.Cast(Of DataGridViewRow).ToList()
                    If Not row.IsNewRow Then
                        If row.Cells(4).Value = listItem(4) And Not row.Cells(0).Value = listItem(0) Then
                            Dim listColumn(5) As String

                            For I As Integer = 0 To 4
                                listColumn(I) = row.Cells(I).Value
                            Next

                            dgvPlancheDispo.Rows.Insert(dgvPlancheDispo.Rows.Count, listColumn)
                            dgvMatLouer.Rows.Remove(row)
                        End If
                    End If
                Next
        End Select

        ' The selected row is removed last, after any partner row has been taken out.
        dgvMatLouer.Rows.Remove(dgvMatLouer.CurrentRow)

    End Sub

    ''' <summary>
    ''' Louer tous les materials renseignés dans dgvMatLouer et chargés dans la DB 
    ''' </summary>
    Private Sub LouerMat()
        Dim noLoca As Integer
        Dim dr As OracleDataReader
        Dim sql As String

        'Inserer la location dans la BDD
        sql = "INSERT INTO vw_locaMod " & _
            "VALUES('', " & _
            "to_date('" & Format(dtpDebut.Value, "dd.MM.yyyy HH:mm") & "','dd.mm.yyyy hh24:mi'), " & _
            "to_date('" & Format(DateAdd("h", nudDuree.Value, dtpDebut.Value), "dd.MM.yyyy HH:mm") & "','dd.mm.yyyy hh24:mi'), " & _
            dgvClient.CurrentRow.Cells(0).Value & ", 0" & ")"
        do_sql(sql, dr)
        dr.Close()

        'Récupérer le numéro de la location insérée
        sql = "SELECT pkg_location.GetLastLocaNo FROM dual"
        ' This read must come after the insert above. The location number is put in each equipment
        ' insert below, so reading it earlier would tie the equipment to another location.
        do_sql(sql, dr)
        dr.Read()
        noLoca = dr(0)
        dr.Close()

        'inserer les materials dans la DB
        For i As Integer = 0 To dgvMatLouer.Rows.Count - 1

            If dgvMatLouer.Rows(i).Cells(1).Value.ToString.ToLower = "paddle" Then
                sql = "INSERT INTO vw_matPadMod " & _
                    "VALUES (" & noLoca.ToString & ", " & _
                    dgvMatLouer.Rows(i).Cells(0).Value.ToString & ")"
                do_sql(sql, dr)
                dr.Close()

            ElseIf dgvMatLouer.Rows(i).Cells(1).Value.ToString.ToLower = "planche" _
                Or dgvMatLouer.Rows(i).Cells(1).Value.ToString.ToLower = "voile" Then
                ' For a planche or voile row, look only at later rows for the one with the same
                ' group number and a different stock number. AjouterPlancheVoile gives both halves
                ' of a set the same group number, so each set gives one vw_matPVMod row. The first
                ' of the two rows in the grid goes in the first equipment position.
                For r As Integer = i + 1 To dgvMatLouer.Rows.Count - 1
                    If dgvMatLouer.Rows(r).Cells(4).Value = dgvMatLouer.Rows(i).Cells(4).Value _
                        And Not dgvMatLouer.Rows(r).Cells(0).Value = dgvMatLouer.Rows(i).Cells(0).Value Then
                        ' Both rows become "ok", so when the outer loop reaches the partner row it
                        ' no longer matches "planche" or "voile" and is skipped.
                        dgvMatLouer.Rows(i).Cells(1).Value = "ok"
                        dgvMatLouer.Rows(r).Cells(1).Value = "ok"
                        sql = "INSERT INTO vw_matPVMod " & _
                            "VALUES (" & noLoca.ToString & ", " & _
                            dgvMatLouer.Rows(i).Cells(0).Value.ToString & ", " & _
                            dgvMatLouer.Rows(r).Cells(0).Value.ToString & ")"
                        do_sql(sql, dr)
                        dr.Close()
                    End If
                Next
            ElseIf dgvMatLouer.Rows(i).Cells(1).Value.ToString.ToLower = "ok" Then
            End If
        Next

        ' The main window's location tab shows the new booking only after this refresh.
        frmMain.RefreshTabLocation()
    End Sub

    ''' <summary>
    ''' Retourner l'index du premier rows visible d'un datagridview
    ''' </summary>
    ''' <param name="dgv">le datagridviex à analyser</param>
    ''' <returns>index de la 1re ligne visible ou -1 si aucune ligne visible</returns>
    Private Function FirstSelectedVisible(ByVal dgv As DataGridView) As Integer
        ' Returns -1 when the grid is empty or every row is hidden.
        If dgv.Rows.Count <> 0 Then
            For i As Integer = 0 To (dgv.Rows.Count - 1)
                If dgv.Rows(i).Visible Then
                    Return i
                End If
            Next
        End If
        Return -1
    End Function

    ''' <summary>
    ''' Activer/désactiver le bouton supprimer location
    ''' </summary>
    Private Sub GererBtnSupprimer()
        ' AllowUserToAddRows is False, so Rows.Count counts only real items.
        btnSupprimer.Enabled = dgvMatLouer.Rows.Count <> 0
    End Sub

    ''' <summary>
    ''' Activer/désactiver le bouton louer
    ''' </summary>
    Private Sub GererBtnLouer()
        ' The search hides clients, so the button needs a visible client, not just any row.
        btnLouer.Enabled = (dgvMatLouer.Rows.Count <> 0) And Not (FirstSelectedVisible(dgvClient) = -1)
    End Sub

    ''' <summary>
    ''' Activer/désactiver le bouton ajouter paddle
    ''' </summary>
    Private Sub GererBtnAjouterPad()
        ' Booked items are hidden, not removed, so the button needs a visible row, not just any
        ' row.
        btnAjouterPad.Enabled = Not (FirstSelectedVisible(dgvPadDispo) = -1)
    End Sub

    ''' <summary>
    ''' Activer/désactiver le bouton ajouter PlancheVoile
    ''' </summary>
    Private Sub gererBtnAjouterPV()
        ' A set needs one planche and one voile, so both lists must have a visible row.
        btnAjouterPV.Enabled = (Not (FirstSelectedVisible(dgvPlancheDispo) = -1)) And (Not (FirstSelectedVisible(dgvVoileDispo) = -1))
    End Sub
End Class
