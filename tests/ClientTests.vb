''' <summary>
''' Exercises the client tab of the main form and the new-customer form against rows that Db adds
''' before login. The list, search box and detail fields are read after each action, and the save,
''' modify and delete buttons are pressed with prepared dialog answers. Results are checked on
''' screen and with direct queries on personne and motdepasse, and two tests log in a second time to
''' check what a later session sees.
''' </summary>
Public Class ClientTests

    <Fact>
    Public Sub ListSearchAndDetails()
        Ui.Run(Sub()
                   Dim jean = Db.AddCustomer("Dupont", "Jean")
                   Db.AddCustomer("Zeller", "Anna")
                   Db.AddCustomer("Dupuis", "Marc")
                   Db.AddCustomer("Dupont", "Albert")
                   Db.AddCustomer("Archive", "Ancien", isArchive:=1)
                   Db.AddRental(jean, -5, -4, {Db.AddStock("paddle", "Naish", 290)}, isArchive:=1)
                   Dim main = Ui.Login(Function(m) m.TabClient)
                   ' Archived customers stay out; the rest are sorted by surname and then first
                   ' name, so the two rows sharing a surname come in first-name order.
                   Assert.Equal({"bookme", "Dupont", "Dupont", "Dupuis", "Zeller"}, Ui.Column(main.dgvListeClient, 1))
                   Assert.Equal({"admin", "Albert", "Jean", "Marc", "Anna"}, Ui.Column(main.dgvListeClient, 2))
                   ' The search ignores case and matches part of the surname; the first matching
                   ' row becomes current and fills the detail fields.
                   main.tbRecherche.Text = "DUP"
                   Assert.Equal({"Albert", "Jean", "Marc"}, Ui.Column(main.dgvListeClient, 2))
                   Assert.Equal("Albert", main.tbPrenomClient.Text)
                   ' A fragment from inside a first name also matches, so the search covers first
                   ' names too.
                   main.tbRecherche.Text = "ean"
                   Assert.Equal({"Jean"}, Ui.Column(main.dgvListeClient, 2))
                   Assert.Equal("Jean", main.tbPrenomClient.Text)
                   Assert.Equal("0791234567", main.tbTelephoneClient.Text)
                   ' The equipment grid shows what the selected customer rented, even in an
                   ' archived rental.
                   Assert.Equal({"Naish"}, Ui.Column(main.dgvMatLocaClient, 2))
                   ' With no match there is no current customer, so delete must be disabled.
                   main.tbRecherche.Text = "xyz"
                   Assert.False(main.btnSupprimerClient.Enabled)
                   ' Emptying the box while it has focus and then leaving it puts the placeholder
                   ' back and lists every active customer again.
                   main.tbRecherche.Focus()
                   main.tbRecherche.Text = ""
                   main.dgvListeClient.Focus()
                   Assert.Equal("Recherche", main.tbRecherche.Text)
                   Assert.Equal(5, Ui.Column(main.dgvListeClient, 2).Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewCustomerIsAddedUnlessItExists()
        Ui.Run(Sub()
                   Db.AddCustomer("Dupont", "Jean")
                   Dim main = Ui.Login(Function(m) m.TabClient)
                   main.btnNouveauClient.PerformClick()
                   ' The main form stays disabled while the new-customer form is open, and is
                   ' enabled again once that form is saved or cancelled.
                   Assert.False(main.Enabled)
                   Dim form = Global.BookMe.My.MyProject.Forms.frm_nouveauClient
                   Assert.False(form.btnEnregistrer.Enabled)
                   form.tbAdresse.Text = "Rue du Lac 1"
                   form.tbMail.Text = "jean@lac.ch"
                   ' Same surname and first name as the existing customer apart from case, with a
                   ' different phone, so the duplicate check compares names without case.
                   form.tbNom.Text = "dupont"
                   form.tbPrenom.Text = "JEAN"
                   form.tbTelephone.Text = "0217654321"
                   Assert.True(form.btnEnregistrer.Enabled)
                   Ui.Answer(DialogResult.OK)
                   form.btnEnregistrer.PerformClick()
                   Assert.Equal({"Ce client existe déjà."}, Ui.Messages)
                   ' A duplicate keeps the form open with its fields, so only the surname needs
                   ' changing before the second save.
                   Assert.True(form.Visible)
                   form.tbNom.Text = "Martin"
                   Ui.Answer(DialogResult.OK)
                   form.btnEnregistrer.PerformClick()
                   Assert.Equal("Le client a été ajouté.", Ui.Messages.Last())
                   Assert.True(form.IsDisposed)
                   Assert.True(main.Enabled)
                   Assert.Contains("Martin", Ui.Column(main.dgvListeClient, 1))
                   ' The row keeps the case typed in the form and is stored as neither
                   ' administrator nor archived.
                   Assert.Equal("Martin JEAN 0217654321 Rue du Lac 1 jean@lac.ch 0 0", Db.Scalar("SELECT concat_ws(' ', pers_nom, pers_prenom, pers_tel, pers_adresse, pers_mail, pers_isAdmin, pers_isArchive) FROM personne WHERE pers_nom = 'Martin'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub NewCustomerFieldChecks()
        Ui.Run(Sub()
                   Dim main = Ui.Login(Function(m) m.TabClient)
                   main.btnNouveauClient.PerformClick()
                   Dim form = Global.BookMe.My.MyProject.Forms.frm_nouveauClient
                   Dim valid = Function(nom As String, prenom As String, tel As String, adresse As String, mail As String)
                                   form.tbAdresse.Text = adresse
                                   form.tbMail.Text = mail
                                   form.tbPrenom.Text = prenom
                                   form.tbTelephone.Text = tel
                                   form.tbNom.Text = nom
                                   Return form.btnEnregistrer.Enabled
                               End Function
                   ' Upper bounds that still pass: 30 characters for surname, first name and mail,
                   ' 20 digits for the phone, 50 for the address.
                   Assert.True(valid(New String("n"c, 30), New String("p"c, 30), New String("1"c, 20), New String("a"c, 50), New String("m"c, 30)))
                   ' Address and mail may be empty; the other three fields need at least one
                   ' character.
                   Assert.True(valid("N", "P", "1", "", ""))
                   ' One character over a bound on a single field must disable save even when
                   ' every other field is valid.
                   form.tbAdresse.Text = New String("a"c, 51)
                   Assert.False(form.btnEnregistrer.Enabled)
                   form.tbAdresse.Text = ""
                   form.tbMail.Text = New String("m"c, 31)
                   Assert.False(form.btnEnregistrer.Enabled)
                   Assert.False(valid("", "P", "1", "", ""))
                   Assert.False(valid(New String("n"c, 31), "P", "1", "", ""))
                   Assert.False(valid("N", "", "1", "", ""))
                   Assert.False(valid("N", New String("p"c, 31), "1", "", ""))
                   Assert.False(valid("N", "P", "", "", ""))
                   ' The phone must hold digits only, so a space or a letter is refused.
                   Assert.False(valid("N", "P", "021 abc", "", ""))
                   Assert.False(valid("N", "P", New String("1"c, 21), "", ""))
                   Assert.False(valid("N", "P", "1", New String("a"c, 51), ""))
                   Assert.False(valid("N", "P", "1", "", New String("m"c, 31)))
                   form.btnAnnuler.PerformClick()
                   Assert.True(main.Enabled)
                   ' Cancel adds nothing: only the single row the fresh database starts with
                   ' remains.
                   Assert.Equal(1L, Db.Scalar("SELECT count(*) FROM personne"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ModifySavesFieldsAndPassword()
        Ui.Run(Sub()
                   Dim jean = Db.AddCustomer("Dupont", "Jean")
                   Dim main = Ui.Login(Function(m) m.TabClient)
                   ' Modify stays disabled until a row is picked; row 1 is the customer added
                   ' here, below the administrator row.
                   Assert.False(main.btnModifierClient.Enabled)
                   Ui.Pick(main.dgvListeClient, 1)
                   Assert.True(main.btnModifierClient.Enabled)
                   Dim modifier = Sub(password As String)
                                      main.mtbPwdClient.Text = password
                                      Ui.Answer(DialogResult.OK)
                                      main.btnModifierClient.PerformClick()
                                      Assert.Equal("Le client a été modifié.", Ui.Messages.Last())
                                  End Sub
                   main.tbNomClient.Text = "Durand"
                   main.tbTelephoneClient.Text = "0211112233"
                   main.tbAdresseClient.Text = "Quai 2"
                   main.tbMailClient.Text = "jd@lac.ch"
                   main.cbIsAdmin.Checked = True
                   modifier("premier")
                   Assert.Equal("Durand Jean 0211112233 Quai 2 jd@lac.ch 1", Db.Scalar("SELECT concat_ws(' ', pers_nom, pers_prenom, pers_tel, pers_adresse, pers_mail, pers_isAdmin) FROM personne WHERE pers_no = @p0", jean))
                   Ui.Pick(main.dgvListeClient, 1)
                   Assert.Equal("Durand", main.tbNomClient.Text)
                   modifier("second")
                   ' A second saved password leaves one motdepasse row for the customer, so the
                   ' password is replaced rather than added.
                   Assert.Equal(1L, Db.Scalar("SELECT count(*) FROM motdepasse WHERE pwd_pers_no = @p0", jean))
                   Ui.Pick(main.dgvListeClient, 1)
                   ' An invalid phone with an empty password must store neither: the phone keeps
                   ' its saved value, and the later login still works with the second password.
                   main.tbTelephoneClient.Text = "021 abc"
                   modifier("")
                   Assert.Equal("0211112233", Db.Scalar("SELECT pers_tel FROM personne WHERE pers_no = @p0", jean))
               End Sub)
        ' The login name is built from the first name and the new surname, in lower case and
        ' joined by a dot.
        Ui.Again(Sub() Assert.True(Ui.Login("jean.durand", "second").Enabled))
    End Sub

    <Fact>
    Public Sub OnlyAdministratorStaysAdministrator()
        Ui.Run(Sub()
                   Dim main = Ui.Login(Function(m) m.TabClient)
                   ' With the starting administrator as the only one, clearing its box is undone.
                   main.cbIsAdmin.Checked = False
                   Assert.True(main.cbIsAdmin.Checked)
                   Db.AddCustomer("Dupont", "Jean", isAdmin:=1)
                   ' Switching away and back reloads the tab, so the newly added administrator is
                   ' seen and the box may now be cleared.
                   main.TabControl.SelectedTab = main.TabLocation
                   main.TabControl.SelectedTab = main.TabClient
                   main.cbIsAdmin.Checked = False
                   Assert.False(main.cbIsAdmin.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteArchivesCustomersButNotAdministrators()
        Ui.Run(Sub()
                   Db.SetPassword(Db.AddCustomer("Dupont", "Jean"), "secret")
                   Dim main = Ui.Login(Function(m) m.TabClient)
                   ' First click with the administrator row current: even a Yes answer must not
                   ' delete it.
                   Ui.Answer(DialogResult.Yes)
                   main.btnSupprimerClient.PerformClick()
                   Ui.Pick(main.dgvListeClient, 1)
                   Ui.Answer(DialogResult.No)
                   main.btnSupprimerClient.PerformClick()
                   ' The No answer on the picked customer leaves both rows.
                   Assert.Equal({"bookme", "Dupont"}, Ui.Column(main.dgvListeClient, 1))
                   Ui.Pick(main.dgvListeClient, 1)
                   Ui.Answer(DialogResult.Yes, DialogResult.OK)
                   main.btnSupprimerClient.PerformClick()
                   Assert.Equal("Le client a été supprimé.", Ui.Messages.Last())
                   Assert.Equal(4, Ui.Messages.Count)
                   Assert.Equal({"bookme"}, Ui.Column(main.dgvListeClient, 1))
                   ' Deleting archives the customer: the row stays in personne with pers_isArchive
                   ' set to 1.
                   Assert.Equal(1D, Db.Scalar("SELECT pers_isArchive FROM personne WHERE pers_nom = 'Dupont'"))
               End Sub)
        Ui.Again(Sub()
                     ' In the next session the archived customer's correct name and password are
                     ' refused with the login error, and cancel then closes the dialog.
                     Ui.OnDialog(Sub(f)
                                     Dim dialog As frmlogin = DirectCast(f, frmlogin)
                                     dialog.tb_usr.Text = "jean.dupont"
                                     dialog.mtb_pwd.Text = "secret"
                                     Ui.Answer(DialogResult.OK)
                                     dialog.btn_OK.PerformClick()
                                     dialog.btn_annuler.PerformClick()
                                 End Sub)
                     Global.BookMe.My.MyProject.Forms.frmMain.Show()
                     Assert.Equal({"Nom d'utilisateur ou mot de passe incorrect."}, Ui.Messages)
                 End Sub)
    End Sub

End Class
