' Drives the main window of a rental application. On load it opens the database connection,
' disables the form and shows the login dialog; only after an OK result does Init fill the rentals
' tab and, when isAdmin is false, remove the admin-only tabs and hide the admin fields. Tab
' switches, a timer tick and grid selection changes call refresh and button-state routines, so the
' detail panes and buttons follow the selected row. The buttons that create records disable this
' form while a secondary form is shown. On closing, grid selections are cleared before the
' connection is closed.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Init reads this flag once, so it only has an effect if it is set before the login dialog
    ''' returns OK.
    ''' </summary>
    Public Sub SetIsAdmin(ByVal boo As Boolean)
        isAdmin = boo


    End Sub

#Region "Frm load & closing"

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection is opened before the login dialog, so it is already open when Init's
        ' refresh runs.
        connection()
        ' The form is disabled so it cannot be used behind the login dialog.
        Me.Enabled = False
        ' When the dialog returns anything other than OK, Init is skipped and no tab is filled.
        If frmlogin.ShowDialog(Me) = DialogResult.OK Then
            Init()
        End If

    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Mono's DataGridView raises SelectionChanged when it is disposed with a selection, and the
        ' handlers would then read the closed connection: clear the selections while it is open.
        For Each dgv As DataGridView In {dgvListeLoca, dgvListeClient, dgvListeMateriel}
            dgv.ClearSelection()
        Next
        deconnection()

    End Sub

    Private Sub TabControl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl.SelectedIndexChanged

        ' Each test uses IndexOf on the current page list rather than a fixed index, because Init
        ' may remove TabMateriel and TabArchive. A removed page gives -1, which matches nothing as
        ' long as some tab is selected.
        If TabControl.SelectedIndex = TabControl.TabPages.IndexOf(TabLocation) Then
            RefreshTabLocation()
        End If

        If TabControl.SelectedIndex = TabControl.TabPages.IndexOf(TabClient) Then
            RefreshTabClient()
        End If

        If TabControl.SelectedIndex = TabControl.TabPages.IndexOf(TabMateriel) Then
            RefreshTabMateriel()
        End If

        If TabControl.SelectedIndex = TabControl.TabPages.IndexOf(TabArchive) Then
            RefreshTabArchives()
        End If

        If TabControl.SelectedIndex = TabControl.TabPages.IndexOf(TabStat) Then
            RefreshTabStats()
        End If

    End Sub

#End Region


