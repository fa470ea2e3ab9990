''' <summary>
''' La ligne courante d'un DataGridView comme .NET la tient: jamais sur une ligne masquée ou
''' supprimée, mais sur la ligne visible suivante, sinon la précédente. Mono l'y laisse, et les
''' actions qui lisent CurrentRow prendraient alors une ligne que l'utilisateur ne voit pas.
''' </summary>
Module ModuleDgv

    'A appeler après avoir masqué des lignes
    Public Sub LigneCouranteVisible(ByVal dgv As DataGridView)
        If dgv.CurrentRow IsNot Nothing AndAlso Not dgv.CurrentRow.Visible Then
            Dim i As Integer = LigneVisibleVoisine(dgv)
            If i <> -1 Then dgv.CurrentCell = dgv.Rows(i).Cells(dgv.CurrentCell.ColumnIndex)
        End If
    End Sub

    'Supprimer la ligne courante après avoir passé la ligne courante à sa voisine visible, ou à aucune
    Public Sub SupprimerLigneCourante(ByVal dgv As DataGridView)
        Dim ligne As DataGridViewRow = dgv.CurrentRow
        Dim i As Integer = LigneVisibleVoisine(dgv)
        If i = -1 Then dgv.CurrentCell = Nothing Else dgv.CurrentCell = dgv.Rows(i).Cells(dgv.CurrentCell.ColumnIndex)
        dgv.Rows.Remove(ligne)
    End Sub

    Private Function LigneVisibleVoisine(ByVal dgv As DataGridView) As Integer
        Dim i As Integer = dgv.Rows.GetNextRow(dgv.CurrentRow.Index, DataGridViewElementStates.Visible)
        If i = -1 Then i = dgv.Rows.GetPreviousRow(dgv.CurrentRow.Index, DataGridViewElementStates.Visible)
        Return i
    End Function

End Module
