Imports MySqlConnector

''' <summary>
''' The tests' own database, bookme_test on the stand-in server, loaded anew from db/bookme.sql
''' before each test. Test data goes in with parameters.
''' </summary>
Module Db

    ''' <summary>
    ''' Port 3307 and the bookme_test database; Reset also puts this string into the program's
    ''' ConnectionString setting.
    ''' </summary>
    Public Const ConnectionString As String = "Data Source=127.0.0.1;Port=3307;User Id=bookme;Password=bookme;Database=bookme_test"

    Public Sub Reset()
        ' Four levels up from the test assembly's folder is the folder holding stubs/start-db.sh,
        ' used as the script's working directory.
        Dim root As String = IO.Path.GetFullPath(IO.Path.Combine(IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location), "..", "..", "..", ".."))
        Using p As Process = Process.Start(New ProcessStartInfo("bash", "stubs/start-db.sh --fresh bookme_test") With {.WorkingDirectory = root, .UseShellExecute = False})
            p.WaitForExit()
            ' A nonzero exit throws, so no test goes on with a database the script did not load.
            If p.ExitCode <> 0 Then Throw New Exception("stubs/start-db.sh failed")
        End Using
        ' ModuleBDD.connection reads this setting, so the program under test opens bookme_test.
        Global.BookMe.My.MySettings.Default("ConnectionString") = ConnectionString
    End Sub

    ''' <summary>Runs a statement with @p0, @p1... and returns the first column of its first row.</summary>
    Public Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        ' Each call opens and closes its own connection, apart from the one ModuleBDD holds.
        Using conn As New MySqlConnection(ConnectionString)
            conn.Open()
            Using cmd As New MySqlCommand(sql, conn)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                ' After an INSERT the first result set comes from SELECT LAST_INSERT_ID(), which
                ' is per connection and shares this one, so the new row's number is returned.
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Function AddCustomer(ByVal nom As String, ByVal prenom As String, Optional ByVal isAdmin As Integer = 0, Optional ByVal isArchive As Integer = 0) As Integer
        Return Scalar("INSERT INTO personne (pers_nom, pers_prenom, pers_tel, pers_isAdmin, pers_isArchive) VALUES (@p0, @p1, '0791234567', @p2, @p3); SELECT LAST_INSERT_ID()", nom, prenom, isAdmin, isArchive)
    End Function

    Public Sub SetPassword(ByVal persNo As Integer, ByVal password As String)
        ' Columns by position: customer number, then the MD5 of the password, computed by the
        ' server.
        Scalar("INSERT INTO motdepasse VALUES (@p0, MD5(@p1))", persNo, password)
    End Sub

    Public Function AddStock(ByVal type As String, ByVal marque As String, ByVal taille As Integer, Optional ByVal isArchive As Integer = 0) As Integer
        Return Scalar("INSERT INTO stock (stock_type, stock_marque, stock_taille, stock_isArchive) VALUES (@p0, @p1, @p2, @p3); SELECT LAST_INSERT_ID()", type, marque, taille, isArchive)
    End Function

    ''' <summary>A rental of the customer from start to end hours from now, with paddles and planche/voile pairs.</summary>
    Public Function AddRental(ByVal persNo As Integer, ByVal startHours As Double, ByVal endHours As Double, ByVal paddles() As Integer, Optional ByVal sets(,) As Integer = Nothing, Optional ByVal isArchive As Integer = 0) As Integer
        ' Fractional hours are allowed, so 5 / 3600 places a rental five seconds away.
        Dim debut As Date = Date.Now.AddHours(startHours)
        Dim locaNo As Integer = Scalar("INSERT INTO location (loca_heureDebut, loca_heureFin, loca_pers_no, loca_isArchive) VALUES (@p0, @p1, @p2, @p3); SELECT LAST_INSERT_ID()", debut, Date.Now.AddHours(endHours), persNo, isArchive)
        For Each paddle As Integer In paddles
            Scalar("INSERT INTO locaPaddle VALUES (@p0, @p1)", locaNo, paddle)
        Next
        If sets IsNot Nothing Then
            For i As Integer = 0 To sets.GetLength(0) - 1
                ' Each row of sets is one pair: column 0 the planche, column 1 the voile.
                Scalar("INSERT INTO locaPV VALUES (@p0, @p1, @p2)", locaNo, sets(i, 0), sets(i, 1))
            Next
        End If
        Return locaNo
    End Function

End Module
