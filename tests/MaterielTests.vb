''' <summary>
''' Exercises the equipment tab of the main window as an administrator: the list and its detail
''' boxes, the rules that enable the modify and add buttons, deletion that moves an item to the
''' archive tab, and the separate form for new items. Each test starts from a reset database through
''' Ui.Run, logs in with Ui.Login and opens the tab. Every message box needs an answer queued with
''' Ui.Answer before the click that opens it, and its text is then checked in Ui.Messages.
''' </summary>
Public Class MaterielTests

    <Fact>
    Public Sub ListShowsDetailsAndRentedItems()
        Ui.Run(Sub()
                   Dim jean = Db.AddCustomer("Dupont", "Jean")
                   Dim paddle = Db.AddStock("paddle", "Naish", 290)
                   Dim planche = Db.AddStock("planche", "Fanatic", 250)
                   Dim voile = Db.AddStock("voile", "Gaastra", 6)
                   Db.AddStock("paddle", "Archive", 300, isArchive:=1)
                   ' Only the paddle, in the first rental, is expected to show as rented. The
                   ' planche and voile, in the other two rentals (one of them archived), are not.
                   ' The archived paddle above must not appear in the list at all.
                   Db.AddRental(jean, -1, 1, {paddle})
                   Db.AddRental(jean, 1, 2, {}, {{planche, voile}})
                   Db.AddRental(jean, -1, 1, {}, {{planche, voile}}, isArchive:=1)
                   Dim main = Ui.Login(Function(m) m.TabMateriel)
                   Assert.Equal({"Naish", "Fanatic", "Gaastra"}, Ui.Column(main.dgvListeMateriel, 2))
                   ' Picks a row through Ui.Pick, which moves the current cell, then joins the
                   ' detail boxes and the rented checkbox, whose Boolean becomes True or False.
                   Dim details = Function(row As Integer)
                                     Ui.Pick(main.dgvListeMateriel, row)
                                     Return String.Join(" ", main.tbNoMat.Text, main.cbbTypeMat.Text, main.tbMarqueMat.Text, main.tbTailleMat.Text, main.cbEnLocationMat.Checked)
                                 End Function
                   ' For the paddle this gives its number, then Paddle with the stored lower-case
                   ' type capitalised, then Naish, 290 and True.
                   Assert.Equal(paddle & " Paddle Naish 290 True", details(0))
                   Assert.Equal(planche & " Planche Fanatic 250 False", details(1))
                   Assert.Equal(voile & " Voile Gaastra 6 False", details(2))
               End Sub)
    End Sub

    <Fact>
    Public Sub ModifySavesTypeBrandAndSize()
        Ui.Run(Sub()
                   Dim no = Db.AddStock("paddle", "Naish", 290)
                   Dim main = Ui.Login(Function(m) m.TabMateriel)
                   ' Sets both boxes and reads the button at once, so validation has to run on
                   ' every text change.
                   Dim valid = Function(marque As String, taille As String)
                                   main.tbMarqueMat.Text = marque
                                   main.tbTailleMat.Text = taille
                                   Return main.btnModifierMat.Enabled
                               End Function
                   ' A brand of 30 characters with size 999 passes. An empty brand, 31 characters,
                   ' an empty size, 1000 or 2a each disable the button.
                   Assert.True(valid(New String("m"c, 30), "999"))
                   Assert.False(valid("", "290"))
                   Assert.False(valid(New String("m"c, 31), "290"))
                   Assert.False(valid("JP", ""))
                   Assert.False(valid("JP", "1000"))
                   Assert.False(valid("JP", "2a"))
                   Assert.True(valid("JP", "240"))
                   ' Clearing the type selection also disables the button; index 1 is then saved
                   ' as planche.
                   main.cbbTypeMat.SelectedIndex = -1
                   Assert.False(main.btnModifierMat.Enabled)
                   main.cbbTypeMat.SelectedIndex = 1
                   ' Queued before the click, since the confirmation box opens inside
                   ' PerformClick.
                   Ui.Answer(DialogResult.OK)
                   main.btnModifierMat.PerformClick()
                   Assert.Equal({"Le matériel a été modifié."}, Ui.Messages)
                   Assert.Equal("planche JP 240", Db.Scalar("SELECT concat_ws(' ', stock_type, stock_marque, stock_taille) FROM stock WHERE stock_no = @p0", no))
                   Assert.Equal({"planche"}, Ui.Column(main.dgvListeMateriel, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteArchivesTheItem()
        Ui.Run(Sub()
                   Db.AddStock("paddle", "Naish", 290)
                   Db.AddStock("voile", "Gaastra", 6)
                   Dim main = Ui.Login(Function(m) m.TabMateriel)
                   ' Answering No leaves both rows. Answering Yes removes the first row, the Naish
                   ' paddle, which then shows in the archive grid.
                   Ui.Answer(DialogResult.No)
                   main.btnSupprimerMat.PerformClick()
                   Assert.Equal(2, main.dgvListeMateriel.Rows.Count)
                   Ui.Answer(DialogResult.Yes)
                   main.btnSupprimerMat.PerformClick()
                   Assert.Equal({"Gaastra"}, Ui.Column(main.dgvListeMateriel, 2))
                   main.TabControl.SelectedTab = main.TabArchive
                   Assert.Equal({"Naish"}, Ui.Column(main.dgvMatArchive, 2))
               End Sub)
    End Sub

    <Fact>
    Public Sub NewItemIsAdded()
        Ui.Run(Sub()
                   Dim main = Ui.Login(Function(m) m.TabMateriel)
                   main.btnNouveauMateriel.PerformClick()
                   ' The main window stays disabled while the new-item form is open, and is
                   ' enabled again once that form closes, whether by adding or cancelling.
                   Assert.False(main.Enabled)
                   Dim form = Global.BookMe.My.MyProject.Forms.frm_nouveauMateriel
                   Dim valid = Function(type As Integer, marque As String, taille As String)
                                   form.tbMarque.Text = marque
                                   form.tbTaille.Text = taille
                                   form.cbbType.SelectedIndex = type
                                   Return form.btnAjouter.Enabled
                               End Function
                   Assert.False(form.btnAjouter.Enabled)
                   Assert.False(valid(-1, "Naish", "290"))
                   Assert.False(valid(0, "", "290"))
                   Assert.False(valid(0, New String("m"c, 31), "290"))
                   Assert.False(valid(0, "Naish", "1000"))
                   Assert.False(valid(0, "Naish", "x"))
                   ' A decimal comma passes the check where the culture writes decimals so.
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
                   ' Under fr-FR, 5,5 passes as a size, and index 2 is the voile type.
                   Assert.True(valid(2, "Neil", "5,5"))
                   Ui.Answer(DialogResult.OK)
                   form.btnAjouter.PerformClick()
                   Assert.Equal({"La matériel a été ajouté."}, Ui.Messages)
                   Assert.True(form.IsDisposed)
                   Assert.True(main.Enabled)
                   Assert.Equal({"voile"}, Ui.Column(main.dgvListeMateriel, 1))
                   ' The size entered as 5,5 reads back from the stock table as 6.
                   Assert.Equal(6D, Db.Scalar("SELECT stock_taille FROM stock"))
                   main.btnNouveauMateriel.PerformClick()
                   Global.BookMe.My.MyProject.Forms.frm_nouveauMateriel.btnAnnuler.PerformClick()
                   Assert.True(main.Enabled)
                   ' Cancelling adds nothing: the table still holds the one voile.
                   Assert.Equal(1L, Db.Scalar("SELECT count(*) FROM stock"))
               End Sub)
    End Sub

End Class
