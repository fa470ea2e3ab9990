Imports Oracle.DataAccess.Client
Public Class frmlogin
    ''' <summary>
    ''' Person number found by WhoIs for the current attempt. The value -1 means no match, and
    ''' isAdmin and CheckPwd build their queries from it.
    ''' </summary>
    Dim persNo As Integer = -1

    Private Sub frmlogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim area As Rectangle = System.Windows.Forms.Screen.GetWorkingArea(New Point(0, 0))
        Dim x As Integer = CInt(area.Width / 2 - Me.Width / 2)
        ' The form is centred horizontally and raised above mid-screen by its own height, half the
        ' splash screen height and 5 pixels. For example, with a working height of 1000, a form of
        ' 200 and a splash of 300, y is 500 - 200 - 150 - 5 = 145.
        Dim y As Integer = CInt(area.Height / 2 - Me.Height - frmSplashScreen.Height / 2 - 5)

        Me.Location = New Point(x, y)
        tb_usr.Focus()

        gererBtnOK()
    End Sub

    Private Sub btn_OK_Click(sender As Object, e As EventArgs) Handles btn_OK.Click
        ' WhoIs must run first because CheckPwd and isAdmin both read persNo.
        persNo = WhoIs()

        If persNo <> -1 Then
            If CheckPwd() Then
                DialogResult = Windows.Forms.DialogResult.OK
                ' The admin flag is passed to the main form before the main form is enabled.
                frmMain.SetIsAdmin(isAdmin())
                frmMain.Enabled = True
                Me.Close()
            Else
                ErreurAuth()
                gererBtnOK()
            End If
        Else
            ErreurAuth()
            gererBtnOK()
        End If
    End Sub

    Private Sub btn_annuler_Click(sender As Object, e As EventArgs) Handles btn_annuler.Click
        Me.Close()
        ' Mono ignores Close on a disabled form: enable the main window so that it closes.
        frmMain.Enabled = True
        frmMain.Close()
    End Sub

    Private Sub tb_usr_TextChanged(sender As Object, e As EventArgs) Handles tb_usr.TextChanged
        gererBtnOK()
    End Sub

    Private Sub mtb_pwd_TextChanged(sender As Object, e As EventArgs) Handles mtb_pwd.TextChanged
        gererBtnOK()
    End Sub

    Private Sub ErreurAuth()
        MsgBox("Nom d'utilisateur ou mot de passe incorrect.", MsgBoxStyle.Exclamation)
        mtb_pwd.Text = ""
        mtb_pwd.Focus()
    End Sub

    Private Function isAdmin() As Boolean
        Dim dr As OracleDataReader
        Dim sql As String
        Dim admin As Integer

        ' Only a stored value of 1 grants admin rights; any other value gives False.
        sql = "SELECT pers_isAdmin from vw_persMod WHERE pers_no = " + persNo.ToString()
        do_sql(sql, dr)
        dr.Read()
        admin = dr(0)
        dr.Close()

        If admin = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function ExistPers(nom As String, prenom As String) As Boolean
        Dim dr As OracleDataReader
        Dim sql As String
        Dim nb As Integer

        ' Quotes are doubled so that apostrophes in names stay inside the SQL literals. Only a
        ' count of exactly 1 succeeds, so both zero and duplicate matches are refused.
        sql = "SELECT count(*) FROM vw_pers WHERE lower(pers_nom) = '" + nom.Replace("'", "''") + "' AND lower(pers_prenom) = '" + prenom.Replace("'", "''") + "'"

        do_sql(sql, dr)
        dr.Read()
        nb = dr(0)
        dr.Close()

        If nb <> 1 Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Function WhoIs() As Integer
        Dim i As Integer
        Dim dr As OracleDataReader
        Dim sql As String

        ' The user name is split at its first dot into first name and surname, so "jean.dupont"
        ' gives prenom "jean" and nom "dupont". Both parts are lowercased to match the lower()
        ' columns, and any later dots stay in the surname.
        i = tb_usr.Text.IndexOf(".")

        If i <> -1 Then
            Dim prenom As String = tb_usr.Text.Substring(0, i).ToLower()
            Dim nom As String = tb_usr.Text.Substring(i + 1, tb_usr.Text.Length - i - 1).ToLower()

            ' ExistPers confirms a single matching row, so the next query yields one person
            ' number.
            If ExistPers(nom, prenom) Then
                sql = "SELECT pers_no from vw_pers WHERE lower(pers_nom) = '" + nom.Replace("'", "''") + "' AND lower(pers_prenom) = '" + prenom.Replace("'", "''") + "'"

                do_sql(sql, dr)
                dr.Read()
                i = dr(0)
                dr.Close()

                Return i
            End If
        End If

        Return -1
    End Function

    Private Function CheckPwd() As Boolean
        Dim dr As OracleDataReader
        Dim sql As String
        Dim nb As Integer

        ' A person with no password row returns False here instead of reading an empty result.
        sql = "SELECT count(*) from vw_pwd WHERE pwd_pers_no = " + persNo.ToString
        do_sql(sql, dr)
        dr.Read()
        nb = dr(0)
        dr.Close()

        If Not (nb = 0) Then
            sql = "SELECT pwd_md5 from vw_pwd WHERE pwd_pers_no = " + persNo.ToString

            do_sql(sql, dr)
            dr.Read()

            Dim pass As String = dr(0).ToString()
            dr.Close()
            Dim Hash As New Md5Hash()

            ' The hash of the typed password must match the stored value as text.
            If pass.CompareTo(Hash.Md5FromString(mtb_pwd.Text)) = 0 Then
                Return True
            End If

        End If

        Return False
    End Function

    Private Sub gererBtnOK()
        ' OK is enabled only when both fields are filled. ErreurAuth empties the password, so this
        ' disables OK after a failed attempt.
        btn_OK.Enabled = (Not (tb_usr.Text.Length = 0)) And (Not (mtb_pwd.Text.Length = 0))
    End Sub
End Class
