' Keeps usage counters for values in three INI files under Path/Used_Data (user names, app users
' and email addresses) and lists the entries in DB with the most used first. The Write methods
' store each value as a section named by Encrypt of the value and raise its Anzahl key by one. The
' show methods read every section back, rank the sections by Anzahl, Decrypt the section names and
' fill the list with one icon per kind. INI_Bild_anfang must run before items get an ImageIndex,
' since indices 0 to 2 point into the image list it builds. Activating a row copies its text into
' output and closes the form with OK.
Imports System.IO
Public Class Used_data
    ''' <summary>
    ''' Receives the chosen row's text in DB_ItemActivate; the caller must set it before a row is
    ''' activated, otherwise the assignment fails and only a warning sound plays.
    ''' </summary>
    Public output As Control

    ''' <summary>
    ''' Puts the list into single-row details mode, so DB_ItemActivate sees at most one selected
    ''' index.
    ''' </summary>
    Private Sub Init_Views(Target As ListView)
        Target.HotTracking = True
        Target.MultiSelect = False
        Target.FullRowSelect = True
        Target.HideSelection = True
        Target.View = View.Details
    End Sub

    Public Sub show_Benutzernamen()
        Try
            Dim IniPath As String

            IniPath = Path & "/Used_Data/Benutzernamen.INI"
            Init_Views(DB)
            INI_Bild_anfang(DB)
            ' Each section name is an encrypted value written by Write_Benutzernamen, and its
            ' Anzahl key holds how often that value was recorded.
            Dim Abschnitte() As String = INIsave.GetSectionNames(IniPath)

            Dim Section As New List(Of Array)
            For Each Abschnitt As String In Abschnitte
                Try
                    Dim Wert As New Text.StringBuilder(1024)


                    Dim Anzahl As Integer
                    INIRead.Lesen(Abschnitt, "Anzahl", "", Wert, Wert.Capacity, IniPath)
                    ' An empty or missing key leaves Anzahl at 0, because VB treats Nothing as an
                    ' empty string when comparing it with a String.
                    If Wert.ToString <> Nothing Then

                        ' Text that is not a whole number throws here, and the inner Catch drops
                        ' only that section instead of the whole list.
                        Anzahl = Wert.ToString
                    End If

                    ' The count is kept as text in the pair and is converted back to a number
                    ' wherever it is compared.
                    Dim Data() As String = {Abschnitt, Anzahl}
                    Section.Add(Data)
                Catch ex As Exception
                End Try

            Next
            ' Collects the distinct counts. After the ascending sort, the loop below walks them
            ' from highest to lowest so the most used names come first. Example: A=3, B=1, C=3
            ' gives the counts 1 and 3 and the list order A, C, B, with equal counts kept in file
            ' order.
            Dim count As New List(Of Integer)
            For Each item In Section
                If Not count.Contains(item(1)) Then



                    count.Add(item(1))
                End If
            Next
            count.Sort()
            For i = count.Count To 1 Step -1
                For Each item In Section
                    If item(1) = count(i - 1) Then


                        ' Entries whose decrypted name is NULL are left out of the list.
                        If Not Decrypt(item(0)) = "NULL" Then
                            DB.Items.Add(Decrypt(item(0)))
                        End If
                    End If
                Next

            Next



            Me.Text = "Verwendete Benutzernamen"

            ' Index 0 is the first image added by INI_Bild_anfang.
            For Each item As Object In DB.Items

                item.ImageIndex = 0


            Next

            ' Opens without blocking the caller, unlike show_App_User.
            Me.Show()

        Catch ex As Exception
            MsgBox("Data kann nicht geladen werden. Fehler: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Ranks App_User.INI the same way as show_Benutzernamen, but it also removes users whose
    ''' account file is gone and waits for a pick.
    ''' </summary>
    Public Sub show_App_User()
        Try
            Dim IniPath As String

            IniPath = Path & "/Used_Data/App_User.INI"
            Init_Views(DB)
            INI_Bild_anfang(DB)
            Dim Abschnitte() As String = INIsave.GetSectionNames(IniPath)

            Dim Section As New List(Of Array)
            For Each Abschnitt As String In Abschnitte
                Try
                    Dim Wert As New Text.StringBuilder(1024)


                    Dim Anzahl As Integer
                    INIRead.Lesen(Abschnitt, "Anzahl", "", Wert, Wert.Capacity, IniPath)
                    If Wert.ToString <> Nothing Then

                        Anzahl = Wert.ToString
                    End If

                    Dim Data() As String = {Abschnitt, Anzahl}
                    Section.Add(Data)
                Catch ex As Exception
                End Try

            Next
            Dim count As New List(Of Integer)
            For Each item In Section
                If Not count.Contains(item(1)) Then



                    count.Add(item(1))
                End If
            Next
            count.Sort()
            For i = count.Count To 1 Step -1
                For Each item In Section
                    If item(1) = count(i - 1) Then


                        If Not Decrypt(item(0)) = "NULL" Then
                            ' A user is listed only while Path/Account/<name>.INI exists;
                            ' otherwise Delete_Benutzer removes its Anzahl key from App_User.INI.
                            If My.Computer.FileSystem.FileExists(Path & "/Account/" & Decrypt(item(0)) & ".INI") = True Then
                                DB.Items.Add(Decrypt(item(0)))
                            Else

                                Delete_Benutzer(Decrypt(item(0)))
                            End If
                        End If
                    End If
                Next

            Next



            Me.Text = "Account wählen:"

            For Each item As Object In DB.Items

                item.ImageIndex = 2


            Next
            ' Opens modally only when at least one account remains, so an empty file shows no
            ' dialog and output stays unchanged.
            If DB.Items.Count <> 0 Then

                Me.ShowDialog()
            End If


        Catch ex As Exception
            MsgBox("Data kann nicht geladen werden. Fehler: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same flow as show_Benutzernamen over Email.INI, using the message icon at index
    ''' 1.
    ''' </summary>
    Public Sub show_Email()
        Try
            Dim IniPath As String

            IniPath = Path & "/Used_Data/Email.INI"
            Init_Views(DB)
            INI_Bild_anfang(DB)
            Dim Abschnitte() As String = INIsave.GetSectionNames(IniPath)

            Dim Section As New List(Of Array)
            For Each Abschnitt As String In Abschnitte
                Try
                    Dim Wert As New Text.StringBuilder(1024)


                    Dim Anzahl As Integer
                    INIRead.Lesen(Abschnitt, "Anzahl", "", Wert, Wert.Capacity, IniPath)
                    If Wert.ToString <> Nothing Then

                        Anzahl = Wert.ToString
                    End If

                    Dim Data() As String = {Abschnitt, Anzahl}
                    Section.Add(Data)
                Catch ex As Exception
                End Try

            Next
            Dim count As New List(Of Integer)
            For Each item In Section
                If Not count.Contains(item(1)) Then



                    count.Add(item(1))
                End If
            Next
            count.Sort()
            For i = count.Count To 1 Step -1
                For Each item In Section
                    If item(1) = count(i - 1) Then


                        If Not Decrypt(item(0)) = "NULL" Then
                            DB.Items.Add(Decrypt(item(0)))
                        End If
                    End If
                Next

            Next
            For Each item As Object In DB.Items

                item.ImageIndex = 1


            Next


            Me.Text = "Verwendete Email Adressen"

            Me.Show()

        Catch ex As Exception
            MsgBox("Data kann nicht geladen werden. Fehler: " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Raises the stored count for a user name by one, creating the Used_Data folder first. A name
    ''' never seen gives Anzahl 0, so it is written as 1, and a stored 4 becomes 5. Any failure,
    ''' such as a non-numeric stored count, is swallowed and nothing is written.
    ''' </summary>
    Public Sub Write_Benutzernamen(Benutzernamen As String)
        Try
            Dim IniPath As String

            IniPath = Path & "/Used_Data/Benutzernamen.INI"

            If Not My.Computer.FileSystem.DirectoryExists(Path & "/Used_Data") Then
                MkDir(Path & "/Used_Data")

            End If

            Dim Wert As New Text.StringBuilder(1024)


            Dim Anzahl As Integer
            INIRead.Lesen(Encrypt(Benutzernamen), "Anzahl", "", Wert, Wert.Capacity, IniPath)
            If Wert.ToString <> Nothing Then

                Anzahl = Wert.ToString
            End If
            Wert.Clear()

            ' The section is keyed by the encrypted name, the same form the show methods decrypt.
            INIsave.WritePrivateProfileString(Encrypt(Benutzernamen), "Anzahl", Anzahl + 1, IniPath)


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Removes only the Anzahl key from App_User.INI, and the section heading stays in the file.
    ''' </summary>
    Public Sub Delete_Benutzer(Benutzernamen As String)
        Dim IniPath As String

        IniPath = Path & "/Used_Data/App_User.INI"
        DeleteKey(IniPath, Encrypt(Benutzernamen), "Anzahl")

    End Sub
    Private Sub DeleteKey(ByVal INIFile As String, ByVal Section As String, ByVal Key As String)
        ' Passing Nothing as the value asks the profile API to delete the key instead of writing
        ' one.
        INIsave.WritePrivateProfileString(Section, Key, Nothing, INIFile)

    End Sub
    ''' <summary>
    ''' Applies the same counter update as Write_Benutzernamen to App_User.INI, the list that
    ''' show_App_User reads.
    ''' </summary>
    Public Sub Write_Benutzer(Benutzernamen As String)
        Try
            Dim IniPath As String

            IniPath = Path & "/Used_Data/App_User.INI"

            If Not My.Computer.FileSystem.DirectoryExists(Path & "/Used_Data") Then
                MkDir(Path & "/Used_Data")

            End If

            Dim Wert As New Text.StringBuilder(1024)


            Dim Anzahl As Integer
            INIRead.Lesen(Encrypt(Benutzernamen), "Anzahl", "", Wert, Wert.Capacity, IniPath)
            If Wert.ToString <> Nothing Then

                Anzahl = Wert.ToString
            End If
            Wert.Clear()

            INIsave.WritePrivateProfileString(Encrypt(Benutzernamen), "Anzahl", Anzahl + 1, IniPath)


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Applies the same counter update to Email.INI for the address it is given.
    ''' </summary>
    Public Sub Write_Email(Benutzernamen As String)
        Try
            Dim IniPath As String

            IniPath = Path & "/Used_Data/Email.INI"

            If Not My.Computer.FileSystem.DirectoryExists(Path & "/Used_Data") Then
                MkDir(Path & "/Used_Data")

            End If

            Dim Wert As New Text.StringBuilder(1024)


            Dim Anzahl As Integer
            INIRead.Lesen(Encrypt(Benutzernamen), "Anzahl", "", Wert, Wert.Capacity, IniPath)
            If Wert.ToString <> Nothing Then

                Anzahl = Wert.ToString
            End If
            Wert.Clear()

            INIsave.WritePrivateProfileString(Encrypt(Benutzernamen), "Anzahl", Anzahl + 1, IniPath)


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds a fresh 30 by 30 image list, and the order of the Add calls fixes the indices 0, 1
    ''' and 2 that the show methods assign.
    ''' </summary>
    Private Sub INI_Bild_anfang(target As ListView)

        Dim ImageListBig As New ImageList
        ImageListBig.ImageSize = New Size(30, 30)
        ImageListBig.Images.Add("image", My.Resources.Admin_52px)
        ImageListBig.Images.Add("image", My.Resources.Message_Filled_48px)
        ImageListBig.Images.Add("image", My.Resources.User_Male_52px)
        target.SmallImageList = ImageListBig
    End Sub

    Private Sub DB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DB.SelectedIndexChanged

    End Sub

    Private Sub DB_ItemActivate(sender As Object, e As EventArgs) Handles DB.ItemActivate


        ' Runs at most once, because MultiSelect is off.
        For Each item In DB.SelectedIndices

            Dim lvItem As ListViewItem = DB.Items.Item(item)
            Try
                output.Text = lvItem.Text

                ' Setting OK lets a caller of the ShowDialog in show_App_User tell a pick apart
                ' from a plain close.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Catch ex As Exception
                ' A failure, such as output not being set, only plays a warning sound and leaves
                ' the form open, since Close is never reached.
                Media.SystemSounds.Exclamation.Play()
            End Try
        Next

    End Sub

    Private Sub Used_data_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
