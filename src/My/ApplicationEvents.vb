Namespace My
    ' The following events are available for MyApplication:
    ' Startup: Raised when the application starts, before the startup form is created.
    ' Shutdown: Raised after all application forms are closed.
    Partial Friend Class MyApplication
        ''' <summary>
        ''' The code writes and compares the zh-CN number symbols of .NET Framework ("正无穷大",
        ''' "负无穷大", "非数字"), so every thread's culture carries them, whatever the runtime's own are.
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim culture As Globalization.CultureInfo = CType(Globalization.CultureInfo.CurrentCulture.Clone(), Globalization.CultureInfo)
            culture.NumberFormat.PositiveInfinitySymbol = "正无穷大"
            culture.NumberFormat.NegativeInfinitySymbol = "负无穷大"
            culture.NumberFormat.NaNSymbol = "非数字"
            Globalization.CultureInfo.DefaultThreadCurrentCulture = culture
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Sub

        '''<summary>
        ''' Mono's settings provider writes a value only for settings marked changed, and an untouched
        ''' one comes back empty on the next start; so every setting is marked before the auto-save,
        ''' whose handler is added later than this one.
        '''</summary>
        Private Sub MyApplication_Shutdown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shutdown
            For Each setting As Configuration.SettingsProperty In My.Settings.Properties
                My.Settings(setting.Name) = My.Settings(setting.Name)
            Next
        End Sub
    End Class
End Namespace
