' Runs the calculator's tools tab: loan and deposit rate presets, permutation and combination
' counts, decimal-to-fraction conversion, GCD and LCM, amounts in Chinese capital numerals, prime
' factors, unit lists for conversion, and saving of custom functions. Rate handlers read from and
' write to My.Settings. The loan rate box is refilled from settings whenever the term or loan type
' changes, and the save button writes back to the bracket picked by the same thresholds. The
' numeric tools first rewrite their inputs in place through Val and Math.Abs. They then show the
' result, add a line to the top of the Text9 history and, for some tools, copy the value into
' _answer.RealPart.
Partial Friend Class CalculatorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks the stored rate bracket from the term. With RBShang checked, 1 gives dailv1, 2–3 give
    ''' dailv3, 4–5 give dailv5 and anything above gives dailv5s. Otherwise, up to 5 gives
    ''' DailyRateG5 and above gives DailyRateG5s. For example, a commercial loan of 4 years shows
    ''' dailv5.
    ''' </summary>
    Private Sub Numnian_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Numnian.ValueChanged
        If RBShang.Checked Then
            If Numnian.Value = 1 Then
                TBlilv.Text = My.Settings.dailv1
            ElseIf Numnian.Value <= 3 Then
                TBlilv.Text = My.Settings.dailv3
            ElseIf Numnian.Value <= 5 Then
                TBlilv.Text = My.Settings.dailv5
            Else
                TBlilv.Text = My.Settings.dailv5s
            End If
        Else
            If Numnian.Value <= 5 Then
                TBlilv.Text = My.Settings.DailyRateG5
            Else
                TBlilv.Text = My.Settings.DailyRateG5s
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the same mapping as Numnian_ValueChanged and must stay in step with
    ''' ButtonDaiSave_Click. CheckedChanged also fires when RBShang is unchecked, so the Else branch
    ''' refreshes the box for the other loan type.
    ''' </summary>
    Private Sub RBShang_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBShang.CheckedChanged
        If RBShang.Checked Then
            If Numnian.Value = 1 Then
                TBlilv.Text = My.Settings.dailv1
            ElseIf Numnian.Value <= 3 Then
                TBlilv.Text = My.Settings.dailv3
            ElseIf Numnian.Value <= 5 Then
                TBlilv.Text = My.Settings.dailv5
            Else
                TBlilv.Text = My.Settings.dailv5s
            End If
        Else
            If Numnian.Value <= 5 Then
                TBlilv.Text = My.Settings.DailyRateG5
            Else
                TBlilv.Text = My.Settings.DailyRateG5s
            End If
        End If
    End Sub
    ''' <summary>
    ''' CheckedChanged fires on uncheck too, so the label changes only for the radio being turned
    ''' on.
    ''' </summary>
    Private Sub RBjin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBjin.CheckedChanged
        If RBjin.Checked Then RBDaimei.Text = "当月还本付息："
    End Sub
    Private Sub EqualInterestRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EqualInterestRadio.CheckedChanged
        If EqualInterestRadio.Checked Then RBDaimei.Text = "每月还本付息："
    End Sub
    Private Sub ButtonPailie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPailie.Click
        ' Any conversion or overflow failure below jumps to L0 and shows the error box.
        On Error GoTo L0
        ' Val takes the leading numeric part and CInt rounds to the nearest integer. For example,
        ' "-5.5" becomes 6 and "abc" becomes 0. Writing the value back shows the user the n
        ' actually used.
        Textn.Text = CInt(Math.Abs(Val(Textn.Text)))
        Textr.Text = CInt(Math.Abs(Val(Textr.Text)))
        If Val(Textn.Text) > 0 And Val(Textr.Text) > 0 Then
            ' Clamps r to at most n, so n − r is never negative.
            Textr.Text = Math.Min(CInt(Textr.Text), CInt(Textn.Text))
            If Option3.Checked Then
                ' Permutations n!/(n−r)!. For n=5 and r=2 this is 120/6 = 20.
                TextPailie.Text = JieCeng(Textn.Text) / JieCeng(CInt(Textn.Text) - CInt(Textr.Text))
                ' New entries are prepended, so the newest result sits at the top of the history.
                Text9.Text = "排列：" & Textn.Text & "选" & Textr.Text & "   共" & TextPailie.Text & "种" & vbCrLf & Text9.Text
            Else
                ' Combinations also divide by r!. For n=5 and r=2 this is 120/(6·2) = 10.
                TextPailie.Text = JieCeng(Textn.Text) / (JieCeng(CInt(Textn.Text) - CInt(Textr.Text)) * JieCeng(Textr.Text))
                Text9.Text = "组合：" & Textn.Text & "选" & Textr.Text & "   共" & TextPailie.Text & "种" & vbCrLf & Text9.Text
            End If
            _answer.RealPart = TextPailie.Text
        End If
        Exit Sub
L0:
        MsgBox("排列组合错误！", MsgBoxStyle.Exclamation)
    End Sub
    Private Sub ButtonShuiSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShuiSave.Click
        ' Stores the absolute value, but the message echoes the raw text. Input "-3000" is stored
        ' as 3000 while the message shows -3000.
        My.Settings.TaxPeriod = Math.Abs(Val(TextShui.Text))
        MsgBox("起征点数更改为：" & TextShui.Text, MsgBoxStyle.Information)
    End Sub
    Private Sub ButtonCunSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCunSave.Click
        On Error GoTo L0
        ' ComboCun chooses the deposit type and ComboCunN the term. Together they select which
        ' setting receives the rate.
        If ComboCun.Text = "活期储蓄" Then
            My.Settings.InterestRateH = Val(TextCunLilv.Text)
            TextCunHL.Text = My.Settings.InterestRateH
            MsgBox(ComboCun.Text & "利率更改为" & TextCunLilv.Text, MsgBoxStyle.Information)
        ElseIf ComboCun.Text = "整存整取" Or ComboCun.Text = "教育储蓄" Then
            ' A term text matching no Case leaves every rate unchanged, yet the confirmation
            ' message is still shown.
            Select Case ComboCunN.Text
                Case "三月"
                    My.Settings.DepositInterestRateB = Math.Abs(Val(TextCunLilv.Text))
                Case "半年"
                    My.Settings.DepositInterestRate = Math.Abs(Val(TextCunLilv.Text))
                Case "一年"
                    My.Settings.lilvd1 = Math.Abs(Val(TextCunLilv.Text))
                Case "二年"
                    My.Settings.lilvd2 = Math.Abs(Val(TextCunLilv.Text))
                Case "三年"
                    My.Settings.lilvd3 = Math.Abs(Val(TextCunLilv.Text))
                Case "五年"
                    My.Settings.lilvd5 = Math.Abs(Val(TextCunLilv.Text))
                Case "六年"
                    My.Settings.lilvd5 = Math.Abs(Val(TextCunLilv.Text))
            End Select
            MsgBox(ComboCun.Text & ComboCunN.Text & "期利率更改为" & TextCunLilv.Text, MsgBoxStyle.Information)
        ElseIf ComboCun.Text = "零存整取" Or ComboCun.Text = "存本取息" Then
            Select Case ComboCunN.Text
                Case "一年"
                    My.Settings.lilvl1 = Math.Abs(Val(TextCunLilv.Text))
                Case "三年"
                    My.Settings.lilvl3 = Math.Abs(Val(TextCunLilv.Text))
                Case "五年"
                    My.Settings.lilvl5 = Math.Abs(Val(TextCunLilv.Text))
            End Select
            MsgBox(ComboCun.Text & ComboCunN.Text & "期利率更改为" & TextCunLilv.Text, MsgBoxStyle.Information)
        ElseIf ComboCun.Text = "通知存款" Then
            Select Case ComboCunN.Text
                Case "一天"
                    My.Settings.lilvt1 = Math.Abs(Val(TextCunLilv.Text))
                Case "七天"
                    My.Settings.lilvt7 = Math.Abs(Val(TextCunLilv.Text))
            End Select
            MsgBox(ComboCunN.Text & "通知存款利率更改为" & TextCunLilv.Text, MsgBoxStyle.Information)
        End If
        ' InterestSum is saved on every successful run, whichever deposit type was chosen,
        ' including none.
        My.Settings.InterestSum = Math.Abs(Val(TextCunLv.Text))
        Exit Sub
L0:
        MsgBox("请填入纯数字！", MsgBoxStyle.Exclamation)
    End Sub
    ''' <summary>
    ''' Uses the same thresholds as Numnian_ValueChanged, so the rate saved is the one that was
    ''' displayed for the current term and loan type.
    ''' </summary>
    Private Sub ButtonDaiSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDaiSave.Click
        If RBShang.Checked Then
            If Numnian.Value = 1 Then
                My.Settings.dailv1 = Math.Abs(Val(TBlilv.Text))
                MsgBox("商业贷款利率（一年）更改为：" & TBlilv.Text, MsgBoxStyle.Information)
            ElseIf Numnian.Value <= 3 Then
                My.Settings.dailv3 = Math.Abs(Val(TBlilv.Text))
                MsgBox("商业贷款利率（一至三年）更改为：" & TBlilv.Text, MsgBoxStyle.Information)
            ElseIf Numnian.Value <= 5 Then
                My.Settings.dailv5 = Math.Abs(Val(TBlilv.Text))
                MsgBox("商业贷款利率（三至五年）更改为：" & TBlilv.Text, MsgBoxStyle.Information)
            Else
                My.Settings.dailv5s = Math.Abs(Val(TBlilv.Text))
                MsgBox("商业贷款利率（五年以上）更改为：" & TBlilv.Text, MsgBoxStyle.Information)
            End If
        Else
            If Numnian.Value <= 5 Then
                My.Settings.DailyRateG5 = Math.Abs(Val(TBlilv.Text))
                MsgBox("公积金贷款利率（五年以下）更改为：" & TBlilv.Text, MsgBoxStyle.Information)
            Else
                My.Settings.DailyRateG5s = Math.Abs(Val(TBlilv.Text))
                MsgBox("公积金贷款利率（五年以上）更改为：" & TBlilv.Text, MsgBoxStyle.Information)
            End If
        End If
    End Sub
    Private Sub ButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHelp.Click
        Help.ShowHelp(Me, "http://help.example/101103931.html")
    End Sub
    ''' <summary>
    ''' Items are cleared before AddRange so the unit lists do not accumulate across switches.
    ''' TextZH2 is emptied so a result for the old quantity is not left showing.
    ''' </summary>
    Private Sub RBShudu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBShudu.CheckedChanged
        If RBShudu.Checked Then
            GroupZH.Text = "速度"
            ComboZH1.Text = "千米每小时"
            ComboZH2.Text = "米每秒"
            ComboZH1.Items.Clear()
            ComboZH2.Items.Clear()
            ComboZH1.Items.AddRange(shudu)
            ComboZH2.Items.AddRange(shudu)
            TextZH2.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Mirrors RBShudu_CheckedChanged for the power units in gonglv.
    ''' </summary>
    Private Sub RBGonglv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBGonglv.CheckedChanged
        If RBGonglv.Checked Then
            GroupZH.Text = "功率"
            ComboZH1.Text = "马力"
            ComboZH2.Text = "瓦特"
            ComboZH1.Items.Clear()
            ComboZH2.Items.Clear()
            ComboZH1.Items.AddRange(gonglv)
            ComboZH2.Items.AddRange(gonglv)
            TextZH2.Text = ""
        End If
    End Sub
    Private Sub ButtonFenC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFenC.Click
        TextFFXH.Text = ""
        TextFJ.Text = ""
        TextFM.Text = ""
        TextFZ.Text = ""
    End Sub
    ''' <summary>
    ''' Builds a fraction from non-repeating digits in TextFFXH and repeating digits in TextFJ. The
    ''' value is a/10^m + d/(99…9·10^m), where m is the length of TextFFXH. For example, "1" and "6"
    ''' give a=1, b=10, then yushu=90 reduced with d to 15 and 1. That gives 25/150, which reduces
    ''' to 1/6.
    ''' </summary>
    Private Sub ButtonFen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFen.Click
        On Error GoTo L0
        Dim fzf As Double, fmf As Double
        Dim yushu, i As Double
        Dim a As Double = Math.Abs(Val(TextFFXH.Text))
        ' The denominator is 10 to the power of the text length. Empty text gives 1, so only the
        ' repeating part counts.
        Dim b As Double = 10 ^ (Len(TextFFXH.Text))
        Dim c As Double
        ' Reduces a/b early only when a is positive, keeping later products smaller.
        If a > 0 Then
            c = Gcd(b, a)
            b = b / c
            a = a / c
        End If
        If Val(TextFJ.Text) <> 0 Then
            Dim d As Double = Math.Abs(Val(TextFJ.Text))
            yushu = 0
            ' Builds 9, 99, 999… with one nine per character of TextFJ, the denominator of a
            ' repeating block.
            For i = 1 To Len(TextFJ.Text)
                yushu = 9 * 10 ^ (i - 1) + yushu
            Next
            ' Shifts the repeating block right past the m non-repeating digits.
            yushu = yushu * 10 ^ (Len(TextFFXH.Text))
            c = Gcd(yushu, d)
            yushu = yushu / c
            d = d / c
            ' Adds a/b and d/yushu over the common denominator b·yushu.
            fzf = a * yushu + b * d
            fmf = b * yushu
        Else
            fzf = a
            fmf = b
        End If
        ' Final reduction to lowest terms. A zero numerator is left as 0 over the unreduced
        ' denominator.
        If fzf > 0 Then
            c = Gcd(fmf, fzf)
            fmf = fmf / c
            fzf = fzf / c
        End If
        TextFM.Text = fmf
        TextFZ.Text = fzf
        Exit Sub
