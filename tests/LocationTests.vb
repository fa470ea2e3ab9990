''' <summary>
''' Tests the current-rentals view of the main form and the new-rental form, with rentals placed in
''' hours relative to now through Db.AddRental. The list and equipment grids are read for order,
''' colours and content, while the new-rental form is driven through its duration, start and search
''' fields and its add and remove buttons. Booking, deleting and returning are confirmed with
''' prepared dialog answers and then checked in the location and locaPaddle tables and the archive
''' flag.
''' </summary>
Public Class LocationTests

    <Fact>
    Public Sub CurrentRentalsShowLateStartedAndArchivedParts()
        Ui.Run(Sub()
                   Dim anna = Db.AddCustomer("Muller", "Anna", isArchive:=1)
                   Dim jean = Db.AddCustomer("Dupont", "Jean")
                   Dim planche = Db.AddStock("planche", "Fanatic", 250)
                   Dim voile = Db.AddStock("voile", "Gaastra", 6)
                   Db.AddRental(jean, 5, 7, {Db.AddStock("paddle", "Naish", 290)})
                   Db.AddRental(jean, -1, 2, {}, {{planche, voile}})
                   ' An archived customer's rental that ended an hour ago without being returned,
                   ' holding an archived paddle.
                   Db.AddRental(anna, -3, -1, {Db.AddStock("paddle", "Starboard", 320, isArchive:=1)})
                   ' Archived, so it must not appear among current rentals.
                   Db.AddRental(jean, -4, -2, {}, isArchive:=1)
                   Dim main = Ui.Login()
                   ' In time order: the rental that has ended, the one running, the future one.
                   Assert.Equal({"Anna", "Jean", "Jean"}, Ui.Column(main.dgvListeLoca, 1))
                   ' Red for a rental past its end, green for one running now, the default text
                   ' colour for one not yet begun.
                   Assert.Equal({Color.Red, Color.Green, SystemColors.WindowText}, main.dgvListeLoca.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.DefaultCellStyle.ForeColor))
                   Assert.Equal("Muller", main.tbNomLoca.Text)
                   ' An archived customer's name is shown on orange and an archived item in red; a
                   ' non-archived customer's rental brings back the default colours.
                   Assert.Equal(Color.Orange, main.tbNomLoca.BackColor)
                   Assert.Equal({"Starboard"}, Ui.Column(main.dgvMatLoca, 2))
                   Assert.Equal(Color.Red, main.dgvMatLoca.Rows(0).DefaultCellStyle.ForeColor)
                   Ui.Pick(main.dgvListeLoca, 1)
                   Assert.Equal("Dupont", main.tbNomLoca.Text)
                   Assert.Equal(SystemColors.Control, main.tbNomLoca.BackColor)
                   Assert.Equal({"planche", "voile"}, Ui.Column(main.dgvMatLoca, 1))
                   Assert.Equal(SystemColors.WindowText, main.dgvMatLoca.Rows(0).DefaultCellStyle.ForeColor)
               End Sub)
    End Sub

    <Fact>
    Public Sub TimerReloadsOnlyTheShownLocationTab()
        Ui.Run(Sub()
                   Dim jean = Db.AddCustomer("Dupont", "Jean")
                   Dim main = Ui.Login()
                   Assert.Equal(60000, main.timLocaActu.Interval)
                   Assert.True(main.timLocaActu.Enabled)
                   ' Timer.OnTick is protected; calling it by reflection raises Tick without
                   ' waiting the minute.
                   Dim tick = Sub() GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.timLocaActu, {EventArgs.Empty})
                   Db.AddRental(jean, 1, 2, {})
                   tick()
                   Assert.Equal(1, main.dgvListeLoca.Rows.Count)
                   main.TabControl.SelectedTab = main.TabClient
                   Db.AddRental(jean, 3, 4, {})
                   tick()
                   ' With the client tab shown, the tick leaves the location grid as it was, so
                   ' the rental added since is not loaded.
                   Assert.Equal(1, main.dgvListeLoca.Rows.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewRentalIsBookedWithItsEquipment()
        Ui.Run(Sub()
                   Dim jean = Db.AddCustomer("Dupont", "Jean")
                   ' A rental two to four hours ahead holds one item of each kind; with a
                   ' three-hour duration these are not offered, so the add buttons take the free
                   ' paddle, planche and voile.
                   Db.AddRental(jean, 2, 4, {Db.AddStock("paddle", "Booked", 290)}, {{Db.AddStock("planche", "Booked", 250), Db.AddStock("voile", "Booked", 6)}})
                   Db.AddStock("paddle", "Naish", 290)
                   Db.AddStock("planche", "Fanatic", 250)
                   Db.AddStock("voile", "Gaastra", 6)
                   Dim main = Ui.Login()
                   main.btnNouvelleLocation.PerformClick()
                   Assert.False(main.Enabled)
                   Dim form = Global.BookMe.My.MyProject.Forms.frm_nouvelleLocation
                   Assert.Equal("Recherche", form.tbRecherche.Text)
                   form.nudDuree.Value = 3
                   form.tbRecherche.Text = "DUP"
                   Assert.Equal({"Jean"}, Ui.Column(form.dgvClient, 1))
                   form.btnAjouterPad.PerformClick()
                   form.btnAjouterPV.PerformClick()
                   Assert.Equal({"Naish", "Fanatic", "Gaastra"}, Ui.Column(form.dgvMatLouer, 2))
                   ' No free paddle is left, so adding paddles is disabled until one is removed.
                   Assert.False(form.btnAjouterPad.Enabled)
                   Ui.Pick(form.dgvMatLouer, 0)
                   form.btnSupprimer.PerformClick()
                   Assert.True(form.btnAjouterPad.Enabled)
                   form.btnAjouterPad.PerformClick()
                   ' An item removed and added again goes to the end of the list.
                   Assert.Equal({"Fanatic", "Gaastra", "Naish"}, Ui.Column(form.dgvMatLouer, 2))
                   ' Column 4 holds 1 on both halves of the planche and voile pair and nothing on
                   ' the paddle.
                   Assert.Equal({"1", "1", Nothing}, Ui.Column(form.dgvMatLouer, 4))
                   form.tbRecherche.Text = "xyz"
                   Assert.False(form.btnLouer.Enabled)
                   ' Clearing the search and leaving the box lists every customer again with one
                   ' current, so renting is enabled.
                   form.tbRecherche.Text = ""
                   form.tbRecherche.Focus()
                   form.dgvClient.Focus()
                   Assert.True(form.btnLouer.Enabled)
                   form.tbRecherche.Text = "DUP"
                   Ui.Answer(DialogResult.OK)
                   form.btnLouer.PerformClick()
                   Assert.Equal({"La location a été enregistrée."}, Ui.Messages)
                   Assert.True(form.IsDisposed)
                   Assert.True(main.Enabled)
                   ' The new rental comes before the one booked two to four hours ahead, so it is
                   ' the first row and its equipment fills the grid.
                   Assert.Equal({"Jean", "Jean"}, Ui.Column(main.dgvListeLoca, 1))
                   Assert.Equal({"Naish", "Fanatic", "Gaastra"}, Ui.Column(main.dgvMatLoca, 2))
                   ' Stored end minus start is the three hours set in nudDuree.
                   Assert.Equal(3L, Db.Scalar("SELECT TIMESTAMPDIFF(HOUR, loca_heureDebut, loca_heureFin) FROM location WHERE loca_pers_no = @p0 ORDER BY loca_no DESC LIMIT 1", jean))
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelBooksNothing()
        Ui.Run(Sub()
                   Db.AddStock("paddle", "Naish", 290)
                   Dim main = Ui.Login()
                   main.btnNouvelleLocation.PerformClick()
                   Dim form = Global.BookMe.My.MyProject.Forms.frm_nouvelleLocation
                   form.btnAjouterPad.PerformClick()
                   form.btnAnnuler.PerformClick()
                   Assert.True(main.Enabled)
                   Assert.Equal(0L, Db.Scalar("SELECT count(*) FROM location"))
               End Sub)
    End Sub

    <Fact>
    Public Sub FreeListsHideEquipmentOfOverlappingRentals()
        Ui.Run(Sub()
                   Dim jean = Db.AddCustomer("Dupont", "Jean")
                   Db.AddStock("paddle", "Free", 290)
                   Db.AddRental(jean, 1, 3, {Db.AddStock("paddle", "Overlapping", 290)})
                   Db.AddRental(jean, 4.5, 6, {Db.AddStock("paddle", "Later", 290)})
                   Db.AddRental(jean, -3, -2, {Db.AddStock("paddle", "Returned", 290)}, isArchive:=1)
                   Db.AddRental(jean, -3, -2, {Db.AddStock("paddle", "Late", 290)})
                   Dim main = Ui.Login()
                   main.btnNouvelleLocation.PerformClick()
                   Dim form = Global.BookMe.My.MyProject.Forms.frm_nouvelleLocation
                   ' A two-hour window from now: the paddle rented from hour 1 to 3 overlaps, the
                   ' one from 4.5 to 6 does not.
                   form.nudDuree.Value = 2
                   ' The archived rental's paddle is free again, while the paddle of a rental that
                   ' ended two hours ago without archiving stays out.
                   Assert.Equal({"Free", "Later", "Returned"}, Ui.Column(form.dgvPadDispo, 2))
                   Ui.Pick(form.dgvPadDispo, 0)
                   form.btnAjouterPad.PerformClick()
                   Assert.Equal({"Later", "Returned"}, Ui.Column(form.dgvPadDispo, 2))
                   ' Five hours reaches past 4.5, so the later paddle leaves the free list; the
                   ' change also empties the chosen list and puts its paddle back.
                   form.nudDuree.Value = 5
                   Assert.Equal(0, form.dgvMatLouer.Rows.Count)
                   Assert.Equal({"Free", "Returned"}, Ui.Column(form.dgvPadDispo, 2))
                   ' From tomorrow none of these windows overlap, yet the paddle of the unreturned
                   ' rental is still left out.
                   form.dtpDebut.Value = Date.Now.AddDays(1)
                   Assert.Equal({"Free", "Overlapping", "Later", "Returned"}, Ui.Column(form.dgvPadDispo, 2))
               End Sub)
    End Sub

    <Fact>
    Public Sub RemovingHalfASetPutsBothHalvesBack()
        Ui.Run(Sub()
                   Db.AddStock("paddle", "Naish", 290)
                   Db.AddStock("planche", "Fanatic", 250)
                   Db.AddStock("planche", "JP", 240)
                   Db.AddStock("voile", "Gaastra", 6)
                   Db.AddStock("voile", "Neil", 5)
                   Dim main = Ui.Login()
                   main.btnNouvelleLocation.PerformClick()
                   Dim form = Global.BookMe.My.MyProject.Forms.frm_nouvelleLocation
                   form.btnAjouterPV.PerformClick()
                   form.btnAjouterPad.PerformClick()
                   form.btnAjouterPV.PerformClick()
                   ' Each set adds its planche and voile as two rows, in the order the buttons
                   ' were pressed.
                   Assert.Equal({"Fanatic", "Gaastra", "Naish", "JP", "Neil"}, Ui.Column(form.dgvMatLouer, 2))
                   Assert.False(form.btnAjouterPV.Enabled)
                   ' Row 1 is the voile of the first set; removing it also removes its planche,
                   ' and both return to their free lists.
                   Ui.Pick(form.dgvMatLouer, 1)
                   form.btnSupprimer.PerformClick()
                   Assert.Equal({"Naish", "JP", "Neil"}, Ui.Column(form.dgvMatLouer, 2))
                   Assert.Equal({"Fanatic"}, Ui.Column(form.dgvPlancheDispo, 2))
                   Assert.Equal({"Gaastra"}, Ui.Column(form.dgvVoileDispo, 2))
                   ' Now row 1 is the planche of the second set, so that pair goes and adding sets
                   ' is enabled again.
                   Ui.Pick(form.dgvMatLouer, 1)
                   form.btnSupprimer.PerformClick()
                   Assert.Equal({"Naish"}, Ui.Column(form.dgvMatLouer, 2))
                   Assert.Equal({"Fanatic", "JP"}, Ui.Column(form.dgvPlancheDispo, 2))
                   Assert.Equal({"Gaastra", "Neil"}, Ui.Column(form.dgvVoileDispo, 2))
                   Assert.True(form.btnAjouterPV.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRentalAsksFirst()
        Ui.Run(Sub()
                   Dim jean = Db.AddCustomer("Dupont", "Jean")
                   Db.AddRental(jean, 1, 2, {Db.AddStock("paddle", "Naish", 290)})
                   Dim main = Ui.Login()
                   Ui.Answer(DialogResult.No)
                   main.btnSupprimerLocation.PerformClick()
                   Assert.Equal(1, main.dgvListeLoca.Rows.Count)
                   Ui.Answer(DialogResult.Yes, DialogResult.OK)
                   main.btnSupprimerLocation.PerformClick()
                   Assert.Equal(0, main.dgvListeLoca.Rows.Count)
                   Assert.False(main.btnSupprimerLocation.Enabled)
                   ' Deleting removes the location row and its locaPaddle rows instead of
                   ' archiving them.
                   Assert.Equal(0L, Db.Scalar("SELECT (SELECT count(*) FROM location) + (SELECT count(*) FROM locaPaddle)"))
                   Assert.Equal("La location a été supprimé.", Ui.Messages.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub ReturnPricesTheRentalAndArchivesIt()
        Ui.Run(Sub()
                   Dim jean = Db.AddCustomer("Dupont", "Jean")
                   Dim sets = {{Db.AddStock("planche", "Fanatic", 250), Db.AddStock("voile", "Gaastra", 6)}}
                   Dim paddles = {Db.AddStock("paddle", "Naish", 290), Db.AddStock("paddle", "Red", 320)}
                   ' A future rental without equipment, which stays listed and leaves return
                   ' disabled once the other two are gone.
                   Db.AddRental(jean, 1, 5, {})
                   ' Two started rentals with the same two paddles and set, one ending in three
                   ' hours and one in one hour.
                   Db.AddRental(jean, -1, 3, paddles, sets)
                   Db.AddRental(jean, -1, 1, paddles, sets)
                   Dim main = Ui.Login()
                   Assert.True(main.btnRetourLocation.Enabled)
                   Ui.Answer(DialogResult.Cancel)
                   main.btnRetourLocation.PerformClick()
                   Assert.Equal(3, main.dgvListeLoca.Rows.Count)
                   Ui.Answer(DialogResult.Yes, DialogResult.OK)
                   main.btnRetourLocation.PerformClick()
                   Ui.Answer(DialogResult.No, DialogResult.OK)
                   main.btnRetourLocation.PerformClick()
                   ' The price notices of the two returns, one answered Yes and one No, are 108.00
                   ' and 276.00 CHF.
                   Assert.Equal({"Le montant total pour cette location est : 108.00 CHF", "Le montant total pour cette location est : 276.00 CHF"}, {Ui.Messages(2), Ui.Messages(4)})
                   Assert.Equal(1, main.dgvListeLoca.Rows.Count)
                   Assert.False(main.btnRetourLocation.Enabled)
                   ' Whether the answer was Yes or No, both returned rentals are archived.
                   Assert.Equal(2L, Db.Scalar("SELECT count(*) FROM location WHERE loca_isArchive = 1"))
               End Sub)
    End Sub

End Class
