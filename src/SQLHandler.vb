Imports MySql.Data.MySqlClient

''' <summary>
''' Holds the one MySQL connection and keeps the local per-account INI files in step with the nutzer
''' and Einträge tables. Accounts and entries are matched by name, and each step is written to
''' SQLServer.Log.
''' </summary>
Module SQLHandler
    ''' <summary>
    ''' Set by Connect and closed by Disconnect. Every query method uses it without opening it, so
    ''' Start must run first. Until then Con is Nothing, and Ping's catch reports False.
    ''' </summary>
    Private Con As MySqlConnection
    Private log As New List(Of String)
    ''' <summary>
    ''' Accounts are reconciled before entries. Update_File creates each account's DB folder, and
    ''' CreateEintrag only uploads entries whose owner already has a nutzer row. The table refresh
    ''' runs even when the server does not answer.
    ''' </summary>
    Public Sub Akt_ALL()
        If Ping() Then
            Abgleich_Accounts()
            Abgleich_Einträge()
        End If
        GUITabelle.akt_tabelle()

    End Sub
    ''' <summary>
    ''' The builder composes the connection string from separate values instead of joining raw text.
    ''' CUInt throws on a non-numeric port such as "abc". That exception lands in the catch, which
    ''' marks the server offline and shows the failure box.
    ''' </summary>
    Private Sub Connect(IP As String, Datenbank As String, uid As String, pwd As String, port As String)
        Try
            SQLServer.Log.Text += vbNewLine + "Verbinde zu Server"
            Con = New MySqlConnection
            Con.ConnectionString = New MySqlConnectionStringBuilder With {.Server = IP, .Database = Datenbank, .UserID = uid, .Password = pwd, .ConnectionTimeout = 30, .Port = CUInt(port)}.ConnectionString
            Con.Open()
            ' Ping also switches the status display to online, so a successful open is reflected
            ' there before the message box appears.
            If Ping() Then
                MsgBox("Server Verbindung hergestellt!", MsgBoxStyle.Information)
            End If

            SQLServer.Log.Text += vbNewLine + "Stream geöffnet"
        Catch ex As Exception
            SQLServer.Set_Server_Offline()
            SQLServer.Log.Text += vbNewLine + "Verbindung Fehler!: " + ex.Message
            MsgBox("Server Verbindung konnte nicht hergestellt werden!", MsgBoxStyle.Exclamation)

        End Try
    End Sub
    ''' <summary>
    ''' If Start never ran, Con is Nothing and Close throws. The catch then shows the error box, and
    ''' the status display is left unchanged.
    ''' </summary>
    Public Sub Disconnect()
        Try
            Con.Close()
            MsgBox("Verbindung geschlossen!", MsgBoxStyle.Information)
            SQLServer.Set_Server_Offline()

        Catch ex As Exception
            MsgBox("Fehler beim schließen der Verbindung: Fehler: " + ex.Message, MsgBoxStyle.Exclamation)

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the open connection answers. Both outcomes of Con.Ping update the
    ''' status display. An exception, for example from an unopened or Nothing connection, returns
    ''' False without touching it.
    ''' </summary>
    Private Function Ping() As Boolean
        Try
            If Con.Ping() Then
                SQLServer.Set_Server_Online()

                Return True
            Else
                SQLServer.Set_Server_Offline()
                Return False


            End If
        Catch ex As Exception
            Return False

        End Try
    End Function
    ''' <summary>
    ''' Table creation runs whether or not Connect succeeded. Both create methods swallow every
    ''' error, so a failed connection or an already existing table stays silent here.
    ''' </summary>
    Public Sub Start(IP As String, Datenbank As String, uid As String, pwd As String, port As String)
        Connect(IP, Datenbank, uid, pwd, port)
        Create_Table_Nutzer()
        Create_Table_Einträge()

    End Sub
    ''' <summary>
    ''' Nothing is stored as an empty string. A missing value therefore ends up as "" on the server,
    ''' which matches the "" default the INI reads return for a missing key.
    ''' </summary>
    Private Sub Param(cmd As MySqlCommand, Name As String, Wert As String)
        cmd.Parameters.AddWithValue(Name, If(Wert, ""))
    End Sub
    Private Sub Create_Table_Einträge()


        Try

            ' There is no IF NOT EXISTS, so from the second start on this statement fails and the
            ' empty catch absorbs it. Infos_Out_OF_server_einträge reads these columns by ordinal
            ' 0 to 7 in exactly this order.
            Dim cmdstring As String = "CREATE TABLE Einträge (
    Name varchar(255),
    Passwort varchar(255),
    Email varchar(255),
    Ort varchar(255),
    Infos varchar(255),
 Owner varchar(255),
