''' <summary>
''' Program-wide values: the data root and the mail server the program sends through.
''' </summary>
Module Infos
    ''' <summary>
    ''' The data root (Account, Einträge, Settings, Used_Data, Ressourcen, Backups, Temp lie below
    ''' it): the program's own folder.
    ''' </summary>
    Public Path As String = My.Application.Info.DirectoryPath

    Public ReadOnly Property SMTPServer As String
        Get
            Return My.Settings.SMTPServer
        End Get
    End Property

    Public ReadOnly Property SMTPPort As Integer
        Get
            Return My.Settings.SMTPPort
        End Get
    End Property

    Public ReadOnly Property SMTPMail As String
        Get
            Return My.Settings.SMTPMail
        End Get
    End Property

    ''' <summary>
    ''' The password of the SMTP account.
    ''' </summary>
    Public ReadOnly Property SMTPPasswort As String
        Get
            Return My.Settings.SMTPPasswort
        End Get
    End Property
End Module
