' Computes personal income tax on a tax tab and configures a deposit calculator on the same form,
' with System.Math imported for Abs. The tax button first rewrites every input box with a cleaned
' non-negative number. It then applies a separate bracket or flat-rate rule to each income
' category and writes the total tax and after-tax income back to text boxes. One of those two
' results is copied into _answer.RealPart according to RadioShui1. A summary sentence is added to
' the top of Text9. Changing the deposit-type combo relabels and enables the deposit fields, loads
' the matching term list and then calls UpdateDepositTerm.
Imports System.Math
Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    ''--基本计算--
    ''存款变量

    ''--小工具--

    Private Sub ButtonShui_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShui.Click
        ' Any runtime error anywhere in the body jumps to ErrorHandler, which only shows a
        ' message, so boxes already rewritten keep their new values.
        On Error GoTo ErrorHandler
        ' Val reads only the leading numeric part of the text, so "12abc" becomes 12, an empty box
        ' becomes 0 and "-300" becomes 300 after Abs. Writing the result back means every later
        ' Val call reads the cleaned value.
        TextShui.Text = Abs(Val(TextShui.Text))
        TextShui1.Text = Abs(Val(TextShui1.Text))
        TextShui2.Text = Abs(Val(TextShui2.Text))
        TextShui3.Text = Abs(Val(TextShui3.Text))
        TextShui4.Text = Abs(Val(TextShui4.Text))
        TextShui5.Text = Abs(Val(TextShui5.Text))
        TextShui6.Text = Abs(Val(TextShui6.Text))
        TextShui7.Text = Abs(Val(TextShui7.Text))
        TextShui8.Text = Abs(Val(TextShui8.Text))
        TextShui9.Text = Abs(Val(TextShui9.Text))
        Dim jcs As Double
        jcs = Val(TextShui.Text)
        Dim gz As Double
        Dim gzds As Double
        Dim cbc As Double
        Dim gg As Double
        Dim lhbc As Double
        Dim txqsy As Double
        Dim cczl As Double
        Dim qtsd As Double
        Dim qts As Double
        Dim cbcs As Double
        Dim ggs As Double
        Dim lhbcs As Double
        Dim txqsys As Double
        Dim cczls As Double
        Dim qtsds As Double
        Dim qtss As Double
        Dim gzcbbz As String
        Dim cbcbz As String
        Dim ggbz As String
        Dim lhbcbz As String
        Dim txqsybz As String
        Dim cczlbz As String
        Dim qtsdbz As String
        Dim lxbz As String
        Dim orbz As String
        gz = Val(TextShui1.Text)
        ' The income over the deduction jcs is taxed progressively, and each added constant is the
        ' full tax of the lower brackets: 25 = 500×0.05, 175 = 25 + 1500×0.1, 625 = 175 +
        ' 3000×0.15, and so on up to 29625. With jcs 2000 and gz 4000, the excess is 2000, giving
        ' (4000−2000−500)×0.1+25 = 175.
        If gz <= jcs Then
            gzds = 0
        ElseIf gz <= jcs + 500 Then
            gzds = (gz - jcs) * 0.05
        ElseIf gz <= jcs + 2000 Then
            gzds = (gz - jcs - 500) * 0.1 + 25
        ElseIf gz <= jcs + 5000 Then
            gzds = (gz - jcs - 2000) * 0.15 + 175
        ElseIf gz <= jcs + 20000 Then
            gzds = (gz - jcs - 5000) * 0.2 + 625
        ElseIf gz <= jcs + 40000 Then
            gzds = (gz - jcs - 20000) * 0.25 + 3625
        ElseIf gz <= jcs + 60000 Then
            gzds = (gz - jcs - 40000) * 0.3 + 8625
        ElseIf gz <= jcs + 80000 Then
            gzds = (gz - jcs - 60000) * 0.35 + 14625
        ElseIf gz <= jcs + 100000 Then
            gzds = (gz - jcs - 80000) * 0.4 + 21625
        Else
            gzds = (gz - jcs - 100000) * 0.45 + 29625
        End If

        cbc = Val(TextShui2.Text)

        ' No deduction is subtracted here, and the constants again accumulate the lower brackets:
        ' 250, then 750 = 250 + 5000×0.1, then 4750, then 10750. For example, cbc 12000 gives
        ' (12000−10000)×0.2+750 = 1150.
        If cbc <= 5000 Then
            cbcs = cbc * 0.05
        ElseIf cbc <= 10000 Then
            cbcs = (cbc - 5000) * 0.1 + 250
        ElseIf cbc <= 30000 Then
            cbcs = (cbc - 10000) * 0.2 + 750
        ElseIf cbc <= 50000 Then
            cbcs = (cbc - 30000) * 0.3 + 4750
        Else
            cbcs = (cbc - 50000) * 0.35 + 10750
        End If
        gg = Val(TextShui3.Text)

        ' Uses the same bracket table as cbc but on TextShui3's amount.
        If gg <= 5000 Then
            ggs = gg * 0.05
        ElseIf gg <= 10000 Then
            ggs = (gg - 5000) * 0.1 + 250
        ElseIf gg <= 30000 Then
            ggs = (gg - 10000) * 0.2 + 750
        ElseIf gg <= 50000 Then
            ggs = (gg - 30000) * 0.3 + 4750
        Else
            ggs = (gg - 50000) * 0.35 + 10750
        End If
        lhbc = Val(TextShui4.Text)

        ' Amounts up to 800 are untaxed. Up to 4000, 800 is deducted, then 20% is taken and the
        ' result is multiplied by 0.7. Above 4000, 80% of the amount is taxed the same way. Both
        ' formulas give 448 at 4000, so the tax does not jump at that boundary. For example, 5000
        ' gives 5000×0.8×0.2×0.7 = 560.
        If lhbc <= 800 Then
            lhbcs = 0
        ElseIf lhbc <= 4000 Then
            lhbcs = (lhbc - 800) * 0.2 * 0.7
        Else
            lhbcs = lhbc * 0.8 * 0.2 * 0.7
        End If
        txqsy = Val(TextShui5.Text)

        ' Same thresholds as lhbc but without the 0.7 factor. For example, 3000 gives
        ' (3000−800)×0.2 = 440.
        If txqsy <= 800 Then
            txqsys = 0
        ElseIf txqsy <= 4000 Then
            txqsys = (txqsy - 800) * 0.2
        Else
            txqsys = txqsy * 0.8 * 0.2
        End If
        ' Same 800/4000 rule as txqsy, applied to TextShui6.
        cczl = Val(TextShui6.Text)

        If cczl <= 800 Then
            cczls = 0
        ElseIf cczl <= 4000 Then
            cczls = (cczl - 800) * 0.2
        Else
            cczls = cczl * 0.8 * 0.2
        End If
        ' Same 800/4000 rule again, applied to TextShui7.
        qtsd = Val(TextShui7.Text)

        If qtsd <= 800 Then
            qtsds = 0
        ElseIf qtsd <= 4000 Then
            qtsds = (qtsd - 800) * 0.2
        Else
            qtsds = qtsd * 0.8 * 0.2
        End If
        ' TextShui8 and TextShui9 are summed and taxed at a flat 20%, with no threshold or
        ' deduction.
        qts = Val(TextShui8.Text) + Val(TextShui9.Text)

        qtss = qts * 0.2
        ' Str puts a leading space before non-negative numbers, so TextShui0 holds text such as "
        ' 175".
        TextShui0.Text = Str(gzds + cbcs + ggs + lhbcs + txqsys + cczls + qtsds + qtss)
        ' After-tax income is the sum of the nine income boxes minus the total tax read back from
        ' TextShui0. The deduction box TextShui is not part of the sum.
        TextShuiHou.Text = Str(Val(TextShui1.Text) + Val(TextShui2.Text) + Val(TextShui3.Text) + Val(TextShui4.Text) + Val(TextShui5.Text) + Val(TextShui6.Text) + Val(TextShui7.Text) + Val(TextShui8.Text) + Val(TextShui9.Text) - Val(TextShui0.Text))
        ' RadioShui1 decides whether the tax or the after-tax income is passed on as the answer.
        If RadioShui1.Checked = True Then
            _answer.RealPart = TextShui0.Text
        Else
            _answer.RealPart = TextShuiHou.Text
        End If
        If TextShui0.Text <> "" Then
            ' Each category appears in the summary only when its amount is positive, so zero
            ' fields add an empty string.
            If Val(TextShui1.Text) > 0 Then gzcbbz = "工资额为 " & TextShui1.Text & " 元，" Else gzcbbz = ""
            If Val(TextShui2.Text) > 0 Then cbcbz = "个体工商户的生产、经营所得为 " & TextShui2.Text & " 元，" Else cbcbz = ""
            If Val(TextShui3.Text) > 0 Then
                ggbz = "承包经营、承租经营所得为 " & TextShui3.Text & " 元，"
            Else
                ggbz = ""
            End If
            If Val(TextShui4.Text) > 0 Then lhbcbz = "稿酬所得为 " & TextShui4.Text & " 元，" Else lhbcbz = ""
            If Val(TextShui5.Text) > 0 Then
                txqsybz = "劳动报酬所得为 " & TextShui5.Text & " 元，"
            Else
                txqsybz = ""
            End If
            If Val(TextShui6.Text) > 0 Then cczlbz = "特许权使用费所得为 " & TextShui6.Text & " 元，" Else cczlbz = ""
            If Val(TextShui7.Text) > 0 Then
                qtsdbz = "财产租赁所得为 " & TextShui7.Text & " 元，"
            Else
                qtsdbz = ""
            End If
            If Val(TextShui8.Text) > 0 Then
                lxbz = "利息、股息、红利所得为 " & TextShui8.Text & " 元，"
            Else
                lxbz = ""
            End If
            If Val(TextShui9.Text) > 0 Then
                orbz = "偶然所得为 " & TextShui9.Text & " 元，"
            Else
                orbz = ""
            End If
            ' The new sentence is placed above the existing Text9 content, so the box keeps a
            ' history with the newest result first.
            Text9.Text = "您的" & gzcbbz & cbcbz & ggbz & lhbcbz & txqsybz & cczlbz & qtsdbz & lxbz & orbz & "应交纳个人所得税 " & TextShui0.Text & " 元，税后收入 " & TextShuiHou.Text & vbCrLf & Text9.Text
        End If
        ' Prevents normal execution from falling through into the error message.
        Exit Sub