Zugriff varchar(255),
Benutzernamen varchar(255)

);"

            Dim cmd As New MySqlCommand(cmdstring, Con)
            ' The reader is closed at once because the connector allows only one open reader per
            ' connection. Leaving it open would make the next command on Con fail.
            Dim r As MySqlDataReader = cmd.ExecuteReader
            r.Close()
            r.Dispose()

        Catch ex As Exception

        End Try


    End Sub
    Private Sub Create_Table_Nutzer()


        Try

            ' Infos_Out_OF_User reads ordinals 0 to 4 and 7 (Email) from this order. OwnerPlatform
            ' and Gesperrt, at 5 and 6, are skipped.
            Dim cmdstring As String = "CREATE TABLE nutzer (
    Username varchar(255),
    Passwort varchar(255),
    SFrage varchar(255),
    Santwort varchar(255),
    SBild varchar(255),
 OwnerPlatform varchar(255),
Gesperrt varchar(255),
Email varchar(255)
);"

            Dim cmd As New MySqlCommand(cmdstring, Con)
            Dim r As MySqlDataReader = cmd.ExecuteReader
            r.Close()
            r.Dispose()

        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Returns False (Nothing as Boolean) when the server does not answer or when Owner has no
    ''' nutzer row. An entry can therefore only be uploaded after its account exists on the server.
    ''' </summary>
    Public Function CreateEintrag(Name As String, Passwort As String, Email As String, Ort As String, Infos As String, Owner As String, Zugriff As String, Benutzername As String) As Boolean

        If Not Ping() Then
            Return Nothing
        End If
        If Not Serveruser_exist(Owner) Then
            Return Nothing
        End If
        Try

            Dim cmdstring As String = "INSERT INTO Einträge (Name,Passwort,Email, Ort, Infos,Owner,Zugriff, Benutzernamen) VALUES (@Name, @Passwort, @Email, @Ort, @Infos, @Owner, @Zugriff, @Benutzernamen)"

            Dim cmd As New MySqlCommand(cmdstring, Con)
            Param(cmd, "@Name", Name)
            Param(cmd, "@Passwort", Passwort)
            Param(cmd, "@Email", Email)
            Param(cmd, "@Ort", Ort)
            Param(cmd, "@Infos", Infos)
            Param(cmd, "@Owner", Owner)
            Param(cmd, "@Zugriff", Zugriff)
            Param(cmd, "@Benutzernamen", Benutzername)
            Dim r As MySqlDataReader = cmd.ExecuteReader
            r.Close()
            r.Dispose()
            Return True
        Catch ex As Exception
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Two passes. First, every local entry of every local account is either compared with its
    ''' server row or uploaded. Second, every server row whose name is missing from its owner's
    ''' local list is written to a local file. In both passes the local file receives the server
    ''' values.
    ''' </summary>
    Private Sub Abgleich_Einträge()
        Dim Accounts As New List(Of String)
        Accounts.AddRange(GUITabelle.Get_Accounts())

        ' Each element is a two-item string array {Name, Owner} from Get_Server_einträge.
        Dim Einträge_List As New List(Of Array)
        Einträge_List.AddRange(Get_Server_einträge())
        SQLServer.Log.Text += vbNewLine + "Abgleich: " + Now.ToShortTimeString + vbNewLine

        For Each Account As String In Accounts
            Dim einträge As New List(Of String)
            einträge.AddRange(GUITabelle.Get_einträge(Account))

            For Each eintrag As String In einträge
                ' Both arrays follow the Einträge column order, so index i names the same field on
                ' each side. Index 0 is the entry name and index 5 the owning account.
                If Servereintrag_exist(Account, eintrag) Then
                    'Eintrag existiert auf Server
                    If vergleichen(Get_Infos_Out_Of_File_eintrag(Account, eintrag), Infos_Out_OF_server_einträge(Account, eintrag)) Then
                        'Nicht verändert
                        SQLServer.Log.Text += vbNewLine + "Nicht Verändert: " + eintrag
                    Else
                        'Eintrag exsitiert auf Server muss aber aktuallisiert werden
                        'Prüfen ob Update erlaubt ist
                        If Check_If_Update_Is_OK(Account) Then
                            SQLServer.Log.Text += vbNewLine + "Update Eintrag: " + eintrag
                            ' The copy direction is server to file: the local INI is overwritten
                            ' with the server row, not the other way round.
                            Update_File_Eintrag(Account, eintrag)

                        End If
                    End If
                Else

                    'Eintrag existiert nicht auf dem Server
                    'Prüfen ob Server update erlaubt ist
                    If Check_If_Update_Is_OK(Account) Then

                        SQLServer.Log.Text += vbNewLine + "Upload Eintrag: " + eintrag
                        Dim Entry() As String
                        Entry = Get_Infos_Out_Of_File_eintrag(Account, eintrag)
                        ' Entry indices 0 to 7 follow the CreateEintrag parameter order. Owner at
                        ' index 5 is the account name passed in, not a value read from the file.
                        CreateEintrag(Entry(0), Entry(1), Entry(2), Entry(3), Entry(4), Entry(5), Entry(6), Entry(7))

                    End If

                End If
            Next
        Next


        ' The local list is rebuilt for every server row, because each row can belong to a
        ' different owner.
        For Each Servereintrag As Array In Einträge_List
            Dim eintraege As New List(Of String)
            Dim benutzer As String = Servereintrag(1)
            Dim eintrag As String = Servereintrag(0)
            eintraege.AddRange(GUITabelle.Get_einträge(benutzer))
            If Not eintraege.Contains(eintrag) Then

                SQLServer.Log.Text += vbNewLine & "Erstelle eintrag: " & Servereintrag(0)
                ' Update_File_Eintrag skips and logs any entry whose built path resolves outside
                ' that account's DB folder.
                Update_File_Eintrag(benutzer, eintrag)
            End If
            eintraege.Clear()

        Next


        SQLServer.Log.Text += vbNewLine & vbNewLine & vbNewLine

    End Sub
    ''' <summary>
    ''' Returns False when the server does not answer or the name already exists. Gesperrt starts as
    ''' the literal 'false', the exact text Is_Banned's callers test for. OwnerPlatform records this
    ''' machine's name.
    ''' </summary>
    Public Function Createaccount(Username As String, Passwort As String, SFrage As String, SAntwort As String, SBild As String, Email As String) As Boolean
        If Not Ping() Then
            Return Nothing
        End If
        If Serveruser_exist(Username) Then
            Return Nothing
        End If
        Try

            Dim cmdstring As String = "INSERT INTO nutzer (Username,Passwort,SFrage, Santwort, SBild,OwnerPlatform,Gesperrt, Email) VALUES (@Username, @Passwort, @SFrage, @Santwort, @SBild, @OwnerPlatform, 'false', @Email)"

            Dim cmd As New MySqlCommand(cmdstring, Con)
            Param(cmd, "@Username", Username)
            Param(cmd, "@Passwort", Passwort)
            Param(cmd, "@SFrage", SFrage)
            Param(cmd, "@Santwort", SAntwort)
            Param(cmd, "@SBild", SBild)
            Param(cmd, "@OwnerPlatform", My.Computer.Name)
            Param(cmd, "@Email", Email)
            Dim r As MySqlDataReader = cmd.ExecuteReader
            r.Close()
            r.Dispose()
            Return True
        Catch ex As Exception
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Each column gets its own UPDATE. An exception after, say, the SFrage update leaves Passwort
    ''' and SFrage changed on the server while the method returns False.
    ''' </summary>
    Public Function Update_Account(Username As String, Passwort As String, SFrage As String, SAntwort As String, SBild As String, Email As String) As Boolean
        If Not Ping() Then
            Return Nothing
        End If

        Try
            SQLServer.Log.Text += vbNewLine + "Update Account: " + Username

            Update_SQL("Passwort", Passwort, Username)
            Update_SQL("SFrage", SFrage, Username)

            Update_SQL("Santwort", SAntwort, Username)
            Update_SQL("SBild", SBild, Username)

            Update_SQL("Email", Email, Username)

            Return True
        Catch ex As Exception

            Return False
        End Try

    End Function
    Public Function Update_Passwort(Username As String, Passwort As String) As Boolean
        If Not Ping() Then
            Return Nothing
        End If

        Try
            SQLServer.Log.Text += vbNewLine + "Update Account: " + Username

            Update_SQL("Passwort", Passwort, Username)

            Return True
        Catch ex As Exception

            Return False
        End Try

    End Function
    ''' <summary>
    ''' The row is found by Owner and Name, so those two columns stay unchanged. The other six
    ''' columns are each written by a separate statement, with the same partial-update behaviour as
    ''' Update_Account.
    ''' </summary>
    Public Function Update_eintrag(Name As String, Passwort As String, Email As String, Ort As String, Infos As String, Owner As String, Zugriff As String, Benutzernamen As String) As Boolean
        If Not Ping() Then
            Return Nothing
        End If
        Try
            SQLServer.Log.Text += vbNewLine + "Update Account: " + Name

            Update_SQL_Eintrag("Passwort", Passwort, Owner, Name)
            Update_SQL_Eintrag("Email", Email, Owner, Name)
            Update_SQL_Eintrag("Ort", Ort, Owner, Name)
            Update_SQL_Eintrag("Infos", Infos, Owner, Name)
            Update_SQL_Eintrag("Zugriff", Zugriff, Owner, Name)
            Update_SQL_Eintrag("Benutzernamen", Benutzernamen, Owner, Name)

            Return True
        Catch ex As Exception

            Return False
        End Try

    End Function
    ''' <summary>
    ''' There is no Ping check here. A missing or broken connection shows up as an exception and a
    ''' False result. The account's rows in Einträge are not touched by this statement.
    ''' </summary>
    Public Function Delete_Account(Username As String) As Boolean
        Try

            Dim cmdstring As String = "DELETE From nutzer where Username = @Username"

            Dim cmd As New MySqlCommand(cmdstring, Con)
            Param(cmd, "@Username", Username)
            Dim r = cmd.ExecuteReader
            r.Close()
            r.Dispose()

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Function Delete_eintrag(Username As String, Eintrag As String) As Boolean
        Try

            ' The table has no key, so every row with this owner and name is removed, duplicates
            ' included.
            Dim cmdstring As String = "DELETE From Einträge where Owner = @Owner and Name = @Name"

            Dim cmd As New MySqlCommand(cmdstring, Con)
            Param(cmd, "@Owner", Username)
            Param(cmd, "@Name", Eintrag)
            Dim r = cmd.ExecuteReader
            r.Close()
            r.Dispose()

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Accounts found on both sides are compared, and if they differ and updating is permitted, the
    ''' local files are overwritten from the server. Local-only accounts are uploaded, and
    ''' server-only accounts get local files created.
    ''' </summary>
    Private Sub Abgleich_Accounts()
        Dim Accounts As New List(Of String)
        Accounts.AddRange(GUITabelle.Get_Accounts())
        Dim Accounts_SQL As New List(Of String)
        Accounts_SQL.AddRange(Get_Server_User())
        SQLServer.Log.Text += vbNewLine + "Abgleich: " + Now.ToShortTimeString + vbNewLine


        For Each Account As String In Accounts

            ' Serveruser_exist has no catch, so a connection failure here propagates out of
            ' Akt_ALL to its caller.
            If Serveruser_exist(Account) Then
                'Nutzer existiert auf Server
                If vergleichen(Get_Infos_Out_Of_File(Account), Infos_Out_OF_User(Account)) Then
                    'Nicht verändert
                    SQLServer.Log.Text += vbNewLine + "Nicht Verändert: " + Account
                Else
                    'Nutzer exsitiert auf Server muss aber aktuallisiert werden
                    'Prüfen ob Update erlaubt ist
                    If Check_If_Update_Is_OK(Account) Then

                        SQLServer.Log.Text += vbNewLine + "Update Account: " + Account
                        Update_File(Account)
                    End If
                End If
                ' The ban state is refreshed for every account that exists on the server, whether
                ' or not its data changed.
                Akt_Ban(Account)

            Else
                'NUtzer existiert nicht auf dem Server
                'Prüfen ob Server update erlaubt ist
                If Check_If_Update_Is_OK(Account) Then

                    SQLServer.Log.Text += vbNewLine + "Upload Account: " + Account
                    Dim Entry() As String
                    Entry = Get_Infos_Out_Of_File(Account)
                    ' Entry indices 0 to 5 follow the Createaccount parameter order. Index 0 is
                    ' the account name itself, not a value read from the file.
                    Createaccount(Entry(0), Entry(1), Entry(2), Entry(3), Entry(4), Entry(5))

                End If

            End If
        Next


        For Each Account As String In Accounts_SQL
            ' Contains is an exact, case-sensitive match, so a server name "User" is treated as
            ' missing locally when only "user" exists.
            If Not Accounts.Contains(Account) Then

                SQLServer.Log.Text += vbNewLine + "Erstelle Account: " & Account
                Update_File(Account)
            End If

        Next
        SQLServer.Log.Text += vbNewLine & vbNewLine & vbNewLine
    End Sub
    ''' <summary>
    ''' The permission is kept per account in "&lt;save path&gt;.SQL". The user is asked only while
    ''' that file is missing, and the MsgBoxResult name ("Yes" or "No") is written into it. Later
    ''' calls reuse the stored answer without asking until the file is deleted.
    ''' </summary>
    Private Function Check_If_Update_Is_OK(Benutzer As String) As Boolean
        'Prüfen ob es inserted worden ist zu einem von einem anderen Pc - > Update erlaubt
        'Prüfen ob Nutzer Aktuallisiert wurde von einem anderen Pc- > Update erlaubt
        Dim SQL_Datei As String = Get_Save_Path(Benutzer)
        ' Info ends up holding the last line of the file. An empty file leaves it Nothing, which
        ' does not equal "Yes", so the result is False.
        Dim Info As String
        If Not My.Computer.FileSystem.FileExists(SQL_Datei & ".SQL") Then
            Dim Antwort As MsgBoxResult = MsgBox("    Server Administrator Rechte " + vbNewLine + " Wollen sie dem angegeben SQL Server für den Benutzer: " + Benutzer + " administrator Rechte geben? Durch diese Einstellung machen sie es möglich das Änderungen an dem Account: " + Benutzer + " von einem anderen PC getätigt werden können?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            Using sw As System.IO.StreamWriter = System.IO.File.CreateText(SQL_Datei & ".SQL")

                sw.WriteLine(Antwort.ToString)

            End Using
        End If
        Using sr As System.IO.StreamReader = System.IO.File.OpenText(SQL_Datei & ".SQL")

            Do While sr.Peek() >= 0
                Info = sr.ReadLine()
            Loop

        End Using
        ' Only the exact text "Yes" grants the update; "No" or any other text denies it.
        If Info = "Yes" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Copies the server's account row into the local INI. Daten indices follow Infos_Out_OF_User:
    ''' 0 name, 1 password, 2 question, 3 answer, 4 picture, 5 email. Only the user name is passed
    ''' through Verschlüsseln.Encrypt; the other values are written as the server holds them.
    ''' </summary>
    Private Sub Update_File(Benutzer As String)
        Dim Daten() As String = Infos_Out_OF_User(Benutzer)
        Dim Pfad As String = Get_Save_Path(Benutzer)
        INIsave.WritePrivateProfileString("Benutzername", "Wert", Verschlüsseln.Encrypt(Daten(0)), Pfad)
        INIsave.WritePrivateProfileString("Passwort", "Wert", Daten(1), Pfad)
        INIsave.WritePrivateProfileString("SFrage", "Wert", Daten(2), Pfad)
        INIsave.WritePrivateProfileString("Santwort", "Wert", Daten(3), Pfad)
        INIsave.WritePrivateProfileString("SBild", "Wert", Daten(4), Pfad)
        INIsave.WritePrivateProfileString("Email", "Wert", Daten(5), Pfad)
        ' Only the exact text "false" leads to Runfile. "true", or Nothing when no row exists,
        ' goes to Login.ReturnRunfile.
        If Is_Banned(Benutzer) = "false" Then
            Runfile(Pfad & ".RUN")
        Else
            Login.ReturnRunfile(Pfad & ".RUN")
        End If
        ' Creating the DB folder here means later entry files built by Build_Eintrag_Pfad have a
        ' folder to land in.
        If My.Computer.FileSystem.DirectoryExists(Path & "/" & Get_User(Benutzer) & "/DB/") Then
        Else
            MkDir(Path & "/" & Get_User(Benutzer) & "/DB/")
        End If
    End Sub
    ''' <summary>
    ''' Server indices used: 7 user name, 1 password, 2 email, 3 Ort, 4 Infos, 6 Zugriff. Name (0)
    ''' and Owner (5) are not written, because the file path already encodes them.
    ''' </summary>
    Private Sub Update_File_Eintrag(Benutzer As String, Eintrag As String)
        Dim Daten() As String = Infos_Out_OF_server_einträge(Benutzer, Eintrag)
        Dim Pfad As String = Build_Eintrag_Pfad(Benutzer, Eintrag)
        ' The path check runs before any write, so an entry name such as "../x" produces only a
        ' log line.
        If Not Liegt_In_DB_Ordner(Benutzer, Pfad) Then
            SQLServer.Log.Text += vbNewLine + "Ungültiger Eintrag: " + Eintrag
            Exit Sub
        End If
        INIsave.WritePrivateProfileString("Benutzername", "Wert", Daten(7), Pfad)
        INIsave.WritePrivateProfileString("Passwort", "Wert", Daten(1), Pfad)
        INIsave.WritePrivateProfileString("Email", "Wert", Daten(2), Pfad)
        INIsave.WritePrivateProfileString("Ort", "Wert", Daten(3), Pfad)
        INIsave.WritePrivateProfileString("Infos", "Wert", Daten(4), Pfad)
        INIsave.WritePrivateProfileString("Zugriff", "Wert", Daten(6), Pfad)


    End Sub
    ''' <summary>
    ''' Applies the same rule as Update_File: only a Gesperrt value of exactly "false" runs Runfile.
    ''' </summary>
    Private Sub Akt_Ban(Benutzer As String)
        If Is_Banned(Benutzer) = "false" Then
            Runfile(Get_Save_Path(Benutzer) & ".RUN")
        Else
            Login.ReturnRunfile(Get_Save_Path(Benutzer) & ".RUN")

        End If
    End Sub
    ''' <summary>
    ''' The column name is joined into the SQL text because identifiers cannot be parameters. Every
    ''' caller in this module passes a fixed column name literal. Errors are not caught here; they
    ''' surface in the caller's Try.
    ''' </summary>
    Private Sub Update_SQL(To_Update As String, Wert As String, Benutzernamen As String)
        Dim cmdstring As String = "UPDATE `nutzer` SET `" & To_Update & "` = @Wert WHERE `Username` = @Username"

        Dim cmd As New MySqlCommand(cmdstring, Con)
        Param(cmd, "@Wert", Wert)
        Param(cmd, "@Username", Benutzernamen)
        Dim r = cmd.ExecuteReader
        r.Close()
        r.Dispose()
    End Sub
    ''' <summary>
    ''' Same pattern as Update_SQL, matching the row by Owner and Name. Errors propagate to
    ''' Update_eintrag's catch.
    ''' </summary>
    Private Sub Update_SQL_Eintrag(To_Update As String, Wert As String, Benutzernamen As String, Eintrag As String)
        Dim cmdstring As String = "UPDATE Einträge SET " & To_Update & " = @Wert WHERE Owner = @Owner and Name = @Name"

        Dim cmd As New MySqlCommand(cmdstring, Con)
        Param(cmd, "@Wert", Wert)
        Param(cmd, "@Owner", Benutzernamen)
        Param(cmd, "@Name", Eintrag)
        Dim r = cmd.ExecuteReader
        r.Close()
        r.Dispose()
    End Sub
    ''' <summary>
    ''' Returns the Gesperrt text. If several rows match, the last one read wins; with no row the
    ''' result is Nothing. There is no catch here.
    ''' </summary>
    Private Function Is_Banned(Benutzer As String) As String
        Dim cmdstring As String = "Select Gesperrt From nutzer where Username = @Username"
        Dim cmd As New MySqlCommand(cmdstring, Con)
        Param(cmd, "@Username", Benutzer)
        Dim r As MySqlDataReader = cmd.ExecuteReader
        Dim Ausgabe As String
        If r.HasRows Then
            While r.Read
                Ausgabe = r.GetString(0)
            End While


        End If
        r.Close()
        r.Dispose()
        Return Ausgabe
    End Function
    ''' <summary>
    ''' An UPDATE that matches no user still completes, so the result is True even for an unknown
    ''' name.
    ''' </summary>
    Public Function set_Banned(Benutzer As String) As Boolean
        If Not Ping() Then
            Return Nothing
        End If

        Try

            Dim cmdstring As String = "UPDATE `nutzer` SET `Gesperrt` = 'true' WHERE `Username` = @Username"

            Dim cmd As New MySqlCommand(cmdstring, Con)
            Param(cmd, "@Username", Benutzer)
            Dim r = cmd.ExecuteReader
            r.Close()
            r.Dispose()
            Return True
        Catch ex As Exception
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Compares position by position with Equals. {"a","b"} against {"a","c"} returns False at i =
    ''' 1, and arrays of different length return False without any element being compared.
    ''' </summary>
    Public Function vergleichen(array1() As Object, array2() As Object) As Boolean
        If array1.Length = array2.Length Then
            For i As Long = 0 To array1.Length - 1
                If Not array1(i).Equals(array2(i)) Then
                    Return False

                End If
            Next
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Only checks whether at least one row exists. There is no catch, so query errors reach the
    ''' caller.
    ''' </summary>
    Private Function Serveruser_exist(Username As String) As Boolean
        Dim cmdstring As String = "Select * From nutzer where Username = @Username"
        Dim cmd As New MySqlCommand(cmdstring, Con)
        Param(cmd, "@Username", Username)
        Dim r As MySqlDataReader = cmd.ExecuteReader
        Dim ausgabe As Boolean = r.HasRows
        r.Close()
        r.Dispose()
        Return ausgabe
    End Function
    ''' <summary>
    ''' Any error is reported as False. In Abgleich_Einträge that sends the entry to the upload
    ''' branch instead.
    ''' </summary>
    Public Function Servereintrag_exist(Benutzer As String, Eintrag As String) As Boolean


        Try

            Dim cmdstring As String = "Select * From Einträge where Owner = @Owner and Name = @Name"
            Dim cmd As New MySqlCommand(cmdstring, Con)
            Param(cmd, "@Owner", Benutzer)
            Param(cmd, "@Name", Eintrag)
            Dim r As MySqlDataReader = cmd.ExecuteReader
            Dim ausgabe As Boolean = r.HasRows
            r.Close()
            r.Dispose()
            Return ausgabe
        Catch ex As Exception
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Returns every Username in the table, duplicates included; an empty table gives an empty
    ''' list.
    ''' </summary>
    Private Function Get_Server_User() As List(Of String)
        Dim cmdstring As String = "Select Username From nutzer"
        Dim cmd As New MySqlCommand(cmdstring, Con)
        Dim r As MySqlDataReader = cmd.ExecuteReader
        Dim namen As New List(Of String)
        If r.HasRows Then
            While r.Read
                Dim name As String = r.GetString(0)
                namen.Add(name)
            End While
        End If
        r.Close()
        r.Dispose()
        Return namen
    End Function
    ''' <summary>
    ''' Each row becomes {Name, Owner}, the shape Abgleich_Einträge indexes with (0) and (1).
    ''' </summary>
    Private Function Get_Server_einträge() As List(Of Array)
        Dim cmdstring As String = "Select Name, Owner From Einträge"
        Dim cmd As New MySqlCommand(cmdstring, Con)
        Dim r As MySqlDataReader = cmd.ExecuteReader
        Dim einträge As New List(Of Array)
        If r.HasRows Then
            While r.Read
                Dim name As String = r.GetString(0)
                Dim benutzer As String = r.GetString(1)
                Dim Array As String() = {name, benutzer}
                einträge.Add(Array)
            End While
        End If
        r.Close()
        r.Dispose()
        Return einträge
    End Function
    ''' <summary>
    ''' Reads by ordinal according to the nutzer column order. No row returns Nothing; several rows
    ''' return the last one. Param stores "" instead of Nothing, so rows written by this module hold
    ''' no NULLs for GetString to reject.
    ''' </summary>
    Private Function Infos_Out_OF_User(Username As String) As Array
        Dim cmdstring As String = "Select * From nutzer where Username = @Username"
        Dim cmd As New MySqlCommand(cmdstring, Con)
        Param(cmd, "@Username", Username)
        Dim r As MySqlDataReader = cmd.ExecuteReader
        Dim Ausgabe
        If r.HasRows Then
            While r.Read
                Dim Benutzername As String = r.GetString(0)
                Dim passwort As String = r.GetString(1)
                Dim Frage As String = r.GetString(2)
                Dim Antwort As String = r.GetString(3)
                Dim Bild As String = r.GetString(4)
                Dim Email As String = r.GetString(7)
                Dim Array As String() = {Benutzername, passwort, Frage, Antwort, Bild, Email}
                Ausgabe = Array
            End While

        End If
        r.Close()
        r.Dispose()

        Return Ausgabe
    End Function
    ''' <summary>
    ''' Builds the eight values in column order, the same shape Get_Infos_Out_Of_File_eintrag
    ''' produces for vergleichen. A missing row returns Nothing.
    ''' </summary>
    Private Function Infos_Out_OF_server_einträge(Benutzer As String, Eintrag As String) As Array
        Dim cmdstring As String = "Select * From Einträge where Owner = @Owner and Name = @Name"
        Dim cmd As New MySqlCommand(cmdstring, Con)
        Param(cmd, "@Owner", Benutzer)
        Param(cmd, "@Name", Eintrag)
        Dim r As MySqlDataReader = cmd.ExecuteReader
        Dim Ausgabe
        If r.HasRows Then
            While r.Read
                Dim Name As String = r.GetString(0)
                Dim passwort As String = r.GetString(1)
                Dim Email As String = r.GetString(2)
                Dim Ort As String = r.GetString(3)
                Dim Infos As String = r.GetString(4)
                Dim Owner As String = r.GetString(5)
                Dim Zugriff As String = r.GetString(6)
                Dim Benutzername As String = r.GetString(7)
                Dim Array As String() = {Name, passwort, Email, Ort, Infos, Owner, Zugriff, Benutzername}

                Ausgabe = Array
            End While

        End If
        r.Close()
        r.Dispose()

        Return Ausgabe
    End Function
    ''' <summary>
    ''' Builds the same six-field order as Infos_Out_OF_User so vergleichen lines up matching
    ''' fields. Keys missing from the INI come back as "". Index 0 is the passed name, not a file
    ''' value.
    ''' </summary>
    Private Function Get_Infos_Out_Of_File(Benutzername As String) As Array
        'Datei Infos Out of File
        Dim Pfad As String = Login.Get_Save_Path(Benutzername)

        Dim sb As New System.Text.StringBuilder(1024)
        INIRead.Lesen("SFrage", "Wert", "", sb, sb.Capacity, Pfad)
        Dim Frage As String = sb.ToString()
        sb.Clear()
        INIRead.Lesen("SBild", "Wert", "", sb, sb.Capacity, Pfad)
        Dim Bild As String = sb.ToString()
        sb.Clear()
        INIRead.Lesen("Passwort", "Wert", "", sb, sb.Capacity, Pfad)
        Dim Passwort As String = sb.ToString()
        sb.Clear()
        INIRead.Lesen("Santwort", "Wert", "", sb, sb.Capacity, Pfad)
        Dim Antwort As String = sb.ToString()
        sb.Clear()
        INIRead.Lesen("Email", "Wert", "", sb, sb.Capacity, Pfad)
        Dim Email As String = sb.ToString()
        sb.Clear()
        Return {Benutzername, Passwort, Frage, Antwort, Bild, Email}
    End Function
    ''' <summary>
    ''' The order matches the Einträge columns. The entry name (index 0) comes from the file name
    ''' and the owner (index 5) from the parameter; only the other six values are read from the INI.
    ''' </summary>
    Private Function Get_Infos_Out_Of_File_eintrag(Benutzername As String, Eintrag As String) As Array
        'Datei Infos Out of File
        Dim Pfad As String = Build_Eintrag_Pfad(Benutzername, Eintrag)

        Dim sb As New System.Text.StringBuilder(1024)
        INIRead.Lesen("Benutzername", "Wert", "", sb, sb.Capacity, Pfad)
        Dim Benutzername_Eintrag As String = sb.ToString()
        sb.Clear()
        INIRead.Lesen("Passwort", "Wert", "", sb, sb.Capacity, Pfad)
        Dim Passwort As String = sb.ToString()
        sb.Clear()
        INIRead.Lesen("Email", "Wert", "", sb, sb.Capacity, Pfad)
        Dim Email As String = sb.ToString()
        sb.Clear()
        INIRead.Lesen("Ort", "Wert", "", sb, sb.Capacity, Pfad)
        Dim Ort As String = sb.ToString()
        sb.Clear()
        INIRead.Lesen("Infos", "Wert", "", sb, sb.Capacity, Pfad)
        Dim Infos As String = sb.ToString()
        sb.Clear()
        INIRead.Lesen("Zugriff", "Wert", "", sb, sb.Capacity, Pfad)
        Dim Zugriff As String = sb.ToString()
        sb.Clear()
        Return {Eintrag, Passwort, Email, Ort, Infos, Benutzername, Zugriff, Benutzername_Eintrag}
    End Function
    ''' <summary>
    ''' Builds Path/&lt;Get_User result&gt;/DB/&lt;entry&gt;.INI. For example, a Get_User result "u"
    ''' and the entry "mail" give Path/u/DB/mail.INI.
    ''' </summary>
    Private Function Build_Eintrag_Pfad(Benutzer As String, Eintrag As String) As String
        Return Path & "/" & Get_User(Benutzer) & "/DB/" & Eintrag & ".INI"
    End Function
    ''' <summary>
    ''' GetFullPath resolves ".." segments, so "../x" becomes Path/u/x.INI, which does not start
    ''' with the DB folder and is rejected. The DB folder keeps its trailing separator, so a sibling
    ''' such as DB2 does not pass the prefix test. Invalid path characters throw and return False.
    ''' </summary>
    Private Function Liegt_In_DB_Ordner(Benutzer As String, Pfad As String) As Boolean
        Try
            Dim Basis As String = System.IO.Path.GetFullPath(Path & "/")
            Dim DB_Ordner As String = System.IO.Path.GetFullPath(Path & "/" & Get_User(Benutzer) & "/DB/")
            Dim Ziel As String = System.IO.Path.GetFullPath(Pfad)
            Return DB_Ordner.StartsWith(Basis, StringComparison.OrdinalIgnoreCase) AndAlso
                DB_Ordner.Length > Basis.Length AndAlso
                Ziel.StartsWith(DB_Ordner, StringComparison.OrdinalIgnoreCase) AndAlso
                Ziel.Length > DB_Ordner.Length
        Catch ex As Exception
            Return False
        End Try
    End Function
End Module
