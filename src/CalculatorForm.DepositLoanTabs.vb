' Computes deposit interest and loan repayments from the form's inputs, shows every figure in text
' boxes, and copies the figure picked by a radio button into _answer.RealPart. The deposit handler
' turns the two date pickers into a day count (360-day years, 30-day months) and branches on the
' deposit category text. Each branch then computes gross interest, tax, net interest and the
' total, and prepends a summary sentence to Text9. The loan handler fills the payment boxes for
' either equal monthly payments or declining payments, and the clear handler blanks the loan
' amount and result boxes. The fixed-term branches read _depositTerm and _maturityDate, so these
' must be current before the button is clicked.
Partial Friend Class CalculatorForm
    Inherits Form

    Private Sub ButtonCun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCun.Click
        ' Any runtime error below jumps to L0 and shows the message, such as CDbl on non-numeric
        ' text or a Short overflow in the day count. Val itself returns 0 for text that does not
        ' start with a number.
        On Error GoTo L0

        Dim year1, lilv, shuilv, base As Double
        Dim year2 As Short
        Dim month, S_month, scale As Short
        Dim S_day As Short
        Dim S_year As Short
        Dim Y_n As String
        Dim shijian As Short
        year1 = Val(TextCunHL.Text)   '活期利率
        lilv = Val(TextCunLilv.Text)  '利率
        base = Val(TextCunE.Text)     '基数
        ' The tax rate is entered as a percentage: 20 becomes 0.2.
        shuilv = Val(TextCunLv.Text) / 100  '换算为税率
        ' An amount of zero or non-numeric text exits silently, with no output and no message.
        If base = 0 Then Exit Sub
        S_year = DatePart(DateInterval.Year, WithdrawalDatePicker.Value)   '记录取款时间
        year2 = DatePart(DateInterval.Year, DepositDatePicker.Value)      '记录存入时间
        S_month = DatePart(DateInterval.Month, WithdrawalDatePicker.Value)
        month = DatePart(DateInterval.Month, DepositDatePicker.Value)
        ' Days are capped at 30 so that the 31st counts like the 30th, matching the 30-day months
        ' of the day count.
        If DatePart(DateInterval.Day, DepositDatePicker.Value) > 30 Then
            S_day = 30
        Else
            S_day = DatePart(DateInterval.Day, DepositDatePicker.Value)
        End If

        If DatePart(DateInterval.Day, WithdrawalDatePicker.Value) > 30 Then
            scale = 30
        Else
            scale = DatePart(DateInterval.Day, WithdrawalDatePicker.Value)
        End If
        ' Deposited 2020-01-15 and withdrawn 2021-03-31 gives (1)*360 + (2)*30 + (30-15) = 435
        ' days. A withdrawal before the deposit gives a negative count.
        shijian = (S_year - year2) * 360 + (S_month - month) * 30 + (scale - S_day)

        ' The category text must match a case exactly. Any other text leaves the result boxes
        ' unchanged and Y_n empty.
        Select Case ComboCun.Text  '存款类别
            Case "活期储蓄"
                ' Rates are annual percentages, so dividing by 36000 covers both the /100 and the
                ' /360 days. Example: 10000 at 0.35 for 435 days gives 42.29.
                TextCunLixi.Text = CStr(Math.Round(base * year1 * shijian / 36000, 2))  '保留小数
                ' These steps must run in this order because each one parses the box the previous
                ' step wrote. Tax is therefore taken on the already rounded interest.
                TextCunXiSui.Text = CStr(Math.Round(CDbl(TextCunLixi.Text) * shuilv, 2))
                TextCunLixiS.Text = CStr(CDbl(TextCunLixi.Text) - CDbl(TextCunXiSui.Text))
                TextCunHe.Text = CStr(base + CDbl(TextCunLixiS.Text))
                Y_n = "☆  您在" & CStr(year2) & "年" & CStr(month) & "月" & CStr(S_day) & "日存入活期储蓄" & TextCunE.Text & "元，在" & CStr(S_year) & "年" & CStr(S_month) & "月" & CStr(scale) & "日取款时应得利息为" & TextCunLixiS.Text & "元"

            Case "定活两便"
                ' Under 90 days the demand rate applies unchanged. From 90, 180 and 360 days a
                ' settings rate is used, scaled by 0.6. The rate actually used is written back
                ' into TextCunLilv, replacing what was typed.
                If shijian < 90 Then
                    TextCunLilv.Text = CStr(year1)
                    TextCunLixi.Text = CStr(Math.Round(base * year1 * shijian / 36000, 2))
                ElseIf shijian < 180 Then
                    TextCunLilv.Text = CStr(My.Settings.DepositInterestRateB)
                    TextCunLixi.Text = CStr(Math.Round(base * My.Settings.DepositInterestRateB * 0.6 * shijian / 36000, 2))
                ElseIf shijian < 360 Then
                    TextCunLilv.Text = CStr(My.Settings.DepositInterestRate)
                    TextCunLixi.Text = CStr(Math.Round(base * My.Settings.DepositInterestRate * 0.6 * shijian / 36000, 2))
                Else
                    TextCunLilv.Text = CStr(My.Settings.lilvd1)
                    TextCunLixi.Text = CStr(Math.Round(base * My.Settings.lilvd1 * 0.6 * shijian / 36000, 2))
                End If
                TextCunXiSui.Text = CStr(Math.Round(CDbl(TextCunLixi.Text) * shuilv, 2))
                TextCunLixiS.Text = CStr(CDbl(TextCunLixi.Text) - CDbl(TextCunXiSui.Text))
                TextCunHe.Text = CStr(base + CDbl(TextCunLixiS.Text))
                Y_n = "☆  您在" & CStr(year2) & "年" & CStr(month) & "月" & CStr(S_day) & "日存入定活两便储蓄" & TextCunE.Text & "元，在" & CStr(S_year) & "年" & CStr(S_month) & "月" & CStr(scale) & "日取款时应得利息为" & TextCunLixiS.Text & "元"

            Case "通知存款"
                ' Notice deposits use the entered rate for every day held. ComboCunN only appears
                ' in the summary sentence.
                TextCunLixi.Text = CStr(Math.Round(base * lilv * shijian / 36000, 2))  '保留小数
                TextCunXiSui.Text = CStr(Math.Round(CDbl(TextCunLixi.Text) * shuilv, 2))
                TextCunLixiS.Text = CStr(CDbl(TextCunLixi.Text) - CDbl(TextCunXiSui.Text))
                TextCunHe.Text = CStr(base + CDbl(TextCunLixiS.Text))
                Y_n = "☆  您在" & CStr(year2) & "年" & CStr(month) & "月" & CStr(S_day) & "日存入通知存款（" & ComboCunN.Text & "）" & TextCunE.Text & "元，在" & CStr(S_year) & "年" & CStr(S_month) & "月" & CStr(scale) & "日取款时应得利息为" & TextCunLixiS.Text & "元"

            Case "整存整取"
                ' After maturity, the term months earn the fixed rate and the days past maturity
                ' earn the demand rate. Example: 10000 at 3 for 12 months gives 300, plus 40 extra
                ' days at 0.35 = 3.89, so 303.89 in total.
                If shijian >= _depositTerm * 30 Then
                    TextCunLixi.Text = CStr(Math.Round(base * lilv * _depositTerm / 1200 + base * year1 * (shijian - _depositTerm * 30) / 36000, 2))
                Else
                    TextCunLixi.Text = CStr(Math.Round(base * year1 * shijian / 36000, 2))
                End If
                TextCunXiSui.Text = CStr(Math.Round(CDbl(TextCunLixi.Text) * shuilv, 2))
                TextCunLixiS.Text = CStr(CDbl(TextCunLixi.Text) - CDbl(TextCunXiSui.Text))
                TextCunHe.Text = CStr(base + CDbl(TextCunLixiS.Text))
                Y_n = "☆  您在" & CStr(year2) & "年" & CStr(month) & "月" & CStr(S_day) & "日存入整存整取" & ComboCunN.Text & "期储蓄" & TextCunE.Text & "元，到期时间为" & CStr(_maturityDate.Year) & "年" & CStr(_maturityDate.Month) & "月" & CStr(_maturityDate.Day) & "日，在" & CStr(S_year) & "年" & CStr(S_month) & "月" & CStr(scale) & "日取款时应得利息为" & TextCunLixiS.Text & "元"

            Case "零存整取"
                If (shijian < _depositTerm * 30) Then
                    ' The deposits made so far are n = shijian\30 + 1. The cumulative product is
                    ' base*n*(n+1)/2. Example: 75 days gives n = 3, TextCunJie = 3*base and
                    ' TextCunLei = 6*base, with 15 leftover days.
                    TextCunJie.Text = CStr(base * (shijian \ 30 + 1)) '月存额与累计积数
                    TextCunLei.Text = CStr(base * (shijian \ 30 + 1) * (shijian \ 30 + 2) / 2)
                    ' The leftover days earn demand interest on the cumulative product, and the
                    ' completed months earn year1*base*n*(n-1)/2/1200.
                    TextCunLixi.Text = CStr(Math.Round(CDbl(TextCunLei.Text) * year1 * (shijian Mod 30) / 36000 + year1 * base * (shijian \ 30 + 1) * (shijian \ 30) / 2400, 2))
                Else
                    TextCunJie.Text = CStr(base * _depositTerm)
                    ' At maturity the product covers all T months: base 100 with T 12 gives 7800,
                    ' and at 2.5 that is 7800*2.5/1200 = 16.25. The total deposited then earns the
                    ' demand rate for the days past maturity.
                    TextCunLei.Text = CStr(base * _depositTerm * (_depositTerm + 1) / 2)
                    TextCunLixi.Text = CStr(Math.Round(CDbl(TextCunLei.Text) * lilv / 1200 + CDbl(TextCunJie.Text) * (shijian - _depositTerm * 30) * year1 / 36000, 2))
                End If
                TextCunXiSui.Text = CStr(Math.Round(CDbl(TextCunLixi.Text) * shuilv, 2))
                TextCunLixiS.Text = CStr(CDbl(TextCunLixi.Text) - CDbl(TextCunXiSui.Text))
                ' The total is what was deposited plus net interest, not the single monthly amount
                ' in base.
                TextCunHe.Text = CStr(CDbl(TextCunJie.Text) + CDbl(TextCunLixiS.Text))
                Y_n = "☆  您在" & CStr(year2) & "年" & CStr(month) & "月" & CStr(S_day) & "日存入零存整取" & ComboCunN.Text & "期储蓄，月存额为" & TextCunE.Text & "元，到期时间为" & CStr(_maturityDate.Year) & "年" & CStr(_maturityDate.Month) & "月" & CStr(_maturityDate.Day) & "日，在" & CStr(S_year) & "年" & CStr(S_month) & "月" & CStr(scale) & "日取款时应得利息为" & TextCunLixiS.Text & "元"

            Case "存本取息"
                ' In this branch the value of TextCunHL acts as a period length in months. The
                ' term must divide evenly by it, otherwise the handler exits with no output.
                If (_depositTerm Mod CDbl(TextCunHL.Text) <> 0) Then Exit Sub
                ' Interest for one period is base*year1*lilv/1200. Example: 10000 with 3-month
                ' periods at 2.4 gives 60 per period.
                TextCunJie.Text = CStr(Math.Round(base * year1 * lilv / 1200, 2))  '每期支取利息
                TextCunLei.Text = CStr(Math.Round(CDbl(TextCunJie.Text) * shuilv, 2)) '每期税额
                ' Before maturity the gross and tax boxes show 0, and the net is day interest at
                ' the InterestRateH setting multiplied by 0.8.
                If (shijian < _depositTerm * 30) Then  '没有放够时间
                    TextCunLixi.Text = "0"
                    TextCunXiSui.Text = "0"
                    TextCunLixiS.Text = CStr(Math.Round(base * My.Settings.InterestRateH * shijian / 36000 * 0.8, 2))
                Else
                    TextCunLixi.Text = CStr(Math.Round(base * My.Settings.InterestRateH * (shijian - _depositTerm * 30) / 36000 * 0.8, 2))  '这里实际上是到期后的利息。
                    TextCunXiSui.Text = CStr(Math.Round(CDbl(TextCunLixi.Text) * shuilv, 2))
                    ' The net interest per period is multiplied by the number of periods,
                    ' _depositTerm/year1 (12/3 = 4 in the example), and then the net post-maturity
                    ' interest is added.
                    TextCunLixiS.Text = CStr((CDbl(TextCunJie.Text) - CDbl(TextCunLei.Text)) * (_depositTerm / year1) + CDbl(TextCunLixi.Text) - CDbl(TextCunXiSui.Text))
                End If

                TextCunHe.Text = CStr(base + CDbl(TextCunLixiS.Text))
                Y_n = "☆  您在" & CStr(year2) & "年" & CStr(month) & "月" & CStr(S_day) & "日存入存本取息" & ComboCunN.Text & "期储蓄" & TextCunE.Text & "元，到期时间为" & CStr(_maturityDate.Year) & "年" & CStr(_maturityDate.Month) & "月" & CStr(_maturityDate.Day) & "日，每期支取利息" & TextCunJie.Text & "元，在" & CStr(S_year) & "年" & CStr(S_month) & "月" & CStr(scale) & "日取款时应得利息总和为" & TextCunLixiS.Text & "元"

            Case "教育储蓄"
                If (shijian < _depositTerm * 30) Then
                    TextCunJie.Text = CStr(base * (shijian \ 30 + 1)) '月存额与累计积数
                    TextCunLei.Text = CStr(base * (shijian \ 30 + 1) * (shijian \ 30 + 2) / 2)
                    TextCunLixi.Text = CStr(Math.Round(CDbl(TextCunLei.Text) * year1 * (shijian Mod 30) / 36000 + year1 * base * (shijian \ 30 + 1) * (shijian \ 30) / 2400, 2))
                Else
                    TextCunJie.Text = CStr(base * _depositTerm)
                    TextCunLei.Text = CStr(base * _depositTerm * (_depositTerm + 1) / 2)
                    TextCunLixi.Text = CStr(Math.Round(CDbl(TextCunLei.Text) * lilv / 1200 + CDbl(TextCunJie.Text) * (shijian - _depositTerm * 30) * year1 / 36000, 2))
                End If
                ' Education savings uses the same interest formulas as the branch above, but
                ' records no tax, so net interest equals gross.
                TextCunXiSui.Text = "0"
                TextCunLixiS.Text = TextCunLixi.Text
                TextCunHe.Text = CStr(CDbl(TextCunJie.Text) + CDbl(TextCunLixiS.Text))
                Y_n = "☆  您在" & CStr(year2) & "年" & CStr(month) & "月" & CStr(S_day) & "日存入教育储蓄" & ComboCunN.Text & "期，月存额为" & TextCunE.Text & "元，到期时间为" & CStr(_maturityDate.Year) & "年" & CStr(_maturityDate.Month) & "月" & CStr(_maturityDate.Day) & "日，在" & CStr(S_year) & "年" & CStr(S_month) & "月" & CStr(scale) & "日取款时应得利息为" & TextCunLixiS.Text & "元"
        End Select
        ' If no radio button is checked, _answer.RealPart keeps its previous value.
        If RadioCunHe.Checked = True Then
            _answer.RealPart = TextCunHe.Text
        ElseIf RadioCunLixiS.Checked = True Then
            _answer.RealPart = TextCunLixiS.Text
        ElseIf RadioCunXiSui.Checked = True Then
            _answer.RealPart = TextCunXiSui.Text
        ElseIf RadioCunLixi.Checked = True Then
            _answer.RealPart = TextCunLixi.Text
        End If
        ' The newest summary goes on top of the earlier ones.
        Text9.Text = Y_n & vbNewLine & Text9.Text
        Exit Sub