ErrorHandler:
        MsgBox("请填入纯数字！", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Only the nine income boxes and the tax total are blanked. The deduction TextShui, the
    ''' after-tax TextShuiHou and the Text9 history keep their contents.
    ''' </summary>
    Private Sub ButtonSClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSClear.Click
        TextShui1.Text = ""
        TextShui2.Text = ""
        TextShui3.Text = ""
        TextShui4.Text = ""
        TextShui5.Text = ""
        TextShui6.Text = ""
        TextShui7.Text = ""
        TextShui8.Text = ""
        TextShui9.Text = ""
        TextShui0.Text = ""
    End Sub


    ''--选项菜单--
    Private Sub PrecisionUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrecisionUpDown.ValueChanged
        ' NumericUpDown.Value is a Decimal, so it is converted to Int32 before being stored in
        ' RoundUpDigits.
        My.Settings.RoundUpDigits = Convert.ToInt32(PrecisionUpDown.Value)
    End Sub


    Private Sub ComboCun_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboCun.TextChanged
        ' Matching uses the combo's exact text. Any other text, including partly typed text, falls
        ' to Case Else, which disables the term combo and sets the rate to "0".
        Select Case ComboCun.Text
            Case "活期储蓄"
                ComboCunN.Text = ""
                ComboCunN.Enabled = False
                TextCunJie.Enabled = False
                TextCunLei.Enabled = False
                LabelCunE.Text = "存入金额："
                LabelCunHL.Text = "活期利率："
                RadioCunLixi.Text = "存款利息："
                RadioCunXiSui.Text = "利 息 税："
                ' These two types have no term choice, so both rate boxes are filled from the same
                ' setting.
                TextCunLilv.Text = My.Settings.InterestRateH
                TextCunHL.Text = My.Settings.InterestRateH
            Case "定活两便"
                ComboCunN.Text = ""
                ComboCunN.Enabled = False
                TextCunJie.Enabled = False
                TextCunLei.Enabled = False
                LabelCunE.Text = "存入金额："
                LabelCunHL.Text = "活期利率："
                RadioCunLixi.Text = "存款利息："
                RadioCunXiSui.Text = "利 息 税："
                TextCunLilv.Text = My.Settings.InterestRateH
                TextCunHL.Text = My.Settings.InterestRateH
            Case "通知存款"
                ComboCunN.Enabled = True
                ' The default term text is set before the item list is replaced. UpdateDepositTerm
                ' is called only after both the text and the list are in place.
                ComboCunN.Text = "一天"
                ComboCunN.Items.Clear()
                ComboCunN.Items.AddRange(NoticePeriods)

                TextCunJie.Enabled = False
                TextCunLei.Enabled = False
                LabelCunE.Text = "存入金额："
                LabelCunHL.Text = "活期利率："
                RadioCunLixi.Text = "存款利息："
                RadioCunXiSui.Text = "利 息 税："
                TextCunHL.Text = My.Settings.InterestRateH
                UpdateDepositTerm()
            Case "整存整取"
                ComboCunN.Enabled = True
                ComboCunN.Text = "一年"
                ComboCunN.Items.Clear()
                ComboCunN.Items.AddRange(FixedTermPeriods)
                TextCunJie.Enabled = False
                TextCunLei.Enabled = False
                LabelCunE.Text = "存入金额："
                LabelCunHL.Text = "活期利率："
                RadioCunLixi.Text = "存款利息："
                RadioCunXiSui.Text = "利 息 税："
                TextCunHL.Text = My.Settings.InterestRateH
                UpdateDepositTerm()
            ' The balance and accumulated-product fields are enabled only for this type and the
            ' two that follow.
            Case "零存整取"
                ComboCunN.Enabled = True
                ComboCunN.Text = "一年"
                ComboCunN.Items.Clear()
                ComboCunN.Items.AddRange(RecurringPeriods)
                TextCunJie.Enabled = True
                TextCunLei.Enabled = True
                LabelCunE.Text = "月存金额："
                LabelCunJie.Text = "结存金额："
                LabelCunLei.Text = "累计积数："
                LabelCunHL.Text = "活期利率："
                RadioCunLixi.Text = "存款利息："
                RadioCunXiSui.Text = "利 息 税："
                TextCunHL.Text = My.Settings.InterestRateH
                UpdateDepositTerm()
            ' For this type the same controls are reused with different meanings, such as
            ' per-period interest and per-period tax.
            Case "存本取息"
                ComboCunN.Enabled = True
                ComboCunN.Text = "一年"
                ComboCunN.Items.Clear()
                ComboCunN.Items.AddRange(RecurringPeriods)
                TextCunJie.Enabled = True
                TextCunLei.Enabled = True
                LabelCunE.Text = "存入金额："
                LabelCunLei.Text = "每期支息："
                LabelCunJie.Text = "每期利息税："
                LabelCunHL.Text = "取息期(月)："
                RadioCunLixi.Text = "逾期利息："
                RadioCunXiSui.Text = "逾期利息税："
                ' TextCunHL holds a count of months here, labelled by LabelCunHL, instead of a
                ' rate from settings.
                TextCunHL.Text = "3"
                UpdateDepositTerm()
            ' This type shares the recurring-deposit layout but loads its own term list,
            ' EducationPeriods.
            Case "教育储蓄"
                ComboCunN.Enabled = True
                ComboCunN.Text = "一年"
                ComboCunN.Items.Clear()
                ComboCunN.Items.AddRange(EducationPeriods)
                TextCunJie.Enabled = True
                TextCunLei.Enabled = True
                LabelCunE.Text = "月存金额："
                LabelCunJie.Text = "结存金额："
                LabelCunLei.Text = "累计积数："
                LabelCunHL.Text = "活期利率："
                RadioCunLixi.Text = "存款利息："
                RadioCunXiSui.Text = "利 息 税："
                TextCunHL.Text = My.Settings.InterestRateH
                UpdateDepositTerm()
            Case Else
                ComboCunN.Enabled = False
                TextCunLilv.Text = "0"
        End Select
    End Sub


End Class
