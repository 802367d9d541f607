''' <summary>
''' Site icons and names from web addresses.
''' </summary>
Module Icon_URL
    ''' <summary>
    ''' Downloads the icon of the site at Ort into Temp (HS_Closing deletes that folder) and returns
    ''' the file's path; Nothing when Ort is no web address or the icon cannot be had.
    ''' </summary>
    Public Function Get_Icon(Ort As String) As String
        Try
            Dim Adresse As New Uri(Ort)
            If Adresse.Scheme <> Uri.UriSchemeHttp AndAlso Adresse.Scheme <> Uri.UriSchemeHttps Then Return Nothing
            IO.Directory.CreateDirectory(Infos.Path & "/Temp")
            Dim Datei As String = Infos.Path & "/Temp/" & Adresse.Host & "_" & Adresse.Port & ".ico"
            Using Client As New Net.WebClient
                Client.DownloadFile(Adresse.GetLeftPart(UriPartial.Authority) & "/favicon.ico", Datei)
            End Using
            ' Only a picture counts as an icon.
            Image.FromFile(Datei).Dispose()
            Return Datei
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The address's host without a leading "www."; text that is no address raises an error.
    ''' </summary>
    Public Function Get_Domain_out_of_URL(Link As String) As String
        Dim Host As String = New Uri(Link).Host
        If Host.StartsWith("www.") Then Host = Host.Substring(4)
        Return Host
    End Function
End Module
