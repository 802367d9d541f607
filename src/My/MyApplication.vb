Namespace My
    Partial Class MyApplication

        Public Sub ChangeMainForm(ByVal NewMainForm As Form)
            ' Shutdown follows whichever form is assigned here, since the program ends after the
            ' main form closes.
            MainForm = NewMainForm
        End Sub

        ''' <summary>
        ''' Runs before the settings are saved on exit. Mono writes a user setting that still holds
        ''' its default as an empty value, so each one gets its own value again.
        ''' </summary>
        Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
            For Each Einstellung As Configuration.SettingsProperty In My.Settings.Properties
                If Einstellung.Attributes.ContainsKey(GetType(Configuration.UserScopedSettingAttribute)) Then
                    My.Settings(Einstellung.Name) = My.Settings(Einstellung.Name)
                End If
            Next
        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            Try
                My.Forms.Handler_Of_App_errors.showerror(e.Exception.Message, e.Exception.TargetSite.ToString, e.Exception.Source, e.Exception.Data.ToString)
                ' Only Ignore keeps the program running; any other dialog result ends it.
                If My.Forms.Handler_Of_App_errors.ShowDialog = Windows.Forms.DialogResult.Ignore Then
                    e.ExitApplication = False
                Else
                    e.ExitApplication = True
                End If
            Catch ex As Exception
                ' Fehler beim Behandeln unbehandelter Fehler.
                ' Die Anwendung ist in einem fehlerhaften Zustand und wird beendet.
                e.ExitApplication = True
            End Try

        End Sub

    End Class
End Namespace
