Imports Oracle.DataAccess.Client

''' <summary>
''' Dialog that adds a customer. Save stays disabled until the name, first name and phone are valid.
''' </summary>
Public Class frm_nouveauClient

    ' onChange des cinq tb 
    Private Sub tbNom_TextChanged(sender As Object, e As EventArgs) Handles tbNom.TextChanged, tbAdresse.TextChanged, tbMail.TextChanged
        ' Each change reruns the whole validation, not just this box.
        GererBtnEnregistrer()
    End Sub

    Private Sub tbPrenom_TextChanged(sender As Object, e As EventArgs) Handles tbPrenom.TextChanged
        GererBtnEnregistrer()
    End Sub

    Private Sub tbTelephone_TextChanged(sender As Object, e As EventArgs) Handles tbTelephone.TextChanged
        GererBtnEnregistrer()
    End Sub

    ''' <summary>
    ''' The boxes start empty, and validation only runs on a text change, so the button must start
    ''' disabled.
    ''' </summary>
    Private Sub frm_nouveauClient_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Desactive le bouton enregistrer
        btnEnregistrer.Enabled = False
    End Sub

    Private Sub btnAnnuler_Click(sender As Object, e As EventArgs) Handles btnAnnuler.Click
        ' classique
        Me.Close()
    End Sub

    ' Le bouton enregistrer
    Private Sub btnEnregistrer_Click(sender As Object, e As EventArgs) Handles btnEnregistrer.Click
        ' Si le client existe on affiche un msgbox qui stipule ça
        If ExistClient() Then
            ' Duplicates match on name and first name only, ignoring case. The dialog stays open
            ' so the entry can be corrected.
            MsgBox("Ce client existe déjà.", MsgBoxStyle.Information)
        Else
            ' Sinon on ajoute le client à la bdd
            AjouterClient()
            ' On informe l'utilisateur
            MsgBox("Le client a été ajouté.", MsgBoxStyle.Information)
            ' Et on quitte la fenetre !                
            Me.Close()
        End If
    End Sub

    ' A la fermeture du formulaire on réactive le menu principal
    Private Sub frm_nouveauClient_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' This runs on both cancel and save, because both go through Close.
        frmMain.Enabled = True
    End Sub

    ' on ajoute le client
    Private Sub AjouterClient()
        ' Values follow the view's column order: empty id, name, first name, phone, address, mail,
        ' then 0 for pers_isAdmin and 0 for pers_isArchive. Quotes are doubled so an apostrophe
        ' stays inside the literal.
        Dim reader As OracleDataReader
        Dim sql As String
        ' Bon le sql est un peu bourrin ici comme on utilise la vue vw_pers on retire à la main l'id qui est en automatique via seq_id_pers
        ' Par contre on met trigger par defaut la personne comme modifiable
        sql = "INSERT INTO vw_persMod VALUES ('','" & tbNom.Text.Replace("'", "''") &
            "','" & tbPrenom.Text.Replace("'", "''") &
            "','" & tbTelephone.Text.Replace("'", "''") &
            "','" & tbAdresse.Text.Replace("'", "''") &
            "','" & tbMail.Text.Replace("'", "''") & "', 0, 0)"

        ' Execute le sql
        do_sql(sql, reader)
        reader.Close()
        ' On actualise la liste des clients via le formulaire de menu principal initial (attention dev non professionel)
        frmMain.RefreshTabClient()
    End Sub

    ' On controle les champs : les champs sont ils valides ?
    Private Function ChampsClientValide() As Boolean
        ' Ici on controle si les textbox sont vides ou si elles sont trop longue
        ' La taille est définie selon la taille définit dans la bdd
        If tbNom.Text = "" Or tbNom.Text.Length > 30 Then
            Return False
        End If

        If tbPrenom.Text = "" Or tbPrenom.Text.Length > 30 Then
            Return False
        End If

        ' Controle du téléphone avec un IsNumeric
        If tbTelephone.Text = "" Or tbTelephone.Text.Length > 20 Or Not IsNumeric(tbTelephone.Text) Then
            ' IsNumeric accepts any text that converts to a number, so a leading + passes.
            Return False
        End If

        ' Address and e-mail may be empty; only their length is checked.
        If tbAdresse.Text.Length > 50 Then
            Return False
        End If

        If tbMail.Text.Length > 30 Then
            Return False
        End If

        ' Tout est ok, le champ est valide
        Return True
    End Function

    ' Fonction qui regarde si le client existe déjà
    Private Function ExistClient() As Boolean
        Dim reader As OracleDataReader
        Dim sql As String
        Dim nb As Integer

        ' on fait un select count sur la vue vw_pers en lower prenom et nom 
        sql = "SELECT COUNT(*) FROM vw_pers WHERE lower(pers_nom) = '" & tbNom.Text.ToLower().Replace("'", "''") & "'" &
             " AND lower(pers_prenom) = '" & tbPrenom.Text.ToLower().Replace("'", "''") & "'"

        ' execute le sql
        do_sql(sql, reader)
        ' On lit un resultat
        reader.Read()
        nb = reader(0)
        reader.Close()
        ' Si il est égal à 0 alors la personne (donc le client) n'existe pas
        If nb = 0 Then
            ' COUNT(*) always returns exactly one row, so Read needs no check.
            Return False
        End If
        ' Sinon il existe
        Return True
    End Function

    ' Activation du bouton enregistrer
    Private Sub GererBtnEnregistrer()
        ' Le bouton enregistrer n'est actif que si les champs sont validés
        btnEnregistrer.Enabled = ChampsClientValide()
    End Sub

End Class
