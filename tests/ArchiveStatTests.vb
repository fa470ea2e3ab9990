''' <summary>
''' Drives the main form's archive, statistics and about tabs against rows that Db writes before
''' each login. Each test builds its rows, logs in, selects a tab and reads back grids, labels or a
''' file. Rentals are placed with hour offsets from now, so the statistics test spreads them over
''' today, another day of this month, another month of this year and last year to tell each figure
''' apart. The about test runs its clicks with BROWSER pointing at a script whose output file the
''' test then reads.
''' </summary>
Public Class ArchiveStatTests

    <Fact>
    Public Sub ArchivesListAndRestoreCustomer()
        Ui.Run(Sub()
                   Dim jean = Db.AddCustomer("Dupont", "Jean")
                   Db.AddCustomer("Muller", "Anna", isArchive:=1)
                   Db.AddCustomer("Berger", "Luc", isArchive:=1)
                   Db.AddStock("paddle", "Naish", 290, isArchive:=1)
                   Db.AddStock("paddle", "Actif", 290)
                   Db.AddRental(jean, -30, -28, {}, isArchive:=1)
                   Db.AddRental(jean, -5, -3, {}, isArchive:=1)
                   Db.AddRental(jean, -2, 1, {})
                   Dim main = Ui.Login()
                   main.TabControl.SelectedTab = main.TabArchive
                   Assert.Equal(2, main.dgvLocaArchive.Rows.Count)
                   ' The column 3 date of the rental made 5 hours ago is later than that of the
                   ' one made 30 hours ago, so archived rentals are listed newest first.
                   Assert.True(CDate(main.dgvLocaArchive.Rows(0).Cells(3).Value) > CDate(main.dgvLocaArchive.Rows(1).Cells(3).Value))
                   Assert.Equal({"Naish"}, Ui.Column(main.dgvMatArchive, 2))
                   Assert.Equal({"Berger", "Muller"}, Ui.Column(main.dgvClientArchive, 1))
                   ' Row 1 is the second archived customer in surname order; a No answer must
                   ' restore nothing, while a Yes answer moves that customer back into the active
                   ' list on the client tab.
                   Ui.Pick(main.dgvClientArchive, 1)
                   Ui.Answer(DialogResult.No)
                   main.btnRestauClient.PerformClick()
                   Assert.Equal(2, main.dgvClientArchive.Rows.Count)
                   Ui.Answer(DialogResult.Yes)
                   main.btnRestauClient.PerformClick()
                   Assert.Equal({"Berger"}, Ui.Column(main.dgvClientArchive, 1))
                   main.TabControl.SelectedTab = main.TabClient
                   Assert.Equal({"bookme", "Dupont", "Muller"}, Ui.Column(main.dgvListeClient, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub StatisticsCountEachFigure()
        Ui.Run(Sub()
                   Dim jean = Db.AddCustomer("Dupont", "Jean")
                   Db.AddCustomer("Muller", "Anna")
                   Db.AddCustomer("Berger", "Luc")
                   Db.AddCustomer("Archive", "Ancien", isArchive:=1)
                   Dim paddles = Enumerable.Range(1, 5).Select(Function(i) Db.AddStock("paddle", "P" & i, 290)).ToArray()
                   Db.AddStock("paddle", "Archive", 290, isArchive:=1)
                   Dim planches = Enumerable.Range(1, 3).Select(Function(i) Db.AddStock("planche", "B" & i, 250)).ToArray()
                   Dim voiles = Enumerable.Range(1, 2).Select(Function(i) Db.AddStock("voile", "V" & i, 6)).ToArray()
                   ' One second as a fraction of an hour, so the next three rentals start within
                   ' seconds of now: one already begun, one not yet begun, one begun and archived.
                   Dim seconds = 1 / 3600
                   Db.AddRental(jean, -5 * seconds, 2, {paddles(0), paddles(1)}, {{planches(0), voiles(0)}})
                   Db.AddRental(jean, 5 * seconds, 2, {paddles(2)})
                   Db.AddRental(jean, -10 * seconds, 2, {paddles(3)}, isArchive:=1)
                   Dim hoursTo = Function(day As Date) (day.AddHours(12) - Date.Now).TotalHours
                   ' Noon of another day in this month: the day before, or the day after on the
                   ' first of the month, so it counts for the month but not for today.
                   Db.AddRental(jean, hoursTo(Date.Today.AddDays(If(Date.Today.Day > 1, -1, 1))), 0, {}, isArchive:=1)
                   ' Noon of the same day in the previous month, or the next month in January, so
                   ' it stays in this year but leaves this month.
                   Db.AddRental(jean, hoursTo(Date.Today.AddMonths(If(Date.Today.Month > 1, -1, 1))), 0, {}, isArchive:=1)
                   Db.AddRental(jean, hoursTo(Date.Today.AddYears(-1)), 0, {}, isArchive:=1)
                   Dim main = Ui.Login()
                   main.TabControl.SelectedTab = main.TabStat
                   Assert.Equal("4", main.lblNbClientValue.Text)
                   Assert.Equal("3  sur  5   (60 %)", main.lblNbPadValue.Text)
                   Assert.Equal("1  sur  2   (50 %)", main.lblNbPVValue.Text)
                   Assert.Equal("1", main.lblNbLocaActiveValue.Text)
                   ' The three rentals within seconds of now count for today, archived or not; the
                   ' month figure adds the other day's rental for 4, and the season figure adds
                   ' the other month's for 5 while last year's stays out.
                   Assert.Equal("3   (Moyenne : 0.12 / heure)", main.lblNbLocaJourValue.Text)
                   Assert.Equal("4   (Moyenne : 0.13 / jour)", main.lblNbLocaMoisValue.Text)
                   Assert.Equal("5", main.lblNbLocaSaisonValue.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Under Mono the address goes to xdg-open, which hands it to the program named by BROWSER:
    ''' here a script that writes its argument to a file.
    ''' </summary>
    <Fact>
    Public Sub AboutLogoAndLinkOpenTheShopAddress()
        Dim dir = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Dim opened = IO.Path.Combine(dir, "opened")
        Dim browser = IO.Path.Combine(dir, "browser")
        ' The script appends its first argument as one line to the opened file, so two clicks give
        ' two lines.
        IO.File.WriteAllText(browser, "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & opened & "'" & vbLf)
        Process.Start("chmod", "+x " & browser).WaitForExit()
        ' Set on the test process before the form runs, so the processes it starts inherit it; the
        ' Finally block clears it again.
        Environment.SetEnvironmentVariable("BROWSER", browser)
        Try
            Ui.Run(Sub()
                       Dim main = Ui.Login()
                       main.TabControl.SelectedTab = main.TabAbout
                       Dim click = Sub(control As Control, handler As String, args As EventArgs)
                                       ' OnClick and OnLinkClicked are protected, so reflection is
                                       ' used to raise the same events a user's click raises.
                                       control.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {args})
                                   End Sub
                       click(main.pbLogoTropTxT, "OnClick", EventArgs.Empty)
                       click(main.lklURLTrop, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(main.lklURLTrop.Links(0)))
                       Dim waited = Stopwatch.StartNew()
                       ' The browser runs as a separate process, so the file is polled every 100
                       ' ms, for up to 10 seconds, until both lines are there.
                       While (Not IO.File.Exists(opened) OrElse IO.File.ReadAllLines(opened).Length < 2) AndAlso waited.Elapsed.TotalSeconds < 10
                           Threading.Thread.Sleep(100)
                       End While
                       Assert.Equal({"http://www.rental-shop.example", "http://www.rental-shop.example"}, IO.File.ReadAllLines(opened))
                       Assert.True(main.Visible)
                   End Sub)
        Finally
            Environment.SetEnvironmentVariable("BROWSER", Nothing)
            IO.Directory.Delete(dir, True)
        End Try
    End Sub

End Class
