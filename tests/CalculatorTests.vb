''' <summary>
''' These tests check start-up, evaluation with the equals key, and loading a stored expression
''' through the DialogBds list. Each form test starts from NewForm and inspects the text boxes
''' afterwards.
''' </summary>
Public Class CalculatorTests
    <Fact>
    Public Sub StartOpensMainWindowWithElevenTabs()
        Dim tabs = 0
        Dim t As New Timer With {.Interval = 100}
        ' The tab count is read inside the tick, while the main form is open and visible during
        ' StartProgram, and the tick then closes it.
        AddHandler t.Tick, Sub()
                               Dim main = Application.OpenForms.OfType(Of CalculatorForm)().FirstOrDefault()
                               If main Is Nothing OrElse Not main.Visible Then Return
                               t.Stop()
                               tabs = main.Tab_jsq.TabPages.Count
                               main.Close()
                           End Sub
        t.Start()
        StartProgram()
        Assert.Equal(11, tabs)
    End Sub

    <Fact>
    Public Sub EqualsKeyEvaluatesAndLogs()
        Dim f = NewForm()
        f.Text1.Text = "1 + 2 * 3"
        Press(f.Comdeng)
        Assert.Equal("7", f.Text2.Text)
        ' The result 7, not 9, shows that multiplication binds tighter than addition. The history
        ' line is "expression = result" followed by CrLf.
        Assert.StartsWith("1 + 2 * 3 = 7" & vbCrLf, f.Text9.Text)
    End Sub

    <Fact>
    Public Sub StoredExpressionListLoadsChosenRow()
        Dim f = NewForm()
        App.Settings.Formula3 = "2^10"
        Dim shown As Form = Nothing
        OnModal(Sub() Type(f, ">"), Sub(d)
                                        shown = d
                                        ' Index 3 is the row "[3]2^10", because the dialog lists
                                        ' Formula0 to Formula9 in order.
                                        DirectCast(d, DialogBds).ListBds.SelectedIndex = 3
                                        DirectCast(d, DialogBds).OK_Button.PerformClick()
                                    End Sub)
        Assert.IsType(Of DialogBds)(shown)
        Assert.Equal("2^10", f.Text1.Text)
        f.Text1.Text = "5"
        ' Cancel leaves Text1 as "5" because the dialog clears Expression each time it is shown,
        ' and only OK sets it again.
        OnModal(Sub() Type(f, ">"), Sub(d) DirectCast(d, DialogBds).Cancel_Button.PerformClick())
        Assert.Equal("5", f.Text1.Text)
    End Sub
End Class

Public Class NumberSymbolTests
    <Fact>
    Public Sub InfinityKeyAndDivisionByZero()
        Dim f = NewForm()
        f.Check1.Checked = True
        Press(f.ExponentButton)
        Assert.Equal("∞", f.Text1.Text)
        Press(f.Comdeng)
        ' "正无穷大" is the PositiveInfinitySymbol that MyApplication_Startup puts into the culture.
        Assert.Equal("正无穷大", f.Text2.Text)
        Assert.Equal("正无穷大", Calc(f, "1/0"))
        Assert.Equal("0", Calc(f, "1/∞"))
    End Sub
End Class

Public Class FunctionManagerTests
    <Fact>
    Public Sub BreakpointAndPieceAreSavedAndEvaluated()
        Dim f = NewForm()
        OnModal(Sub() Press(f.FunctionManagerButton), Sub(d)
                                                     Dim m = DirectCast(d, FunctionManagerForm)
                                                     m.CombFx.SelectedIndex = 0
                                                     m.BreakpointTextBox.Text = "5"
                                                     m.ButtonJia.PerformClick()
                                                     m.Combx.SelectedIndex = 0
                                                     m.TextBds.Text = "x^2"
                                                     m.ButtonSave.PerformClick()
                                                     m.Close()
                                                 End Sub)
        Assert.Equal("1=5$X^2<∞$1/tanX", App.Settings.CotangentFunction)
        ' Here fa(3) = 3² = 9 takes the x^2 piece below the breakpoint 5, and fa(6) takes 1/tan 6
        ' above it.
        Assert.Equal(9 + 1 / Math.Tan(6), CDbl(Calc(f, "fa(3) + fa(6)")), 6)
    End Sub
End Class
