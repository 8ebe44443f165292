''' <summary>
''' Covers the tax, deposit, loan, statistics, date-span and about tabs. Each test drives a fresh
''' form, checks the computed boxes with hand-worked numbers and then checks the clear buttons. Save
''' buttons raise a message box, which OnModal closes before App.Settings is read.
''' </summary>
Public Class FinanceTests
    <Fact>
    Public Sub IncomeTaxOnSalaryAndRoyalties()
        Dim f = NewForm()
        f.TextShui.Text = "2000"
        f.TextShui1.Text = "5000" : f.TextShui4.Text = "5000"
        Click(f.ButtonShui)
        Assert.Equal(885, Val(f.TextShui0.Text))
        ' The after-tax total is the 10000 earned minus the 885 of tax.
        Assert.Equal(9115, Val(f.TextShuiHou.Text))
        Assert.StartsWith("您的工资额为 5000 元，稿酬所得为 5000 元，应交纳个人所得税  885 元", f.Text9.Text)
        Click(f.ButtonSClear)
        Assert.Equal("", f.TextShui1.Text & f.TextShui4.Text & f.TextShui0.Text)
        ' Text that is not a number yields a tax of 0.
        f.TextShui1.Text = "abc"
        Click(f.ButtonShui)
        Assert.Equal(0, Val(f.TextShui0.Text))
    End Sub

    <Fact>
    Public Sub FixedDepositInterestAndSavedRate()
        Dim f = NewForm()
        ' Picking the deposit type and term fills TextCunLilv with that term's stored rate.
        f.ComboCun.SelectedItem = "整存整取"
        f.ComboCunN.SelectedItem = "一年"
        Assert.Equal("3.87", f.TextCunLilv.Text)
        f.DepositDatePicker.Value = #1/1/2020#
        f.WithdrawalDatePicker.Value = #1/1/2021#
        f.TextCunE.Text = "10000"
        ' One year at 3.87% on 10000 gives 387 of interest, and 10387 in total.
        Click(f.ButtonCun)
        Assert.Equal({"387", "10387"}, {f.TextCunLixi.Text, f.TextCunHe.Text})
        f.TextCunLilv.Text = "4"
        OnModal(Sub() Click(f.ButtonCunSave), Sub(box) box.Close())
        Assert.Equal(4.0, App.Settings.lilvd1)
    End Sub

    <Fact>
    Public Sub LoanPaymentsClearAndSavedRate()
        Dim f = NewForm()
        f.Numnian.Value = 1
        Assert.Equal("7.2", f.TBlilv.Text)
        f.TBdaikuan.Text = "120000" : f.TBlilv.Text = "6"
        ' Equal monthly payments at 0.5% a month over 12 months: 120000 × 0.005 / (1 − 1.005⁻¹²) ≈
        ' 10327.97.
        Click(f.Bjishuandai)
        Assert.Equal(10327.97, Math.Round(Val(f.MonthlyPaymentTextBox.Text), 2))
        ' With equal principal, month 1 pays 10000 of principal plus 120000 × 0.5% = 600 of
        ' interest. The interest falls by 50 each month, so the total is 600 × 78 / 12 = 3900.
        f.RBjin.Checked = True
        f.NumYue.Value = 1
        Click(f.Bjishuandai)
        Assert.Equal(10600, Val(f.MonthlyPaymentTextBox.Text))
        Assert.Equal(3900, Val(f.TotalInterestTextBox.Text))
        OnModal(Sub() Click(f.ButtonDaiSave), Sub(box) box.Close())
        Assert.Equal(6.0, App.Settings.dailv1)
        ' The other loan type loads its own stored rate into TBlilv.
        f.RBGong.Checked = True
        Assert.Equal("4.32", f.TBlilv.Text)
        Click(f.Bqingchudai)
        Assert.Equal("", f.TBdaikuan.Text & f.MonthlyPaymentTextBox.Text & f.TotalInterestTextBox.Text)
    End Sub
End Class

Public Class StatisticsAndDateTests
    <Fact>
    Public Sub StatisticsOfAList()
        Dim f = NewForm()
        For Each v In {"2", "4", "4", "4", "5", "5", "7", "9", "100"}
            f.TextTJ.Text = v
            Type(f.TextTJ, vbCr)
        Next
        ' Removing the value 100 leaves 2, 4, 4, 4, 5, 5, 7 and 9. Their sum is 40 and the mean is
        ' 5. The mean absolute deviation is 12 / 8 = 1.5, and the standard deviation with n as
        ' divisor is √(32 / 8) = 2.
        f.ListTJ.SelectedIndex = 8
        f.RadioTJBZC.Checked = True
        Click(f.Buttonshan)
        Assert.Equal({"40", "5", "1.5", "2", "9", "2"}, {f.TextTJZH.Text, f.TextMean.Text, f.TextMeanDeviation.Text, f.TextStdDeviation.Text, f.TextMaximum.Text, f.TextMinimum.Text})
        Click(f.Button_TjCopy)
        Assert.Equal("2", Clipboard.GetText())
        ' A conversion between units of two quantities leaves an empty result to copy.
        f.Tab_jsq.SelectedTab = f.TabPDanwei
        f.ComboZH1.Text = "km" : f.ComboZH2.Text = "J"
        f.Button_ZH.PerformClick()
        Click(f.Button_TjCopy)
        Assert.Equal("", Clipboard.GetText())
        Click(f.Buttonclear)
        Assert.Equal(0, f.ListTJ.Items.Count)
    End Sub

    <Fact>
    Public Sub DaysMonthsAndDatesFromACount()
        Dim f = NewForm()
        f.StartDatePicker.Value = #1/1/2024#
        f.EndDatePicker.Value = #3/1/2024#
        Click(f.ButtonTS)
        Assert.Equal("61", f.TextTJG.Text)
        ' The dates are 60 days apart. Counting neither end day gives 59, and counting both gives
        ' 61.
        f.CheckTShou.Checked = False : f.CheckTmo.Checked = False
        Click(f.ButtonTS)
        Assert.Equal("59", f.TextTJG.Text)
        f.RBmonth.Checked = True
        Click(f.ButtonTS)
        Assert.Equal("2", f.TextTJG.Text)
        f.TextTJG.Text = "3"
        Click(f.ButtonT2)
        Assert.Equal(#4/1/2024#, f.EndDatePicker.Value.Date)
        f.RBday.Checked = True
        f.CheckTShou.Checked = True : f.CheckTmo.Checked = True
        ' With both ends counted, a ten-day span ending on the end date starts nine days before
        ' it.
        f.TextTJG.Text = "10"
        Click(f.ButtonT1)
        Assert.Equal(#3/23/2024#, f.StartDatePicker.Value.Date)
    End Sub
End Class

Public Class AboutTests
    <Fact>
    Public Sub VersionTextAndHelpAddress()
        Dim f = NewForm()
        Assert.EndsWith("版本：" & GetType(CalculatorForm).Assembly.GetName().Version.ToString(), f.LabelAbout.Text)
        ' A folder with a unique name keeps runs apart. The help button starts the script named in
        ' MONO_HELP_VIEWER, which writes its first argument into seen.txt.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim viewer = IO.Path.Combine(folder, "viewer.sh"), seen = IO.Path.Combine(folder, "seen.txt")
        IO.File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & seen & """" & vbLf)
        Process.Start("chmod", "+x " & viewer).WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        Click(f.ButtonHelp)
        Dim until = Now.AddSeconds(10)
        ' The viewer runs as a separate process, so the file is polled for up to 10 seconds.
        Do Until IO.File.Exists(seen) AndAlso IO.File.ReadAllText(seen) <> "" OrElse Now > until
            Threading.Thread.Sleep(100)
        Loop
        Assert.Equal("http://help.example/101103931.html", IO.File.ReadAllText(seen).Trim())
        IO.Directory.Delete(folder, True)
    End Sub
End Class
