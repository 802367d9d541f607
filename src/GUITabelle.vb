Imports System.IO

Module GUITabelle
    ''' <summary>
    ''' Initializes a few generally set properites of a new ListView
    ''' </summary>
    ''' <param name="Target">The ListView to initialize the properties for</param>
    Private Sub Init_Views(ByVal Target As ListView)
        ' What HotTracking sets, without it: Mono's ListView keeps the hot row when the items are
        ' replaced and then reads past the end of the new ones at the next mouse move.
        Target.HoverSelection = True
        Target.Activation = ItemActivation.OneClick
        Target.MultiSelect = False
        Target.FullRowSelect = True
        Target.HideSelection = True
        Target.View = View.Details
    End Sub

    ''' <summary>
    ''' Gibt alle PC/Target Benutzer zurück
    ''' </summary>
    ''' <returns>Liste mit allen Usern/PCs</returns>
    Public Function Get_Accounts() As List(Of String)
        Dim List_PCS As New List(Of String)

        For Each foundfile As String In Directory.GetFiles(Infos.Path & "/Account")
            ' Only files with the upper-case ".INI" extension count as accounts, because the
            ' comparison is case-sensitive; the name without extension is the account.
            If IO.Path.GetExtension(foundfile) = ".INI" Then
                List_PCS.Add(IO.Path.GetFileNameWithoutExtension(foundfile))
            End If
        Next
        Return List_PCS
    End Function

    ''' <summary>
    ''' Gibt alle Anmeldeinformationen eines Users zurück!
    ''' </summary>
    ''' <param name="Benutzer">Benutzer von dem die DBs geladen werden sollen!</param>
    ''' <returns>Liste mit allen Anmeldeinformationen</returns>
    Public Function Get_einträge(ByVal Benutzer As String) As List(Of String)

        ' Creates the DB folder first so the following GetFiles call cannot fail on a user without
        ' entries.
        If My.Computer.FileSystem.DirectoryExists(Infos.Path & "/" & Get_User(Benutzer) & "/DB/") = False Then
            MkDir(Infos.Path & "/" & Get_User(Benutzer) & "/DB/")
        End If

        Dim List_Einträge As New List(Of String)


        ' With setting 4 on, entries are listed only for the logged-in user and only after
        ' Try_Login succeeds. Otherwise the list stays empty, and only other users get a message.
        If Settings.Read_Setting(4, Benutzer) = False Then
            For Each foundfile As String In Directory.GetFiles(Infos.Path & "/" & Get_User(Benutzer) & "/DB/")
                If IO.Path.GetExtension(foundfile) = ".INI" Then
                    List_Einträge.Add(IO.Path.GetFileNameWithoutExtension(foundfile))
                End If
            Next
        Else
            If Benutzer = HS.AktUser.Text Then
                If HS.Try_Login Then
                    For Each foundfile As String In Directory.GetFiles(Infos.Path & "/" & Get_User(Benutzer) & "/DB/")
                        If IO.Path.GetExtension(foundfile) = ".INI" Then
                            List_Einträge.Add(IO.Path.GetFileNameWithoutExtension(foundfile))
                        End If
                    Next
                End If
            Else
                MsgBox("Einträge des Benutzers: " & Benutzer & " dürfen für andere Benutzer nicht angezeigt werden! ", MsgBoxStyle.Information)
            End If
        End If

        Return List_Einträge
    End Function

    ''' <summary>
    ''' Zeigt ein Rechtsklickmenü bei der Tabelle der Einträge an!
    ''' </summary>
    ''' <param name="name">Name des Eintrags</param>
    ''' <param name="browser">true=Eintrag öffnen im Browser (für Externe Einträge)
    ''' false=keine Aktion (für Interne und Passwörter)</param>
    ''' <param name="host">Host für die Externe Anzeige!</param>
    ''' <returns>Anzeige des ContextMenüs</returns>
    Public Function Eintrag_Context(ByVal name As String, ByVal browser As Boolean, ByVal Host As String) As ContextMenuStrip
        Dim context As New ContextMenuStrip()
        Dim Hat_Anmeldeseite As Boolean

        ' Hat_Anmeldeseite is true when login data already exists for this entry. It decides whether
        ' "Hinzufügen" or "Bearbeiten" is offered. Remove(0, 1) drops the leading "/" of the path,
        ' so "/Admin" gives the owner "Admin".
        If LoginManager.Exist_Anmeldedata(name, HS.AktPfad.Text.Remove(0, 1)).Count = 0 Then
            Hat_Anmeldeseite = False
        Else
            Hat_Anmeldeseite = True
        End If

        If browser = True Then
            Dim anmeldseite As New ToolStripMenuItem()
            anmeldseite.Text = "Im Browser öffnen"
            anmeldseite.Image = My.Resources.icons8_Website_48px
            context.Items.Add(anmeldseite)
            ' The handler captures Host and name, so each menu belongs to the entry it was built
            ' for.
            AddHandler anmeldseite.Click, Sub()
                                              Dim browser_form As New Browser
                                              browser_form.Load_Eintrag(Host)
                                          End Sub
        End If

        Dim open_item As New ToolStripMenuItem()
        open_item.Text = "anschauen/Bearbeiten"
        open_item.Image = My.Resources.Eye_64px_1
        context.Items.Add(open_item)
        AddHandler open_item.Click, Sub()
                                        Open(name)
                                    End Sub

        ' Exactly one of the two login page items appears, and only for browser entries.
        If Hat_Anmeldeseite = False And browser = True Then
            'Create Browseranmeldeseite!
            Dim anmeldseite As New ToolStripMenuItem()
            anmeldseite.Text = "Anmeldeseite Hinzufügen"
            anmeldseite.Image = My.Resources.Contacts_40px
            context.Items.Add(anmeldseite)
            AddHandler anmeldseite.Click, Sub()
                                              HS.Create_anmeldeseite(name)
                                          End Sub
        End If

        If Hat_Anmeldeseite = True And browser = True Then
            'Edit Browseranmeldeseite!
            Dim anmeldseite As New ToolStripMenuItem()
            anmeldseite.Text = "Anmeldeseite Bearbeiten"
            anmeldseite.Image = My.Resources.icons8_Edit_50px
            context.Items.Add(anmeldseite)
            AddHandler anmeldseite.Click, Sub()
                                              HS.Edit_anmeldedata(name)
                                          End Sub
        End If

        Dim delete As New ToolStripMenuItem()
        delete.Text = "Eintrag löschen"
        delete.Image = My.Resources.Delete_40px
        context.Items.Add(delete)
        AddHandler delete.Click, Sub()
                                     Delete_File(HS.AktPfad.Text.Remove(0, 1), name)
                                 End Sub

        Dim get_info As New ToolStripMenuItem()
        get_info.Text = "Informationen"
        get_info.Image = My.Resources.Attention_48px
        context.Items.Add(get_info)
        AddHandler get_info.Click, Sub()
                                       'Informationen zu Datei anzeigen!

                                       If Settings.Read_Setting(6, HS.AktUser.Text) = False Then
                                           Get_Infos_Out(HS.AktPfad.Text.Remove(0, 1), name)
                                       Else
                                           If HS.Try_Login Then
                                               Get_Infos_Out(HS.AktPfad.Text.Remove(0, 1), name)
                                           End If
                                       End If
                                   End Sub

        Dim print_item As New ToolStripMenuItem()
        print_item.Text = "Drucken"
        print_item.Image = My.Resources.Copy_Machine_40px
        context.Items.Add(print_item)
        AddHandler print_item.Click, Sub()
                                         ' Printing needs two things: the shown owner must be the
                                         ' logged-in user, and Try_Login must succeed.
                                         If HS.AktPfad.Text.Remove(0, 1) = HS.AktUser.Text Then
                                             If HS.Try_Login Then
                                                 Print.Show()
                                             End If
                                         Else
                                             MsgBox("Du versuchst einen Eintrag von " & HS.AktPfad.Text.Remove(0, 1) & " zu Drucken! Drucken ist nur als Besitzer möglich!", MsgBoxStyle.Critical)
                                         End If
                                     End Sub

        Return context
    End Function

    ''' <summary>
    ''' Öffnet eine Datei+ Zeigt sie an!
    ''' </summary>
    ''' <param name="name">Name der Datei </param>
    Public Sub Open(ByVal name) 'Zustö sendet Namen
        ' At the root "/" the clicked name is an account, so it becomes the path and its entries
        ' are listed. Below the root the name is an entry, and reading it needs a login.
        If HS.AktPfad.Text = "/" Then
            HS.AktPfad.Text = "/" & name
            Show_Einträge()
        Else
            If HS.Try_Login Then
                ReadFile(name, HS.AktPfad.Text.Remove(0, 1))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Zeig die Accountdaten an
    ''' </summary>
    ''' <param name="name">Accountname</param>
    Private Sub Show_Account(ByVal name As String)
        MsgBox(name)
    End Sub

    ''' <summary>
    ''' Laden der Icons in die Tabelle! initialisieren der Tabelle!
    ''' </summary>
    Public Sub Load_Tabelle()
        ' The image list set here is replaced on every refresh by akt_tabelle.
        Init_Views(HS.DB)
        INI_Bild_anfang(HS.DB)
    End Sub

    ''' <summary>
    ''' Aktualisieren der in der Tabelle angezeigten daten!
    ''' </summary>
    Public Sub akt_tabelle()
        If HS.AktPfad.Text = "/" Then
            Show_Accounts()
        Else
            Show_Einträge()
        End If
    End Sub

    ''' <summary>
    ''' Zeigt alle Vorhandenen Accounts an
    ''' </summary>
    Private Sub Show_Accounts()
        HS.DB.Items.Clear()

        Dim Accounts As New List(Of String)
        Accounts.AddRange(Get_Accounts())

        ' Account rows always use image 0 of INI_Bild_anfang.
        INI_Bild_anfang(HS.DB)
        For i = 0 To Accounts.Count - 1
            HS.DB.Items.Add(Accounts.Item(i))
            HS.DB.Items.Item(i).ImageIndex = 0
        Next

        HS.Status.Text = "Einträge gefunden: " & HS.DB.Items.Count
    End Sub

    ''' <summary>
    ''' Zeigt alle Accounts an, die die Suche enthalten!
    ''' </summary>
    ''' <param name="Suche">Suchstring nach der geucht wird!</param>
    Public Sub Show_Accounts_Suche(ByVal Suche As String)
        HS.DB.Items.Clear()

        Dim Accounts As New List(Of String)
        Accounts.AddRange(Get_Accounts())
        Dim Accounts_Suche As New List(Of String)

        For Each item As String In Accounts
            ' Contains is case-sensitive. An empty search keeps every account.
            If item.Contains(Suche) Then
                Accounts_Suche.Add(item)
            End If
        Next

        INI_Bild_anfang(HS.DB)
        For i = 0 To Accounts_Suche.Count - 1
            HS.DB.Items.Add(Accounts_Suche.Item(i))
            HS.DB.Items.Item(i).ImageIndex = 0
        Next

        HS.Status.Text = "Einträge gefunden: " & HS.DB.Items.Count
    End Sub

    ''' <summary>
    ''' Zeigt alle zur Suche passenden Einträge an
    ''' </summary>
    ''' <param name="Suche">Suchstring nach dem die Einträge durchsucht werden!</param>
    Public Sub Show_Einträge_Suche(ByVal Suche As String)
        HS.DB.Items.Clear()

        Dim Einträge As New List(Of String)
        Einträge.AddRange(Get_einträge(HS.AktPfad.Text.Remove(0, 1)))
        Dim Einträge_Suche As New List(Of String)

        For Each item As String In Einträge
            If item.Contains(Suche) Then
                Einträge_Suche.Add(item)
            End If
        Next

        ' The image list is built from the same filtered list and in the same order, so ImageIndex
        ' = i points at the icon of entry i. Both must always use one list.
        INI_Bild_einträge(HS.DB, Einträge_Suche, HS.AktPfad.Text.Remove(0, 1))
        For i = 0 To Einträge_Suche.Count - 1
            HS.DB.Items.Add(Einträge_Suche.Item(i))
            HS.DB.Items.Item(i).ImageIndex = i
        Next

        HS.Status.Text = "Einträge gefunden: " & HS.DB.Items.Count
    End Sub

    ''' <summary>
    ''' Zeigt Alle Anmeldeinformationen an in denen 'Suche' im Link vorkommt!
    ''' </summary>
    ''' <param name="Suche">Suchstring der im Link vorkommen muss!</param>
    Public Sub Show_Einträge_Suche_Link(ByVal Suche As String)
        HS.DB.Items.Clear()
        ' A link search always switches the view to the logged-in user's own entries, whatever
        ' path was shown before.
        HS.AktPfad.Text = "/" & HS.AktUser.Text

        Dim Einträge As New List(Of String)
        Einträge.AddRange(Get_einträge(HS.AktUser.Text))
        Dim Einträge_Suche As New List(Of String)

        For Each item As String In Einträge
            ' The match is on the entry's link, not its name. It is case-sensitive.
            If Get_Link(item, HS.AktUser.Text).ToString.Contains(Suche) Then
                Einträge_Suche.Add(item)
            End If
        Next

        INI_Bild_einträge(HS.DB, Einträge_Suche, HS.AktUser.Text)
        For i = 0 To Einträge_Suche.Count - 1
            HS.DB.Items.Add(Einträge_Suche.Item(i))
            HS.DB.Items.Item(i).ImageIndex = i
        Next

        HS.Status.Text = "Einträge gefunden: " & HS.DB.Items.Count
        ' The first match is opened right away. Any error from Open, such as a failed read, is
        ' swallowed, so the list stays visible.
        If HS.DB.Items.Count > 0 Then
            Try
                Open(HS.DB.Items.Item(0).Text)
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Zeigt alle für den momentanen Benutzer verfügbaren Anmeldeinformationen an!
    ''' </summary>
    Private Sub Show_Einträge()
        HS.DB.Items.Clear()

        Dim Einträge As New List(Of String)
        Einträge.AddRange(Get_einträge(HS.AktPfad.Text.Remove(0, 1)))

        INI_Bild_einträge(HS.DB, Einträge, HS.AktPfad.Text.Remove(0, 1))
        For i = 0 To Einträge.Count - 1
            HS.DB.Items.Add(Einträge.Item(i))
            HS.DB.Items.Item(i).ImageIndex = i
        Next

        HS.Status.Text = "Einträge gefunden: " & HS.DB.Items.Count
    End Sub

    ''' <summary>
    ''' Zeigt Alle Informationen zum gegebenen Eintrag an!
    ''' </summary>
    ''' <param name="Benutzer">Besitzer des Eintrags!</param>
    ''' <param name="Name">Name des Eintrags!</param>
    Public Sub Get_Infos_Out(ByVal Benutzer As String, ByVal Name As String)
        Try
            ' One buffer is reused for every INI read. Its capacity is passed as the size, and it
            ' is cleared after each read.
            Dim lesen As Text.StringBuilder = New Text.StringBuilder(1024)
            Dim file_pfad As String = Infos.Path & "/" & Get_User(Benutzer) & "/DB/" & Name & ".INI"
            INIRead.Lesen("Zugriff", "Wert", "", lesen, lesen.Capacity, file_pfad)
            ' Only the access value is decrypted. Ort is shown as read.
            Dim Lese_Zugriff As String = Verschlüsseln.Decrypt(lesen.ToString)
            lesen.Clear()

            Dim Zugriff, Ort, Erstellt, Geändert As String
            ' The access rights are stored separated by "|". Each one is put on its own line;
            ' "a|b" gives a leading empty line, then "a", then "b".
            For Each item As String In Lese_Zugriff.Split("|")
                Zugriff = Zugriff & vbNewLine & item
            Next

            INIRead.Lesen("Ort", "Wert", "", lesen, lesen.Capacity, file_pfad)
            Ort = lesen.ToString
            lesen.Clear()

            Dim fileData As System.IO.FileInfo = New System.IO.FileInfo(file_pfad)
            ' The file times are turned into text with the current culture's date format.
            Erstellt = fileData.CreationTime
            Geändert = fileData.LastWriteTime

            MsgBox("    Informationen zu Eintrag: " & Name & vbNewLine &
               "Besitzer: " & Benutzer & vbNewLine &
               "Ort/URL: " & Ort & vbNewLine &
               "Erstellt: " & Erstellt & vbNewLine &
               "Letzte Änderung:" & Geändert & vbNewLine &
               "Zugriffsrechte: " & vbNewLine & Zugriff)
        Catch ex As Exception
            ' Every failure is shown as a message, whether the file is missing, decryption fails
            ' or reading fails. Nothing is thrown to the caller.
            MsgBox("Fehler beim lesen der Informationen! Fehler: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Lädt die Vordefinierten Icons in die Liste
    ''' </summary>
    ''' <param name="target">Target ListView</param>
    Private Sub INI_Bild_anfang(target As ListView)
        'Bild erstellen und zuweisen!

        Dim map As New ImageList
        map.ImageSize = New Size(30, 30) 'Ändert menge der in ein Listview reinpasst
        ' Index 0 is the account icon and index 1 the key icon. The account lists rely on index 0.
        map.Images.Add("image", My.Resources.Admin_52px) 'Norm (Computer, Laptop Bild!)
        map.Images.Add("image", My.Resources.icons8_Key_64px)
        target.SmallImageList = map
    End Sub

    ''' <summary>
    ''' Sucht Vorhandene Images raus und lädt die Images in die Liste
    ''' </summary>
    ''' <param name="target">Listview in die sie Eingefügt werden sollen (DB)</param>
    ''' <param name="Liste">Liste der Passwörter</param>
    Private Sub INI_Bild_einträge(target As ListView, Liste As List(Of String), benutzer As String)
        'Bild erstellen und zuweisen!

        Dim map As New ImageList
        map.ImageSize = New Size(20, 20) 'Ändert menge der in ein Listview reinpasst

        ' Each entry adds exactly one image: its own PNG if there is one, otherwise the key icon.
        ' This keeps the image count equal to the entry count.
        For Each item In Liste
            ' An entry's icon is a PNG of the same name next to its INI file in the DB folder.
            Dim file_pfad As String = Infos.Path & "/" & Get_User(benutzer) & "/DB/" & item & ".png"

            If My.Computer.FileSystem.FileExists(file_pfad) Then
                map.Images.Add("image", Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(file_pfad)))) 'Normaler Key/Passwort Eintrag!
            Else
                map.Images.Add("image", My.Resources.icons8_Key_64px)
            End If
        Next

        ' The list it replaces is released; the pictures are read into memory, so no file stays open.
        Dim Alt As ImageList = target.SmallImageList
        target.SmallImageList = map
        Alt?.Dispose()
    End Sub
End Module
