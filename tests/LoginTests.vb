Imports Oracle.DataAccess.Client

Public Class LoginTests

    <Fact>
    Public Sub SplashShowsVersion()
        Ui.Run(Sub()
                   Dim splash = Global.BookMe.My.MyProject.Forms.frmSplashScreen
                   splash.Show()
                   ' The pattern wants digits, a dot and exactly two digits after "Version ":
                   ' "Version 2.01" passes, "Version 2.1" and "Version 2.001" fail.
                   Assert.Matches("^Version \d+\.\d\d$", splash.Version.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AdministratorLogsInAndSeesAllTabs()
        Ui.Run(Sub()
                   Dim persNo = Db.AddCustomer("Dupont", "Jean")
                   Db.AddRental(persNo, -1, 1, {Db.AddStock("paddle", "Naish", 290)})
                   ' Queues a handler that fills and submits the login dialog, then shows the main
                   ' window, which opens that dialog. The name is in mixed case here and lower
                   ' case elsewhere, so both are accepted.
                   Dim main = Ui.Login("Admin.BookMe", "admin")
                   Assert.True(main.Enabled)
                   ' Six tabs for the administrator, against the four a customer keeps in the next
                   ' test.
                   Assert.Equal(6, main.TabControl.TabPages.Count)
                   Assert.Equal(1, main.dgvListeLoca.Rows.Count)
                   Assert.Equal("Dupont", main.tbNomLoca.Text)
                   main.TabControl.SelectedTab = main.TabClient
                   ' Controls on an unselected tab report Visible as False, so the tab is selected
                   ' before the check.
                   Assert.True(main.cbIsAdmin.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub CustomerLosesAdministratorParts()
        Ui.Run(Sub()
                   Db.SetPassword(Db.AddCustomer("Dupont", "Jean"), "secret")
                   ' The customer logs in with first name and surname in lower case, joined by a
                   ' dot, and the password set just above.
                   Dim main = Ui.Login("jean.dupont", "secret")
                   Assert.True(main.Enabled)
                   Assert.Equal({"Location", "Client", "Statistiques", "About"}, main.TabControl.TabPages.Cast(Of TabPage).Select(Function(t) t.Text))
                   main.TabControl.SelectedTab = main.TabClient
                   Assert.True(main.tbNomClient.Visible)
                   Assert.False(main.lblPwdClient.Visible)
                   Assert.False(main.mtbPwdClient.Visible)
                   Assert.False(main.cbIsAdmin.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub WrongNameOrPasswordIsRefused()
        Ui.Run(Sub()
                   Db.AddCustomer("Dupont", "Jean")
                   ' The handler runs inside the open login dialog. Each failed click opens a
                   ' message box within PerformClick, which the timer answers with the OK queued
                   ' just before it.
                   Ui.OnDialog(Sub(f)
                                   Dim dialog As frmlogin = DirectCast(f, frmlogin)
                                   ' Three refusals: a wrong password for the administrator, the
                                   ' administrator's password for the customer, and an unknown
                                   ' name.
                                   For Each attempt In {({"admin.bookme", "wrong"}), ({"jean.dupont", "admin"}), ({"nobody", "admin"})}
                                       dialog.tb_usr.Text = attempt(0)
                                       dialog.mtb_pwd.Text = attempt(1)
                                       Ui.Answer(DialogResult.OK)
                                       dialog.btn_OK.PerformClick()
                                       ' After each refusal the password box is emptied, which
                                       ' also disables OK by the rule OkNeedsBothBoxes checks.
                                       Assert.Equal("", dialog.mtb_pwd.Text)
                                       Assert.False(dialog.btn_OK.Enabled)
                                   Next
                                   Assert.True(dialog.Visible)
                                   dialog.tb_usr.Text = "admin.bookme"
                                   dialog.mtb_pwd.Text = "admin"
                                   dialog.btn_OK.PerformClick()
                               End Sub)
                   Dim main = Global.BookMe.My.MyProject.Forms.frmMain
                   main.Show()
                   Assert.True(main.Enabled)
                   ' One identical message per failed attempt. The successful login opens none,
                   ' since an unanswered dialog would fail the test.
                   Assert.Equal(Enumerable.Repeat("Nom d'utilisateur ou mot de passe incorrect.", 3), Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub OkNeedsBothBoxes()
        Ui.Run(Sub()
                   Dim login = Global.BookMe.My.MyProject.Forms.frmlogin
                   login.Show()
                   ' OK is enabled only while both boxes hold text, and the state is recomputed on
                   ' each change to either box.
                   Assert.False(login.btn_OK.Enabled)
                   login.tb_usr.Text = "admin.bookme"
                   Assert.False(login.btn_OK.Enabled)
                   login.mtb_pwd.Text = "x"
                   Assert.True(login.btn_OK.Enabled)
                   login.tb_usr.Text = ""
                   Assert.False(login.btn_OK.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelClosesTheProgram()
        Ui.Run(Sub()
                   Ui.OnDialog(Sub(f) DirectCast(f, frmlogin).btn_annuler.PerformClick())
                   Dim main = Global.BookMe.My.MyProject.Forms.frmMain
                   main.Show()
                   ' By the time Show returns, cancelling the login has already disposed the main
                   ' window.
                   Assert.True(main.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowClosesTheConnection()
        Ui.Run(Sub()
                   Db.AddRental(Db.AddCustomer("Dupont", "Jean"), -1, 1, {Db.AddStock("paddle", "Naish", 290)})
                   Dim main = Ui.Login(Function(m) m.TabMateriel)
                   main.TabControl.SelectedTab = main.TabClient
                   main.Close()
                   Assert.True(main.IsDisposed)
                   Dim reader As OracleDataReader = Nothing
                   ' Any query after closing must fail with InvalidOperationException or a
                   ' subclass, which ThrowsAny accepts.
                   Assert.ThrowsAny(Of InvalidOperationException)(Sub() do_sql("SELECT 1 FROM dual", reader))
               End Sub)
    End Sub

End Class
