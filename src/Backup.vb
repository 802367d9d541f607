''' <summary>
''' Copies the data folders under Infos.Path into a folder under Backups and back again.
''' Create_Backup names that folder by date, the form's Load lists the backup folders in Liste, and
''' Wiederherstellen_Click copies the selected one over the live folders. Folders missing on either
''' side are skipped.
''' </summary>
Public Class Backup
    ''' <summary>
    ''' The data folders a backup holds.
    ''' </summary>
    Private ReadOnly Ordner As String() = {"Account", "Einträge", "Settings", "Used_Data"}

    ''' <summary>
    ''' Copies the data folders into Backups/yyyy-MM-dd, so there is one backup a day.
    ''' </summary>
    Public Sub Create_Backup()
        ' A second backup on the same day reuses this folder, and CopyDirectory's True overwrites
        ' files of the same name.
        Dim Ziel As String = Infos.Path & "/Backups/" & Now.ToString("yyyy-MM-dd")
        For Each Name As String In Ordner
            If My.Computer.FileSystem.DirectoryExists(Infos.Path & "/" & Name) Then
                My.Computer.FileSystem.CopyDirectory(Infos.Path & "/" & Name, Ziel & "/" & Name, True)
            End If
        Next
    End Sub

    Private Sub Backup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Liste.Items.Clear()
        If My.Computer.FileSystem.DirectoryExists(Infos.Path & "/Backups") Then
            ' The yyyy-MM-dd names sort as strings in date order, so the newest backup comes
            ' first.
            For Each Datum As String In IO.Directory.GetDirectories(Infos.Path & "/Backups").OrderByDescending(Function(d) d)
                Liste.Items.Add(IO.Path.GetFileName(Datum))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected backup back over the data folders.
    ''' </summary>
    Private Sub Wiederherstellen_Click(sender As Object, e As EventArgs) Handles Wiederherstellen.Click
        If Liste.SelectedItem Is Nothing Then
            MsgBox("Bitte wähle erst ein Backup!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If MsgBox("Willst du wirklich das Backup vom " & Liste.SelectedItem.ToString & " wiederherstellen? Neuere Änderungen werden überschrieben.", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            Try
                Dim Quelle As String = Infos.Path & "/Backups/" & Liste.SelectedItem.ToString
                For Each Name As String In Ordner
                    If My.Computer.FileSystem.DirectoryExists(Quelle & "/" & Name) Then
                        ' This merges rather than replaces: files that exist only in the live
                        ' folder are kept.
                        My.Computer.FileSystem.CopyDirectory(Quelle & "/" & Name, Infos.Path & "/" & Name, True)
                    End If
                Next
                MsgBox("Backup wurde wiederhergestellt!", MsgBoxStyle.Information)
                ' Reloads the main window so it shows the restored data.
                HS.HS_Akt()
            Catch ex As Exception
                MsgBox("Fehler beim Wiederherstellen! Fehler: " & ex.Message, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub
End Class
