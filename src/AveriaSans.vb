Imports System.Drawing.Text
Imports System.Runtime.InteropServices

Module AveriaSans

    Private _Schriften As PrivateFontCollection = Nothing

    Public ReadOnly Property GetInstance(ByVal Size As Single, ByVal style As FontStyle) As Font
        Get
            If _Schriften Is Nothing Then
                LoadFont()
            End If
            ' A font of the family installed on the system is used where there is one: Mono's
            ' libgdiplus draws a PrivateFontCollection's fonts as boxes.
            Dim Familie As FontFamily = _Schriften.Families(0)
            For Each Installiert As FontFamily In New InstalledFontCollection().Families
                If Installiert.Name = Familie.Name Then Familie = Installiert
            Next
            Return New Font(Familie, Size, style)
        End Get
    End Property

    Private Sub LoadFont()
        Try
            _Schriften = New PrivateFontCollection
            Dim fontMemPointer As IntPtr = Marshal.AllocCoTaskMem(My.Resources.AveriaSans_Regular.Length)
            Marshal.Copy(My.Resources.AveriaSans_Regular, 0, fontMemPointer, My.Resources.AveriaSans_Regular.Length)
            ' The collection reads the font from this memory as long as it lives, so it is not freed.
            _Schriften.AddMemoryFont(fontMemPointer, My.Resources.AveriaSans_Regular.Length)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub Make_font(ByVal l As Label)
        l.Font = GetInstance(l.Font.Size, FontStyle.Regular)
        l.UseCompatibleTextRendering = True
    End Sub
End Module
