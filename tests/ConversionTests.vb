Public Class UnitTests
    Private Shared Function Convert(f As CalculatorForm, quantity As RadioButton, value As String, fromUnit As String, toUnit As String, Optional byEnter As Boolean = False) As String
        f.Tab_jsq.SelectedTab = f.TabPDanwei
        quantity.Checked = True
        f.ComboZH1.SelectedItem = fromUnit
        f.ComboZH2.SelectedItem = toUnit
        f.TextZH1.Text = value
        If byEnter Then Type(f.TextZH1, vbCr) Else f.Button_ZH.PerformClick()
        Return f.TextZH2.Text
    End Function

    <Fact>
    Public Sub LengthAndTemperaturePickedFromTheLists()
        Dim f = NewForm()
        Assert.Equal("1000", Convert(f, f.RBchang, "1", "千米（km）", "米（m）"))
        Assert.StartsWith("单位换算：1千米（km） = 1000米（m）", f.Text9.Text)
        Assert.Equal("212", Convert(f, f.RBwen, "100", "摄氏度（℃）", "华氏度（°F）"))
        Assert.Equal(100, CDbl(Convert(f, f.RBwen, "212", "华氏度（°F）", "摄氏度（℃）", byEnter:=True)), 9)
        Assert.Equal(373.15, CDbl(Convert(f, f.RBwen, "212", "华氏度（°F）", "开尔文（K）")), 9)
    End Sub

    <Fact>
    Public Sub KilowattHourIsThreeMillionSixHundredThousandJoules()
        Dim f = NewForm()
        Assert.Equal("3600000", Convert(f, f.HeatRadio, "1", "千瓦时（kW·h）", "焦耳（J）"))
    End Sub
End Class
