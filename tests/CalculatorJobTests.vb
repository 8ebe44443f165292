''' <summary>
''' Each test builds a new CalculatorForm, drives it through button presses, typed characters and
''' the CheckCun and Check1 boxes, and then checks the input box Text1, the result box Text2, the
''' history box Text9, the clipboard or App.Settings. The same key acts differently depending on
''' which box was ticked before the press: with CheckCun, the asserts show a store, and with Check1,
''' a recall into Text1.
''' </summary>
Public Class CalculatorJobTests
    <Fact>
    Public Sub MemoryMStoresAddsAndRecalls()
        Dim f = NewForm()
        Calc(f, "6")
        f.CheckCun.Checked = True
        Press(f.MemoryRecallButton)
        Assert.StartsWith("存储器变量：M = 6", f.Text9.Text)
        ' The press adds the current result 6 to M, which was also 6, so M becomes 12.
        Press(f.MemoryAddButton)
        Assert.StartsWith("存储器变量：M = 12", f.Text9.Text)
        ' The full-width ｍ reads the memory, so the result equals the stored 12.
        Assert.Equal("12", Calc(f, "ｍ"))
        Type(f, ChrW(19))
        Type(f, "j")
        ' The sum of 24 is the previous M of 12 plus the last result of 12, so typing character 19
        ' and then "j" adds to M as MemoryAddButton does.
        Assert.StartsWith("存储器变量：M = 24", f.Text9.Text)
        f.Text1.Text = ""
        f.Check1.Checked = True
        Press(f.MemoryRecallButton)
        Assert.Equal("24", f.Text1.Text)
    End Sub

    <Fact>
    Public Sub MemoriesUVWAreKeptInSettings()
        Dim f = NewForm()
        Calc(f, "7")
        For Each key In {f.MemoryUButton, f.MemoryVButton, f.MemoryWButton}
            f.CheckCun.Checked = True
            Press(key)
        Next
        Assert.Equal({"7", "7", "7"}, {App.Settings.UpperBoundS, App.Settings.WindowS, App.Settings.ViewS})
        ' A second form reads the same values back, which shows that U, V and W survive in
        ' App.Settings rather than in the form's fields: 7 + 7 + 7 = 21.
        Dim g = NewForm()
        g.Check1.Checked = True
        Press(g.MemoryVButton)
        Assert.Equal("7", g.Text1.Text)
        Assert.Equal("21", Calc(g, "ｕ+ｖ+ｗ"))
    End Sub

    <Fact>
    Public Sub AnsCopyPasteBackspaceAndClear()
        Dim f = NewForm()
        Calc(f, "3*4")
        Press(f.Com_Copy)
        Assert.Equal("12", Clipboard.GetText())
        f.Text1.Text = "1+"
        Press(f.Com_paste)
        Assert.Equal("1+12", f.Text1.Text)
        Press(f.Com_back)
        f.Check1.Checked = True
        Press(f.AnsButton)
        ' Com_back removes the last 2 of "1+12", and Ans then appends 12, giving "1+112".
        Assert.Equal("1+112", f.Text1.Text)
        f.Text1.Text &= "+"
        Press(f.AnsButton)
        ' This evaluates 1 + 112 + 12 = 125.
        Assert.Equal("125", Calc(f, f.Text1.Text))
        ' Character 27 is Escape, which empties Text1 and resets Text2 to "0".
        Type(f, ChrW(27))
        Assert.Equal({"", "0"}, {f.Text1.Text, f.Text2.Text})
        f.Check1.Checked = True
        Press(f.Img_Ce)
        Assert.Equal("", f.Text9.Text)
    End Sub

    <Fact>
    Public Sub StoredExpressionsSaveLoadAndList()
        Dim f = NewForm()
        f.Text1.Text = "1+1"
        f.CheckCun.Checked = True
        Press(f.Digit5Button)
        Assert.Equal("1+1", App.Settings.Formula5)
        f.Text1.Text = ""
        f.Check1.Checked = True
        f.CheckCun.Checked = True
        Press(f.Digit5Button)
        Assert.Equal("1+1", f.Text1.Text)
        f.CheckCun.Checked = True
        Press(f.Com_dian)
        ' The listing uses the same "[n]" prefix as DialogBds.
        Assert.Contains("[5]1+1" & vbCrLf, f.Text9.Text)
    End Sub

    <Fact>
    Public Sub SumsProductsAndIntegrals()
        Dim f = NewForm()
        Assert.Equal("5050", Calc(f, "∑1→100[x]"))
        Assert.Equal("120", Calc(f, "∏1→5[x]"))
        Assert.Equal(1 / 3, CDbl(Calc(f, "∫0→1[x^2]dx")), 9)
        ' The inner sum must be 4, which fits a step of 2 after the bar: 1 + 3 = 4, and 1 + 4 = 5.
        Assert.Equal("5", Calc(f, "1+∑1|2→4[x]"))
    End Sub

    <Fact>
    Public Sub BackgroundEvaluation()
        Dim f = NewForm()
        ' The loop treats CheckDuo becoming enabled again as the end of the run. DoEvents keeps
        ' the UI thread handling messages while it waits, and the wait is capped at 20 seconds.
        Dim inBackground = Sub(expression As String, meanwhile As Action)
                               f.Text1.Text = expression
                               f.CheckDuo.Checked = True
                               Press(f.Comdeng)
                               meanwhile?.Invoke()
                               Dim until = Now.AddSeconds(20)
                               Do Until f.CheckDuo.Enabled OrElse Now > until
                                   Application.DoEvents()
                               Loop
                           End Sub
        inBackground("∑1→1000[x]", Nothing)
        Assert.Equal("500500", f.Text2.Text)
        Assert.StartsWith("∑1→1000[ｘ] = 500500", f.Text9.Text)
        Dim history = f.Text9.Text
        inBackground("3 + * 4", Nothing)
        Assert.Equal("500500", f.Text2.Text)
        ' A malformed expression leaves both the result and the history exactly as the previous
        ' run left them.
        Assert.Equal(history, f.Text9.Text)
        ' The worker keeps the expression it was started with while the graph tab plots another.
        inBackground("∏1→5[x]", Sub()
                                    f.TextHanX.Text = "x"
                                    Click(f.ButtonHanTX)
                                End Sub)
        Assert.StartsWith("∏1→5[ｘ] = 120", f.Text9.Text)
    End Sub
End Class
