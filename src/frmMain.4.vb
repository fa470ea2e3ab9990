Imports Oracle.DataAccess.Client

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Rafraichissement de l'onglet statistiques
    Private Sub RefreshTabStats()
        ' reader is only ever set through do_sql, and every query below reuses it.
        Dim reader As OracleDataReader
        Dim sqlRequest As String

        'Statistiques clients
        sqlRequest = "SELECT count(pers_no) FROM vw_pers"
        do_sql(sqlRequest, reader)
        ' Each query returns one COUNT row, so a single Read positions on it and column 0 holds
        ' the count.
        reader.Read()
        lblNbClientValue.Text = reader(0).ToString()
        'Statistiques paddles
        'Nb paddles loués
        sqlRequest = "SELECT count(stock_no) FROM vw_stockLoca WHERE stock_type = 'paddle' AND loca_isArchive = 0 AND loca_heureDebut < SYSDATE"
        ' A paddle counts as rented when its rental is not archived and has already started;
        ' rentals starting later are not subtracted.
        do_sql(sqlRequest, reader)
        reader.Read()
        ' The count column is converted implicitly to Integer.
        Dim stocksLoues As Integer = reader(0)
        'Nb paddles total
        sqlRequest = "SELECT count(stock_no) FROM vw_stock WHERE stock_type = 'paddle'"
        do_sql(sqlRequest, reader)
        reader.Read()
        Dim stocksTotaux As Integer = reader(0)
        ' For example, 12 paddles with 3 rented leaves 9 available.
        Dim stocksDispos As Integer = stocksTotaux - stocksLoues
        Dim pourcentageDispo As Double
        ' The guard avoids dividing by zero when no paddles exist, and then shows 0 %.
        If stocksTotaux = 0 Then
            pourcentageDispo = 0
        Else
            ' VB's / operator divides in floating point even on Integers, so 9 of 12 gives 75, not
            ' 0.
            pourcentageDispo = ((stocksDispos / stocksTotaux) * 100)
        End If
        'Affichage statistiques paddles
        lblNbPadValue.Text = stocksDispos.ToString() + "  sur  " + stocksTotaux.ToString() + "   (" + Math.Round(pourcentageDispo, 2).ToString() + " %)"
        'Statistiques planches à voiles
        'Nb planches louées
        sqlRequest = "SELECT count(stock_no) FROM vw_stockLoca WHERE stock_type = 'planche' AND loca_isArchive = 0 AND loca_heureDebut < SYSDATE"
        do_sql(sqlRequest, reader)
        reader.Read()
        Dim stocksLouesP As Integer = reader(0)
        'Nb planches total
        sqlRequest = "SELECT count(stock_no) FROM vw_stock WHERE stock_type = 'planche'"
        do_sql(sqlRequest, reader)
        reader.Read()
        Dim stocksTotauxP As Integer = reader(0)
        Dim stocksDisposP As Integer = stocksTotauxP - stocksLouesP
        'Nb voiles louées
        sqlRequest = "SELECT count(stock_no) FROM vw_stockLoca WHERE stock_type = 'voile' AND loca_isArchive = 0 AND loca_heureDebut < SYSDATE"
        do_sql(sqlRequest, reader)
        reader.Read()
        Dim stocksLouesV As Integer = reader(0)
        'Nb voiles total
        sqlRequest = "SELECT count(stock_no) FROM vw_stock WHERE stock_type = 'voile'"
        do_sql(sqlRequest, reader)
        reader.Read()
        Dim stocksTotauxV As Integer = reader(0)
        Dim stocksDisposV As Integer = stocksTotauxV - stocksLouesV
        'Calcul nb PV disponibles
        Dim stocksDispoPV, stocksTotauxPV As Integer
        ' The board figure is the smaller of free boards and free sails, and its total comes from
        ' that same side; on a tie, boards are used, e.g. 5 of 8 boards and 3 of 6 sails shows "3
        ' sur 6 (50 %)".
        If stocksDisposP > stocksDisposV Then
            stocksDispoPV = stocksDisposV
            stocksTotauxPV = stocksTotauxV
        Else
            stocksDispoPV = stocksDisposP
            stocksTotauxPV = stocksTotauxP
        End If
        Dim pourcentageDispoPV As Double
        If stocksTotauxPV = 0 Then
            pourcentageDispoPV = 0
        Else
            pourcentageDispoPV = ((stocksDispoPV / stocksTotauxPV) * 100)
        End If
        'Affichage statistiques planches à voiles
        lblNbPVValue.Text = stocksDispoPV.ToString() + "  sur  " + stocksTotauxPV.ToString() + "   (" + Math.Round(pourcentageDispoPV, 2).ToString() + " %)"

        'Nb locations clients en cours
        sqlRequest = "SELECT count(loca_no) FROM vw_locaClient WHERE loca_heureDebut < SYSDATE AND loca_isArchive = 0"
        ' Active rentals are those already started and not yet archived.
        do_sql(sqlRequest, reader)
        reader.Read()
        Dim locasActives As Integer = reader(0)
        lblNbLocaActiveValue.Text = locasActives.ToString()
        'Locations du jour
        sqlRequest = "SELECT count(loca_no) FROM vw_locaClient WHERE to_char(loca_heureDebut, 'DD MM YYYY') = to_char(SYSDATE, 'DD MM YYYY')"
        ' Comparing formatted day-month-year strings counts every rental starting today, including
        ' ones later than now.
        do_sql(sqlRequest, reader)
        reader.Read()
        Dim locasJours As Integer = reader(0)
        ' The hourly mean always divides by 24, whatever the current hour, e.g. 48 rentals gives
        ' 2.
        lblNbLocaJourValue.Text = locasJours.ToString() + "   (Moyenne : " + Math.Round(locasJours / 24, 2).ToString() + " / heure)"
        'Locations du mois
        sqlRequest = "SELECT count(loca_no) FROM vw_locaClient WHERE to_char(loca_heureDebut, 'MM YYYY') = to_char(SYSDATE, 'MM YYYY')"
        do_sql(sqlRequest, reader)
        reader.Read()
        Dim locasMois As Integer = reader(0)
        ' The daily mean divides by a fixed 30 days, whatever the month's length, e.g. 45 gives
        ' 1.5.
        lblNbLocaMoisValue.Text = locasMois.ToString() + "   (Moyenne : " + Math.Round(locasMois / 30, 2).ToString() + " / jour)"
        'Locations de la saison
        sqlRequest = "SELECT count(loca_no) FROM vw_locaClient WHERE to_char(loca_heureDebut, 'YYYY') = to_char(SYSDATE, 'YYYY')"
        ' The season figure matches on the calendar year only.
        do_sql(sqlRequest, reader)
        reader.Read()
        Dim locasSaison As Integer = reader(0)
        lblNbLocaSaisonValue.Text = locasSaison.ToString()
    End Sub

End Class