#Region "Gestion Tab Location"

    Private Sub TimLocaActu_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timLocaActu.Tick

        ' Refreshes only while the rentals tab is showing, so the timer does not reload data for
        ' hidden tabs.
        If TabControl.SelectedIndex = TabControl.TabPages.IndexOf(TabLocation) Then
            RefreshTabLocation()
        End If

    End Sub

    Private Sub btn_nouvelleLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouvelleLocation.Click
        ' The new-rental form is shown modeless, so disabling this form is what stops input here
        ' while it is open.
        Me.Enabled = False
        frm_nouvelleLocation.Show()

    End Sub

    Private Sub btnSupprimerLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerLocation.Click

        If MsgBox("Souhaitez-vous vraiment supprimer cette location ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' After the deletion, the return and delete button states are recomputed from the
            ' current selection.
            SupprimerLocation()
            MsgBox("La location a été supprimé.", MsgBoxStyle.Information)
            GererbtnRetourLocation()
            GererbtnSupprimerLocation()
        End If

    End Sub

    Private Sub btnRetourLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetourLocation.Click

        ' Yes prices with the reduced rate and No with the normal one. In both branches
        ' CalculerPrix runs before RetourLocation. Cancel, or closing the box, leaves the rental
        ' untouched.
        Select Case MsgBox("Voulez-vous appliquer le tarif Mineur/AVS ?", MsgBoxStyle.YesNoCancel)
            Case MsgBoxResult.Yes
                CalculerPrix(True)
                RetourLocation()
                GererbtnRetourLocation()
                GererbtnSupprimerLocation()
            Case MsgBoxResult.No
                CalculerPrix(False)
                RetourLocation()
                GererbtnRetourLocation()
                GererbtnSupprimerLocation()
        End Select

    End Sub

    Private Sub dgvListeLoca_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvListeLoca.SelectionChanged
        ' Also raised when the grid is disposed with a selection, which is why the closing handler
        ' clears selections first.
        AfficherDetailClientLocation()
        AfficherMatLocaActu()
        GererbtnRetourLocation()
    End Sub

#End Region

#Region "Gestion Tab client"

    Private Sub tbRecherche_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbRecherche.LostFocus
        ' An empty box gets its placeholder back. Setting Text raises TextChanged, so
        ' RechercheClient runs with the placeholder before AfficherListeClient shows the full
        ' list.
        If tbRecherche.Text.Length = 0 Then
            tbRecherche.Text = "Recherche"
            AfficherListeClient()
            SelectAllTbRecherche()
        End If
        SelectAllTbRecherche()
    End Sub

    Private Sub tbRecherche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbRecherche.Click
        ' Selecting the placeholder on click lets the first keystroke replace it.
        If tbRecherche.Text = "Recherche" Then SelectAllTbRecherche()
    End Sub

    Private Sub tbRecherche_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbRecherche.TextChanged
        ' Each change of text reruns the search, then recomputes whether a client can be deleted.
        RechercheClient()
        GererBtnSupprimerClient()
    End Sub

    Private Sub btnNouveauClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauClient.Click
        ' Same modeless pattern as the new-rental button: this form stays disabled while the
        ' client form is open.
        Me.Enabled = False
        frm_nouveauClient.Show()
    End Sub

    Private Sub btnSupprimerClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerClient.Click

        If MsgBox("Souhaitez-vous vraiment supprimer ce client ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            SupprimerClient()
        End If

    End Sub

    Private Sub btnModifierClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifierClient.Click
        ModifierClient()
        MsgBox("Le client a été modifié.", MsgBoxStyle.Information)
    End Sub

    Private Sub dgvListeClient_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvListeClient.SelectionChanged
        ' Details, the client's equipment and both button states are refreshed together, so they
        ' match the newly selected row.
        AfficherDetailClient()
        AfficherMatLocaClient()
        GererBtnSupprimerClient()
        GererBtnModifierClient()
    End Sub

    Private Sub cbIsAdmin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIsAdmin.CheckedChanged
        GererEtatCbIsAdmin()
    End Sub

#End Region

#Region "Gestion Tab materiel"

    Private Sub btnNouveauMateriel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNouveauMateriel.Click
        ' Same modeless pattern for the equipment form.
        Me.Enabled = False
        frm_nouveauMateriel.Show()
    End Sub

    Private Sub btnSupprimerMateriel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerMat.Click

        If MsgBox("Souhaitez-vous vraiment supprimer ce matériel ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            SupprimerMateriel()
        End If

    End Sub

    Private Sub btnModifierMat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModifierMat.Click
        ModifierMateriel()
        MsgBox("Le matériel a été modifié.", MsgBoxStyle.Information)
    End Sub

    Private Sub dgvListeMateriel_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvListeMateriel.SelectionChanged
        ' Filling the detail fields raises their TextChanged and SelectedIndexChanged handlers,
        ' which recompute the modify button as well.
        AfficherDetailMat()
        GererBtnSupprimerMat()
        GererBtnModifierMat()
    End Sub

    Private Sub tbMarqueMat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMarqueMat.TextChanged
        ' Each edit to a detail field rechecks whether the modify button applies.
        GererBtnModifierMat()
    End Sub

    Private Sub tbTailleMat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTailleMat.TextChanged
        GererBtnModifierMat()
    End Sub

    Private Sub cbbTypeMat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbbTypeMat.SelectedIndexChanged
        GererBtnModifierMat()
    End Sub

#End Region

#Region "Gestion Tab archives"

    Private Sub btnRestauClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestauClient.Click

        ' Restoring happens only on an explicit Yes.
        If MsgBox("Souhaitez-vous vraiment Restaurer ce client ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            RestaurerClient()
        End If

    End Sub

#End Region

#Region "Gestion Tab about"

    Private Sub pbLogoTropTxT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLogoTropTxT.Click
        ' This address and the one in lklURLTrop_LinkClicked must be kept the same.
        OuvrirAdresse("http://www.rental-shop.example")
    End Sub

    Private Sub lklURLTrop_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lklURLTrop.LinkClicked
        OuvrirAdresse("http://www.rental-shop.example")
    End Sub

    Private Sub OuvrirAdresse(ByVal adresse As String)
        ' Process.Start with a URL opens it in the default browser. Mono from 6.6 on looks for a
        ' file of that name instead: on Unix the address goes to the desktop's opener, xdg-open.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", adresse)
        Else
            Process.Start(adresse)
        End If
    End Sub

#End Region

    Private Sub Init()
        RefreshTabLocation()
        ' Non-admins lose the equipment and archive tabs and the password and admin fields.
        ' Nothing here adds the tabs back, so a different user needs a new form.
        If Not isAdmin Then
            TabControl.TabPages.Remove(TabMateriel)
            TabControl.TabPages.Remove(TabArchive)
            lblPwdClient.Visible = False
            mtbPwdClient.Visible = False
            cbIsAdmin.Visible = False
        End If
    End Sub

    Public Sub RefreshTabLocation()
        ' The rental list is refilled first, so the detail panes and button states that follow
        ' read the selection of the new list.
        AfficherLocationsActu()
        AfficherDetailClientLocation()
        AfficherMatLocaActu()
        GererbtnSupprimerLocation()
        GererbtnRetourLocation()
    End Sub

End Class