L0:
        MsgBox("数值不正确！", MsgBoxStyle.Exclamation)
    End Sub
    Private Sub ButtonGongYue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGongYue.Click
        ' CLng rounds to whole numbers, and the rounded values are written back before use.
        TextYBnum1.Text = CLng(Math.Abs(Val(TextYBnum1.Text)))
        TextYBnum2.Text = CLng(Math.Abs(Val(TextYBnum2.Text)))
        If Val(TextYBnum1.Text) > 0 And Val(TextYBnum2.Text) > 0 Then
            TextYBnum.Text = Gcd(Val(TextYBnum1.Text), Val(TextYBnum2.Text))
            _answer.RealPart = Val(TextYBnum.Text)
            Text9.Text = TextYBnum1.Text & "和" & TextYBnum2.Text & "的最大公约数为：" & TextYBnum.Text & vbCrLf & Text9.Text
        End If
    End Sub
    ''' <summary>
    ''' Same input handling as ButtonGongYue_Click, but computes the least common multiple.
    ''' </summary>
    Private Sub ButtonGongBei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGongBei.Click
        TextYBnum1.Text = CLng(Math.Abs(Val(TextYBnum1.Text)))
        TextYBnum2.Text = CLng(Math.Abs(Val(TextYBnum2.Text)))
        If Val(TextYBnum1.Text) > 0 And Val(TextYBnum2.Text) > 0 Then
            TextYBnum.Text = Lcm(Val(TextYBnum1.Text), Val(TextYBnum2.Text))
            _answer.RealPart = Val(TextYBnum.Text)
            Text9.Text = TextYBnum1.Text & "和" & TextYBnum2.Text & "的最小公倍数为：" & TextYBnum.Text & vbCrLf & Text9.Text
        End If
    End Sub
    Private Sub ButtonJinE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJinE.Click
        ' Normalises the amount in place. Zero or non-numeric input yields 0 and skips the
        ' conversion.
        TextJinExiao.Text = Math.Abs(Val(TextJinExiao.Text))
        If Val(TextJinExiao.Text) > 0 Then
            TextJinEda.Text = ToChineseCurrency(Val(TextJinExiao.Text))
            Text9.Text = "数字" & TextJinExiao.Text & "转换成大写金额为：" & TextJinEda.Text & vbCrLf & Text9.Text
        End If
    End Sub
    Private Sub ButtonZi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZi.Click
        ' Only positive values are passed to DescribePrimeFactors. Its text is prepended to the
        ' history.
        TextZi.Text = Math.Abs(Val(TextZi.Text))
        If Val(TextZi.Text) > 0 Then
            Text9.Text = DescribePrimeFactors(Val(TextZi.Text)) & vbCrLf & Text9.Text
        End If
    End Sub
    ''' <summary>
    ''' With Optionshi checked, Check1 chooses ff over fb and CheckCun switches from inserting to
    ''' saving. When saving, Text1 is normalised and its x variants become X. Each toggle is cleared
    ''' after one press. Focus moves to Check1 afterwards.
    ''' </summary>
    Private Sub FunctionFbButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FunctionFbButton.MouseDown
        FunctionFbButton.Image = My.Resources.kuang2
        If Optionshi.Checked Then
            If Check1.Checked Then
                If CheckCun.Checked Then
                    ' Both ASCII x and full-width ｘ become X.
                    Expression = NormalizeExpression(Text1.Text, True) : Expression = Expression.Replace("x", "X") : Expression = Expression.Replace("ｘ", "X")
                    ' Nothing is stored when the normalised expression is empty or equals "Errh".
                    If Expression <> "" And Expression <> "Errh" Then
                        ' The stored setting is the expression with a fixed "0<∞$" prefix in
                        ' front.
                        My.Settings.CustomFunctionF = "0<∞$" & Expression
                        Text9.Text = "保存自定义函数ff(x)= " & Expression & vbCrLf & Text9.Text
                    End If
                    CheckCun.Checked = False
                Else
                    Text1.Text &= "ff"
                End If
                ' Clearing Check1 makes the ff selection apply to a single press.
                Check1.Checked = False
            Else
                If CheckCun.Checked Then
                    Expression = NormalizeExpression(Text1.Text, True) : Expression = Expression.Replace("x", "X") : Expression = Expression.Replace("ｘ", "X")
                    If Expression <> "" And Expression <> "Errh" Then
                        My.Settings.SecantFunction = "0<∞$" & Expression
                        Text9.Text = "保存自定义函数fb(x)= " & Expression & vbCrLf & Text9.Text
                    End If
                    CheckCun.Checked = False
                Else
                    Text1.Text &= "fb"
                End If
            End If

        End If
        Check1.Select()
    End Sub
    ''' <summary>
    ''' MouseMove, MouseDown and MouseLeave swap the hover, pressed and blank images.
    ''' </summary>
    Private Sub FunctionFbButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FunctionFbButton.MouseLeave
        FunctionFbButton.Image = My.Resources.null
    End Sub
    Private Sub FunctionFbButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FunctionFbButton.MouseMove
        FunctionFbButton.Image = My.Resources.kuang
        ' Shows the fb function's name first, then the ff name after the arrow.
        LabelHelp.Text = " " & My.Settings.SecantFunctionName & "，↑" & My.Settings.CustomFunctionFName
    End Sub
    Private Sub ComboCunN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboCunN.TextChanged
        UpdateDepositTerm()
    End Sub
    Private Sub CheckCun_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckCun.MouseMove
        LabelHelp.Text = " 保存变量值、表达式及自定义函数"
    End Sub
    Private Sub ButtonHanColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHanColor.Click
        ' The dialog result is ignored. After Cancel, ColorHan.Color keeps its previous value, so
        ' the button keeps the last chosen color.
        ColorHan.ShowDialog()
        ButtonHanColor.BackColor = ColorHan.Color
    End Sub

End Class
