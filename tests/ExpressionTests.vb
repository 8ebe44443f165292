''' <summary>
''' Feeds expressions through Calc, which fills Text1 and presses "=", and reads Text2. This covers
''' real mode with angle units, exponents and ans, complex mode, and a custom function that is saved
''' to settings and then used from a newly created form.
''' </summary>
Public Class ExpressionTests
    <Fact>
    Public Sub RealOperatorsFunctionsExponentsAndAns()
        Dim f = NewForm()
        Assert.Equal("11.1", Calc(f, "2^3 + 7\3 * 3! - √9 + 10%"))
        f.Option1.Checked = True
        ' With Option1 checked, sin takes degrees, so sin30 gives 0.5.
        Assert.Equal("0.5", Calc(f, "sin30"))
        Assert.Equal("1500", Calc(f, "1.5E+3"))
        Assert.Equal("0.002", Calc(f, "2e-3"))
        ' ans holds the previous result, 0.002.
        Assert.Equal("2", Calc(f, "ans*1000"))
        Assert.Equal("-5.5", Calc(f, "2*-3 + 2^-1"))
        Assert.Equal(Math.E, CDbl(Calc(f, "exp")), 12)
        ' Full-width ｅ is the constant e, and a number written before it multiplies it.
        Assert.Equal(Math.E * 2, CDbl(Calc(f, "2ｅ")), 12)
    End Sub

    <Fact>
    Public Sub ComplexProductsAndTheConstantE()
        Dim f = NewForm()
        f.Optionfu.Checked = True
        ' (1 + 2i)(3 + 4i) = 3 + 10i + 8i² = −5 + 10i.
        Assert.Equal("-5+10i", Calc(f, "(1+2i)*(3+4i)"))
        Assert.Equal("-6i", Calc(f, "2*-3i"))
        Assert.Equal(Math.E, CDbl(Calc(f, "ｅ")), 12)
        Assert.EndsWith("+i", Calc(f, "2ｅ + i"))
        Assert.Equal(2 * Math.E, CDbl(f.Text2.Text.Replace("+i", "")), 12)
    End Sub

    <Fact>
    Public Sub CustomFunctionWithBracketsWorksInAFreshForm()
        Dim f = NewForm()
        f.Text1.Text = "(x+1)^2"
        f.CheckCun.Checked = True
        f.Check1.Checked = True
        Press(f.FunctionFaButton)
        Assert.Equal("0<∞$(X+1)^2", App.Settings.CustomFunctionE)
        ' A new form reads the function back from settings, with x = 2: (2 + 1)² = 9.
        Assert.Equal("9", Calc(NewForm(), "fe2"))
    End Sub
End Class
