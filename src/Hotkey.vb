Imports System.Runtime.InteropServices

Public NotInheritable Class Hotkey
    Inherits NativeWindow
    <DllImport("user32", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Private Shared Function RegisterHotKey(ByVal Hwnd As IntPtr, ByVal ID As Integer, ByVal Modifiers As Integer, ByVal Key As Integer) As Integer
    End Function
    <DllImport("user32", CharSet:=CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
    Private Shared Function UnregisterHotKey(ByVal Hwnd As IntPtr, ByVal ID As Integer) As Integer
    End Function
    Public Event Pressed As EventHandler
    Private _Value As Integer = 0
    Const _WinKey As Integer = &H80000
    Public Property Value() As Keys
        Get
            Return CType(_Value, Keys)
        End Get
        Set(ByVal value As Keys)
            If _Value = value Then
                Return
            End If
            ' The old registration is released under its old ID before the new value replaces it.
            If _Value <> 0 Then
                If UnregisterHotKey(Handle, _Value) = 0 Then
                    Throw New Exception(message:="Fehler")
                End If
            End If
            _Value = value
            If _Value <> 0 Then
                Dim Modifiers As Integer = 0
                If (Keys.Alt = (CInt(value) And Keys.Alt)) Then
                    Modifiers = (Modifiers Or 1)
                End If

                If (Keys.Control = (CInt(value) And Keys.Control)) Then
                    Modifiers = (Modifiers Or 2)
                End If
                If (Keys.Shift = (CInt(value) And Keys.Shift)) Then
                    Modifiers = (Modifiers Or 4)
                End If
                If (_WinKey = (_Value And _WinKey)) Then
                    Modifiers = (Modifiers Or 8)
                End If
                ' The whole key value is the hotkey ID, and its low 16 bits are the key code.
                ' Ctrl+F5 is &H20074, giving ID &H20074, key &H74 and modifiers 2. A failed
                ' registration shows a message and leaves no ID to release.
                If (RegisterHotKey(Handle, _Value, Modifiers, (_Value And Keys.KeyCode)) = 0) Then
                    MsgBox("Hotkeys können nicht verwendet werden! Globale Hotkeys sind schon regestriert durch eine andere app", MsgBoxStyle.Exclamation)
                    _Value = 0
                End If
            End If
        End Set
    End Property

    Sub New()
        ' The Value setter registers against Handle, so the window must exist first. Mono's X11
        ' driver needs a caption, even an empty one.
        CreateHandle(New CreateParams With {.Caption = ""})

    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' &H312 is WM_HOTKEY, which reaches this window because its handle was registered.
        If (m.Msg = &H312) Then
            RaiseEvent Pressed(Me, EventArgs.Empty)
        End If
        MyBase.WndProc(m)
    End Sub

End Class
