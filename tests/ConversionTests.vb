''' <summary>
''' Exercises the unit conversion, number base, complex number, angle, fraction, divisor,
''' permutation, money and prime tabs by setting a fresh form's inputs as a user would, pressing its
''' buttons through FormDriver's Click, Type and PerformClick, and reading the result boxes. Many
''' checks also read Text9, where each tab adds a line describing its latest result.
''' </summary>
Public Class UnitTests
    ''' <summary>
    ''' Sets the tab, the quantity, both units and then the value, in the order a user would. With
    ''' byEnter it types a carriage return into TextZH1, so the key handler is tested rather than
    ''' the button. It returns whatever TextZH2 then shows.
    ''' </summary>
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
        ' Compared to 9 decimal places, because (212 − 32) × 5 / 9 in floating point need not come
        ' out as exactly 100.
        Assert.Equal(100, CDbl(Convert(f, f.RBwen, "212", "华氏度（°F）", "摄氏度（℃）", byEnter:=True)), 9)
        ' 100 ℃ plus the 273.15 offset gives 373.15 K.
        Assert.Equal(373.15, CDbl(Convert(f, f.RBwen, "212", "华氏度（°F）", "开尔文（K）")), 9)
    End Sub

    <Fact>
    Public Sub KilowattHourIsThreeMillionSixHundredThousandJoules()
        Dim f = NewForm()
        ' One kilowatt-hour is 1000 W for 3600 s, which is 3,600,000 J.
        Assert.Equal("3600000", Convert(f, f.HeatRadio, "1", "千瓦时（kW·h）", "焦耳（J）"))
    End Sub
End Class

Public Class ConversionTabTests
    <Fact>
    Public Sub BasesTwoEightTenSixteen()
        Dim f = NewForm()
        ' Each base radio button rewrites Text_jz in place, reading it in the base that was
        ' selected before, so each step converts the previous step's output: 255 → FF → 11111111 →
        ' 377 → 255.
        f.Text_jz.Text = "255"
        f.Radio_jz16.Checked = True
        Assert.Equal("FF", f.Text_jz.Text)
        f.Radio_jz2.Checked = True
        Assert.Equal("11111111", f.Text_jz.Text)
        f.Radio_jz8.Checked = True
        Assert.Equal("377", f.Text_jz.Text)
        f.Radio_jz10.Checked = True
        Assert.Equal("255", f.Text_jz.Text)
        Assert.StartsWith("377（八进制） = 255(十进制)", f.Text9.Text)
        ' This value is read as decimal because base 10 is still selected. 40000 = 32768 + 4096 +
        ' 2048 + 1024 + 64, which gives 1001110001000000.
        f.Text_jz.Text = "40000"
        f.Radio_jz2.Checked = True
        Assert.Equal("1001110001000000", f.Text_jz.Text)
        f.Radio_jz10.Checked = True
        Assert.Equal("40000", f.Text_jz.Text)
    End Sub

    <Fact>
    Public Sub ComplexRectangularAndPolar()
        Dim f = NewForm()
        ' For 1 − i the modulus is √2 ≈ 1.41421 and the argument is −π/4. With PiCheckBox checked
        ' the argument is shown in units of π (−0.25), and unchecked it is shown in radians
        ' (−0.7854).
        f.TBfus.Text = "1" : f.ComplexImaginaryBox.Text = "-1"
        Click(f.Button_fu1)
        Assert.Equal({"1.41421", "-0.25"}, {f.TBfur.Text, f.ComplexArgumentBox.Text})
        f.PiCheckBox.Checked = False
        Click(f.Button_fu1)
        Assert.Equal("-0.7854", f.ComplexArgumentBox.Text)
        f.PiCheckBox.Checked = True
        f.TBfur.Text = "2" : f.ComplexArgumentBox.Text = "0.5"
        Click(f.Button_fu2)
        Assert.Equal({"0", "2"}, {f.TBfus.Text, f.ComplexImaginaryBox.Text})
        f.PiCheckBox.Checked = False
        ' With the box unchecked the argument 0.75π is read as radians, so the result is cos and
        ' sin of 135°, ±0.70711 to five places.
        f.TBfur.Text = "1" : f.ComplexArgumentBox.Text = CStr(0.75 * Math.PI)
        Click(f.Button_fu2)
        Assert.Equal({"-0.70711", "0.70711"}, {f.TBfus.Text, f.ComplexImaginaryBox.Text})
        Click(f.Button_fu)
        Assert.Equal("", f.TBfur.Text & f.ComplexArgumentBox.Text & f.TBfus.Text & f.ComplexImaginaryBox.Text)
    End Sub

    <Fact>
    Public Sub DegreesAndDegreesMinutesSeconds()
        Dim f = NewForm()
        f.Text_jiao0.Text = "1.2345"
        ' 0.2345° × 60 = 14.07′, and 0.07′ × 60 = 4.2″. Text_jiao4 holds the digits after the
        ' seconds' decimal point.
        Click(f.Button_jiao1)
        Assert.Equal({"1", "14", "4"}, {f.Text_jiao1.Text, f.Text_jiao2.Text, f.Text_jiao3.Text})
        Assert.Equal(0.2, Val("0." & f.Text_jiao4.Text))
        ' Text_jiao4 adds tenths to the seconds, so the seconds are 36.5.
        f.Text_jiao1.Text = "12" : f.Text_jiao2.Text = "30" : f.Text_jiao3.Text = "36" : f.Text_jiao4.Text = "5"
        Click(f.Button_jiao2)
        Assert.Equal(12 + 30 / 60 + 36.5 / 3600, CDbl(f.Text_jiao0.Text), 9)
    End Sub
End Class

Public Class OtherTabTests
    <Fact>
    Public Sub RepeatingDecimalToFraction()
        Dim f = NewForm()
        ' TextFFXH takes the digits that do not repeat and TextFJ the repeating ones, so 0.1666…
        ' gives 1/6. With no repeating part, 0.75 reduces to 3/4.
        f.TextFFXH.Text = "1" : f.TextFJ.Text = "6"
        Click(f.ButtonFen)
        Assert.Equal({"1", "6"}, {f.TextFZ.Text, f.TextFM.Text})
        f.TextFFXH.Text = "75" : f.TextFJ.Text = ""
        Click(f.ButtonFen)
        Assert.Equal({"3", "4"}, {f.TextFZ.Text, f.TextFM.Text})
        Click(f.ButtonFenC)
        Assert.Equal("", f.TextFFXH.Text & f.TextFJ.Text & f.TextFZ.Text & f.TextFM.Text)
    End Sub

    <Fact>
    Public Sub GreatestCommonDivisorAndLeastCommonMultiple()
        Dim f = NewForm()
        f.TextYBnum1.Text = "12" : f.TextYBnum2.Text = "18"
        Click(f.ButtonGongYue)
        Assert.Equal("6", f.TextYBnum.Text)
        Click(f.ButtonGongBei)
        Assert.Equal("36", f.TextYBnum.Text)
        ' A non-integer input leaves the previous result of 36 in the box.
        f.TextYBnum1.Text = "0.4"
        Click(f.ButtonGongYue)
        Assert.Equal("36", f.TextYBnum.Text)
    End Sub

    <Fact>
    Public Sub PermutationsAndCombinations()
        Dim f = NewForm()
        f.Textn.Text = "5" : f.Textr.Text = "2"
        ' Option3 gives permutations, 5 × 4 = 20, and Option8 gives combinations, 20 / 2! = 10.
        f.Option3.Checked = True
        Click(f.ButtonPailie)
        Assert.Equal("20", f.TextPailie.Text)
        f.Option8.Checked = True
        Click(f.ButtonPailie)
        Assert.Equal("10", f.TextPailie.Text)
        ' An r larger than n is cut back to n, so the result is C(5, 5) = 1.
        f.Textr.Text = "9"
        Click(f.ButtonPailie)
        Assert.Equal({"5", "1"}, {f.Textr.Text, f.TextPailie.Text})
    End Sub

    <Fact>
    Public Sub ChineseMoneyAmountAndCopy()
        Dim f = NewForm()
        Click(f.ButtonJinC)
        Assert.Equal("", Clipboard.GetText())
        f.TextJinExiao.Text = "1005.3"
        Click(f.ButtonJinE)
        ' The zero between the thousands and the units is written once, as 零.
        Assert.Equal("壹仟零伍元叁角", f.TextJinEda.Text)
        Click(f.ButtonJinC)
        Assert.Equal("壹仟零伍元叁角", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub PrimeOrComposite()
        Dim f = NewForm()
        f.TextZi.Text = "360"
        Click(f.ButtonZi)
        ' 360 = 2³ × 3² × 5, and each prime is listed as many times as it divides the number.
        Assert.StartsWith("360 是合数，分解质因数为：2 2 2 3 3 5" & vbCrLf, f.Text9.Text)
        f.TextZi.Text = "97"
        Click(f.ButtonZi)
        Assert.StartsWith("97 是质数" & vbCrLf, f.Text9.Text)
    End Sub
End Class
