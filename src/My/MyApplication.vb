' Runs the application's startup and shutdown hooks. Startup initializes database access, shows
' the login dialog and cancels the launch unless the login returns operator data. The BootCheck
' value under HKEY_CURRENT_USER\FM2 is set to "1" after a successful start and back to "0" on
' shutdown, so finding "1" at the next start means the previous session never shut down normally.
Namespace My
    Partial Friend Class MyApplication
        Private Sub MyApplication_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
            ' Writing "0" here marks the session as closed normally.
            UspesnoZatvaranje()
        End Sub

        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            PristupBazi.Startovanje()

            Dim PrijavaNaProgram As DataRow
            Dim dlgLogin As New frmLogin

            If dlgLogin.ShowDialog() = DialogResult.OK Then
                PrijavaNaProgram = dlgLogin.OperaterPodaci
            Else
                PrijavaNaProgram = Nothing
            End If
            dlgLogin.Dispose()

            If PrijavaNaProgram Is Nothing Then
                ' Cancelling Startup ends the application before the main form opens.
                e.Cancel = True
            Else
                frmGlavna.WindowState = FormWindowState.Maximized
                frmGlavna.Opacity = 100

                frmGlavna.PrijavaNaProgram = PrijavaNaProgram
                DevExpress.XtraEditors.WindowsFormsSettings.AllowAutoFilterConditionChange = DevExpress.Utils.DefaultBoolean.False

                ' On first run the key is missing, so it is created holding "0".
                If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\FM2", "BootCheck", Nothing) Is Nothing Then
                    NapraviKljuc()
                End If
                ' The flag is stored as the string "1" or "0", which CByte converts to a number.
                If CByte(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\FM2", "BootCheck", Nothing)) = 1 Then
                    NasilnoZatvaranje()
                End If
                ' This must follow the check, or every start would look like an improper close.
                UspesanStart()
            End If
        End Sub

        Private Sub NapraviKljuc()
            My.Computer.Registry.CurrentUser.CreateSubKey("FM2")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\FM2", "BootCheck", "0")
        End Sub
        Private Sub UspesanStart()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\FM2", "BootCheck", "1")
        End Sub
        Private Sub UspesnoZatvaranje()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\FM2", "BootCheck", "0")
        End Sub

        Private Sub NasilnoZatvaranje()
            MsgBox("Program je nepravilno zatvoren. Greška je evidentirana.", vbInformation, "Info")
        End Sub
    End Class
End Namespace