L0:
        MsgBox("请填入纯数字！", MsgBoxStyle.Exclamation)

    End Sub
    Private Sub Bjishuandai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bjishuandai.Click
        Dim tb0 As Double
        On Error GoTo L0

        ' If the amount or the rate is not positive, the calculation is skipped, but the selection
        ' below still copies whatever the result boxes hold.
        If (Val(TBdaikuan.Text) > 0 And Val(TBlilv.Text) > 0) Then
            ' The rounded amount and rate are written back so that every later Val reads the same
            ' values.
            TBdaikuan.Text = CStr(Math.Round(Val(TBdaikuan.Text))) '将贷款金额保留整数
            TBlilv.Text = CStr(Math.Round(Val(TBlilv.Text), 2))
            ' The annual percentage becomes a monthly rate: 6 becomes 0.005.
            Dim shfu = Val(TBlilv.Text) / 1200
            ' The month index NumYue is clamped to the loan's total number of months.
            If NumYue.Value > Numnian.Value * 12 Then NumYue.Value = Numnian.Value * 12
            If EqualInterestRadio.Checked = True Then
                ' The equal-payment formula is P*r*(1+r)^n/((1+r)^n-1), where n is the number of
                ' months.
                MonthlyPaymentTextBox.Text = CStr(Math.Round(Val(TBdaikuan.Text) * shfu * (1 + shfu) ^ (Numnian.Value * 12) / ((1 + shfu) ^ (Numnian.Value * 12) - 1), 4))
                TotalRepaymentTextBox.Text = CStr(Math.Round(Val(MonthlyPaymentTextBox.Text) * CDbl(Numnian.Value) * 12, 2))
                TotalInterestTextBox.Text = CStr(Val(TotalRepaymentTextBox.Text) - Val(TBdaikuan.Text))
                ' The principal shown is the flat P/n, and the interest shown is the payment minus
                ' that amount. Both are the same whatever NumYue holds.
                MonthlyPrincipalTextBox.Text = CStr(Math.Round(Val(TBdaikuan.Text) / (Numnian.Value * 12), 4))
                MonthlyInterestTextBox.Text = CStr(Val(MonthlyPaymentTextBox.Text) - Val(MonthlyPrincipalTextBox.Text))
            Else
                ' In month m the payment is P/n*(1+(n-m+1)*r). Example: 12000 over 12 months at
                ' 0.005 gives 1060 in month 1 and 1005 in month 12.
                MonthlyPaymentTextBox.Text = CStr(Math.Round((Val(TBdaikuan.Text) / (Numnian.Value * 12)) * (1 + ((Numnian.Value * 12) - (NumYue.Value) + 1) * shfu), 4))
                MonthlyPrincipalTextBox.Text = CStr(Math.Round(Val(TBdaikuan.Text) / (Numnian.Value * 12), 4))
                MonthlyInterestTextBox.Text = CStr(Val(MonthlyPaymentTextBox.Text) - Val(MonthlyPrincipalTextBox.Text))
                ' This sums every month's rounded payment. tb0 starts at 0 on each click, and in
                ' the example the sum is 12390, so the interest is 390.
                For x As Integer = 1 To CInt(Numnian.Value * 12)
                    tb0 = tb0 + Math.Round(Val(TBdaikuan.Text) / (Numnian.Value * 12) * (1 + ((Numnian.Value * 12 - x + 1)) * shfu), 4)
                Next
                TotalRepaymentTextBox.Text = CStr(Math.Round(tb0, 2))
                TotalInterestTextBox.Text = CStr(Val(TotalRepaymentTextBox.Text) - Val(TBdaikuan.Text))
            End If
        End If
        If RBDaimei.Checked = True Then
            _answer.RealPart = MonthlyPaymentTextBox.Text
        ElseIf RBDaiben.Checked = True Then
            _answer.RealPart = MonthlyPrincipalTextBox.Text
        ElseIf (MonthlyInterestRadio.Checked = True) Then
            _answer.RealPart = MonthlyInterestTextBox.Text
        ElseIf RBDaixiz.Checked = True Then
            _answer.RealPart = TotalInterestTextBox.Text
        Else
            ' When none of the other radio buttons is checked, total repayment is used.
            _answer.RealPart = TotalRepaymentTextBox.Text
        End If

        Exit Sub
L0:
        MsgBox("错误！", MsgBoxStyle.Exclamation)
    End Sub
    Private Sub Bqingchudai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bqingchudai.Click
        ' Only the amount and the result boxes are cleared. The rate, the term fields and the
        ' radio buttons keep their values.
        TBdaikuan.Text = ""
        MonthlyPaymentTextBox.Text = ""
        MonthlyPrincipalTextBox.Text = ""
        MonthlyInterestTextBox.Text = ""
        TotalInterestTextBox.Text = ""
        TotalRepaymentTextBox.Text = ""
    End Sub

End Class
