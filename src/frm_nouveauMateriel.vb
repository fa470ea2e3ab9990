''' <summary>
''' A data-entry form that inserts one equipment row into vw_stockMod. Each edit to the type, brand
''' or size fields re-runs validation, so the add button is enabled only while all three pass.
''' Adding inserts the row, confirms, then closes; cancel just closes. The closing handler then
''' re-enables frmMain and refreshes its equipment tab.
''' </summary>
Public Class frm_nouveauMateriel

    Private Sub frm_nouveauMateriel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Disabled at load because no field has been validated yet.
        btnAjouter.Enabled = False
    End Sub

    Private Sub cbbType_TextChanged(sender As Object, e As EventArgs) Handles cbbType.TextChanged
        GestionBtnAjouter()
    End Sub

    Private Sub tbMarque_TextChanged(sender As Object, e As EventArgs) Handles tbMarque.TextChanged
        GestionBtnAjouter()
    End Sub

    Private Sub tbTaille_TextChanged(sender As Object, e As EventArgs) Handles tbTaille.TextChanged
        GestionBtnAjouter()
    End Sub

    Private Sub btnAjouter_Click(sender As Object, e As EventArgs) Handles btnAjouter.Click
        AjouterMateriel()
        MsgBox("La matériel a été ajouté.", MsgBoxStyle.Information)
        Me.Close()
    End Sub

    Private Sub btnAnnuler_Click(sender As Object, e As EventArgs) Handles btnAnnuler.Click
        Me.Close()
    End Sub


    Private Sub frm_nouveauMateriel_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close path (add, cancel, window close), so the main form is always
        ' restored.
        frmMain.Enabled = True
        frmMain.RefreshTabMateriel()
    End Sub

    ''' <summary>
    ''' The type is lower-cased and quotes in the brand are doubled before being joined into the
    ''' statement.
    ''' </summary>
    Private Sub AjouterMateriel()
        Dim User_reader As Oracle.DataAccess.Client.OracleDataReader
        Dim strSQL As String
        ' Str writes the size with a decimal point, as SQL reads it, whatever the culture's separator.
        strSQL = "INSERT INTO vw_stockMod VALUES ('','" & cbbType.Text.ToLower() & "','" & tbMarque.Text.Replace("'", "''") & "'," & Str(CDbl(tbTaille.Text)) & ",0)"
        do_sql(strSQL, User_reader)
    End Sub

    ''' <summary>
    ''' Returns False at the first failing check. For example, size "12" passes, while "1000" fails
    ''' on length.
    ''' </summary>
    Private Function ChampsMaterielValide() As Boolean
        'Type
        If cbbType.SelectedIndex = -1 Then
            Return False
        End If

        'Marque
        If tbMarque.Text = "" Or tbMarque.Text.Length > 30 Then
            Return False
        End If

        'taille
        If tbTaille.Text = "" Or tbTaille.Text.Length > 3 Or Not IsNumeric(tbTaille.Text)Then
            Return False
        End If
        Return True
    End Function

    Private Sub GestionBtnAjouter()
        btnAjouter.Enabled = ChampsMaterielValide()
    End Sub

End Class
