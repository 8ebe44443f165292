''' <summary>
''' Saves a tax setting, raises OnShutdown as the program's exit does, and checks that a fresh
''' MySettings loads the saved values.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub SettingsSurviveTheProgramsExit()
        Dim f = NewForm()
        f.Tab_jsq.SelectedTab = f.TabPGeshui
        f.TextShui.Text = "5000"
        OnModal(Sub() f.ButtonShuiSave.PerformClick(), Sub(box) box.Close())
        Raise(App.MyProject.Application, "OnShutdown")
        Dim nextRun As New MySettings()
        Assert.Equal(5000.0, nextRun.TaxPeriod)
        Assert.Equal("2<0$-1=0$0<∞$1", nextRun.SignFunction)
    End Sub
End Class
