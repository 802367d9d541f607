Imports System.Net
Imports System.Net.Security
Imports System.Net.Sockets
Imports System.Security.Cryptography.X509Certificates

''' <summary>
''' A small SMTP server of the tests' own on 127.0.0.1 with STARTTLS (the program sends with
''' EnableSsl). Its certificate is made with openssl for each run; the tests' process accepts it.
''' While it runs, the program's SMTPPort points at it.
''' </summary>
Friend Class Postserver
    Implements IDisposable

    ''' <summary>
    ''' Port 0 lets the system pick a free loopback port, so Port only holds the real number after
    ''' Horcher.Start has run.
    ''' </summary>
    Private ReadOnly Horcher As New TcpListener(IPAddress.Loopback, 0)
    Private ReadOnly Zertifikat As X509Certificate2
    ''' <summary>
    ''' Read when the instance is built, before the constructor overwrites SMTPPort, so Dispose can
    ''' put the earlier value back.
    ''' </summary>
    Private ReadOnly Voriger_Port As Integer = KeyManager.My.MySettings.Default.SMTPPort
    ''' <summary>
    ''' The DATA of each mail received.
    ''' </summary>
    Public ReadOnly Post As New List(Of String)

    Public ReadOnly Property Port As Integer
        Get
            Return CType(Horcher.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public Sub New()
        ' A GUID folder per instance keeps the key, certificate and pfx of one server apart from
        ' those of any other.
        Dim Ordner As String = IO.Path.Combine(IO.Path.GetTempPath, "km_cert_" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(Ordner)
        ' Makes a self-signed certificate valid for one day, with an unencrypted key (-nodes),
        ' into the working folder given by Ordner.
        Openssl("req -x509 -newkey rsa:2048 -nodes -days 1 -subj /CN=localhost -keyout key.pem -out cert.pem", Ordner)
        ' Packs certificate and key into a PKCS#12 file protected by the password "km", the same
        ' one the next line opens it with.
        Openssl("pkcs12 -export -in cert.pem -inkey key.pem -out cert.pfx -passout pass:km -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1", Ordner)
        Zertifikat = New X509Certificate2(Ordner & "/cert.pfx", "km")
        ' This process-wide callback returns True for every certificate, so the program's
        ' EnableSsl client accepts the self-signed one.
        ServicePointManager.ServerCertificateValidationCallback = Function(s, c, k, f) True
        ' Must come before the next line, because Port reads LocalEndpoint, which only carries the
        ' chosen port once the listener is started.
        Horcher.Start()
        KeyManager.My.MySettings.Default("SMTPPort") = Port
        ' A background thread does not keep the test process alive while it blocks in
        ' AcceptTcpClient.
        Dim Dienst As New Threading.Thread(AddressOf Bedienen) With {.IsBackground = True}
        Dienst.Start()
    End Sub

    Private Shared Sub Openssl(Argumente As String, Ordner As String)
        ' openssl runs inside Ordner, so the relative file names in the arguments land there.
        Dim Aufruf As New Process With {.StartInfo = New ProcessStartInfo("openssl", Argumente) With {.WorkingDirectory = Ordner, .UseShellExecute = False, .RedirectStandardError = True}}
        Aufruf.Start()
        ' Stderr is drained before WaitForExit so a full pipe cannot stall the child process.
        Aufruf.StandardError.ReadToEnd()
        Aufruf.WaitForExit()
    End Sub

    ''' <summary>
    ''' Serves one connection after another on this thread; Dispose stops the listener,
    ''' AcceptTcpClient then throws and the empty Catch ends the thread.
    ''' </summary>
    Private Sub Bedienen()
        Try
            While True
                Using Client = Horcher.AcceptTcpClient()
                    Dim Strom As IO.Stream = Client.GetStream()
                    Dim Leser As New IO.StreamReader(Strom)
                    Dim Schreiber As New IO.StreamWriter(Strom) With {.AutoFlush = True, .NewLine = vbCrLf}
                    Schreiber.WriteLine("220 localhost ESMTP")
                    Dim Daten As New Text.StringBuilder
                    Do
                        Dim Zeile As String = Leser.ReadLine()
                        If Zeile Is Nothing Then Exit Do
                        Dim Befehl As String = Zeile.ToUpperInvariant
                        If Befehl.StartsWith("EHLO") Then
                            ' Before TLS, EHLO gets a two-line reply ("250-" then "250") that
                            ' offers STARTTLS; once Strom is an SslStream only one line is sent,
                            ' so the client does not start TLS again.
                            Schreiber.WriteLine(If(TypeOf Strom Is SslStream, "250 localhost", "250-localhost" & vbCrLf & "250 STARTTLS"))
                        ElseIf Befehl.StartsWith("STARTTLS") Then
                            Schreiber.WriteLine("220 bereit")
                            ' The handshake runs on the same socket right after the 220, and the
                            ' reader and writer are rebuilt because the old ones still wrap the
                            ' plain stream.
                            Dim Sicher As New SslStream(Strom)
                            Sicher.AuthenticateAsServer(Zertifikat)
                            Strom = Sicher
                            Leser = New IO.StreamReader(Strom)
                            Schreiber = New IO.StreamWriter(Strom) With {.AutoFlush = True, .NewLine = vbCrLf}
                        ElseIf Befehl.StartsWith("DATA") Then
                            Schreiber.WriteLine("354 los")
                            ' Cleared for each DATA so every mail in one session becomes its own
                            ' entry in Post.
                            Daten.Clear()
                            Do
                                Zeile = Leser.ReadLine()
                                ' A line holding only a dot ends the message; it is not stored,
                                ' while every other line gets its CRLF back.
                                If Zeile = "." Then Exit Do
                                Daten.Append(Zeile & vbCrLf)
                            Loop
                            ' Locked because the tests read Post on their own thread while this
                            ' one adds to it.
                            SyncLock Post
                                Post.Add(Daten.ToString)
                            End SyncLock
                            Schreiber.WriteLine("250 angenommen")
                        ElseIf Befehl.StartsWith("QUIT") Then
                            Schreiber.WriteLine("221 tschüss")
                            Exit Do
                        Else
                            ' Every other command, such as the sender and recipient lines, is
                            ' simply accepted with 250.
                            Schreiber.WriteLine("250 OK")
                        End If
                    Loop
                End Using
            End While
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The body of the only mail received, decoded.
    ''' </summary>
    Public Function Text() As String
        ' Single throws unless exactly one mail arrived; the limit of 2 splits only at the first
        ' blank line, so blank lines inside the body stay in Teile(1).
        Dim Teile As String() = Post.Single.Split({vbCrLf & vbCrLf}, 2, StringSplitOptions.None)
        If Not Teile(0).Contains("Content-Transfer-Encoding: base64") Then Return Teile(1)
        ' Base64 bodies arrive wrapped over several lines, so the line breaks are removed before
        ' decoding the bytes as UTF-8.
        Return System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(Teile(1).Replace(vbCrLf, "")))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stopping the listener also ends the serving thread, as Bedienen describes.
        Horcher.Stop()
        KeyManager.My.MySettings.Default("SMTPPort") = Voriger_Port
    End Sub
End Class
