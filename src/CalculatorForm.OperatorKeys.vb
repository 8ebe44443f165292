' Handles mouse input for the calculator's operator and function keys. Each key shows the kuang2
' image while pressed, kuang while hovered and the null image once the pointer leaves. A press
' either appends a token to the input box Text1 or acts on the history box Text9. Three check
' boxes steer a press: Check1 acts as a one-shot alternate key that picks a second token, CheckCun
' turns a function key or the decimal point into a save or listing action, and Optionshi, when
' checked, selects real-number mode, outside which most function keys insert nothing. The equals
' key and the Enter key in Text1 pass the text through NormalizeExpression, treat "Errh" as a
' malformed expression, hand the rest to Evaluate, write the answer to Text2 and put a new line at
' the top of Text9.
Partial Friend Class CalculatorForm
    Inherits System.Windows.Forms.Form

#Region "事件"
    ''' <summary>
    ''' Three modes: with Check1 set, the modal DialogBds is shown to pick a stored expression; with
    ''' CheckCun set, the ten saved formulas are listed in the history; otherwise a decimal point is
    ''' appended. Check1 wins if both are set, and only the flag of the branch taken is cleared.
    ''' </summary>
    Private Sub Com_dian_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_dian.MouseDown
        Com_dian.Image = My.Resources.kuang2
        If Check1.Checked = True Then
            DialogBds.ShowDialog()
            ' Expression is a form field that the save handlers and the Enter key also write, so
            ' the text loaded here is whatever it holds once the dialog closes; an empty value
            ' leaves Text1 unchanged.
            If Expression <> "" Then Text1.Text = Expression
            Check1.Checked = False
        ElseIf CheckCun.Checked = True Then
            ' Builds one line per slot, [0] through [9], from the Formula0 to Formula9 settings
            ' and places them above the existing history, so slot 0 ends up on the first line of
            ' Text9.
            Text9.Text = "[0]" & My.Settings.Formula0 & vbCrLf & "[1]" & My.Settings.Formula1 & vbCrLf & "[2]" & My.Settings.Formula2 & vbCrLf & "[3]" & My.Settings.Formula3 & vbCrLf & "[4]" & My.Settings.Formula4 & vbCrLf & "[5]" & My.Settings.Formula5 & vbCrLf & "[6]" & My.Settings.Formula6 & vbCrLf & "[7]" & My.Settings.Formula7 & vbCrLf & "[8]" & My.Settings.Formula8 & vbCrLf & "[9]" & My.Settings.Formula9 & vbCrLf & Text9.Text
            CheckCun.Checked = False
        Else
            Text1.Text &= "."
        End If
        ' Select only moves focus to Check1 and does not change its Checked state, which each
        ' branch above clears where needed.
        Check1.Select()
    End Sub

    Private Sub Com_dian_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_dian.MouseLeave
        Com_dian.Image = My.Resources.null
    End Sub

    ''' <summary>
    ''' Hover text names the key's primary action and, after the ↑ mark, the alternative that Check1
    ''' selects.
    ''' </summary>
    Private Sub Com_dian_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_dian.MouseMove
        Com_dian.Image = My.Resources.kuang
        LabelHelp.Text = " 小数点（.）；↑通过列表载入已存储的表达式（Shift+.）"
    End Sub

    ''' <summary>
    ''' Works only in real mode; in complex mode a press changes nothing and both flags stay as they
    ''' were. Check1 picks fe over fa, and CheckCun turns the press from typing the name into saving
    ''' the current input as that function's body: Check1 with CheckCun saves fe, CheckCun alone
    ''' saves fa, Check1 alone types fe, and neither types fa.
    ''' </summary>
    Private Sub FunctionFaButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FunctionFaButton.MouseDown
        FunctionFaButton.Image = My.Resources.kuang2
        If Optionshi.Checked Then
            If Check1.Checked = True Then
                If CheckCun.Checked = True Then
                    ' Normalizes with the second argument True, where the evaluate paths pass
                    ' False, then folds both ASCII x and full-width ｘ into upper-case X, so "2x+ｘ"
                    ' is stored with X in both places.
                    Expression = NormalizeExpression(Text1.Text, True)
                    Expression = Expression.Replace("x", "X")
                    Expression = Expression.Replace("ｘ", "X")
                    ' A blank or "Errh" result saves nothing and writes no history line, but
                    ' CheckCun is still cleared below, so the save mode is used up either way.
                    If Expression <> "" And Expression <> "Errh" Then
                        ' The fixed prefix "0<∞$" is stored in front of the body in the setting;
                        ' the history line shows the body without it.
                        My.Settings.CustomFunctionE = "0<∞$" & Expression
                        Text9.Text = "保存自定义函数fe(x)= " & Expression & vbCrLf & Text9.Text
                    End If
                    CheckCun.Checked = False
                Else
                    Text1.Text &= "fe"
                End If
                ' Check1 is cleared only in this branch, because the fa branch runs only when it
                ' was not set.
                Check1.Checked = False
            Else
                If CheckCun.Checked = True Then
                    Expression = NormalizeExpression(Text1.Text, True)
                    Expression = Expression.Replace("x", "X")
                    Expression = Expression.Replace("ｘ", "X")
                    If Expression <> "" And Expression <> "Errh" Then
                        ' The fa body is kept in the CotangentFunction setting, whose display name
                        ' CotangentFunctionName feeds the hover text below.
                        My.Settings.CotangentFunction = "0<∞$" & Expression
                        Text9.Text = "保存自定义函数fa(x)= " & Expression & vbCrLf & Text9.Text
                    End If
                    CheckCun.Checked = False
                Else
                    Text1.Text &= "fa"
                End If
            End If
        End If
        Check1.Select()
    End Sub

    Private Sub FunctionFaButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FunctionFaButton.MouseLeave
        FunctionFaButton.Image = My.Resources.null
    End Sub

    Private Sub FunctionFaButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FunctionFaButton.MouseMove
        FunctionFaButton.Image = My.Resources.kuang
        ' The names shown come from settings: the primary function first, then the Check1
        ' alternative after the arrow.
        LabelHelp.Text = " " & My.Settings.CotangentFunctionName & "，↑" & My.Settings.CustomFunctionEName
    End Sub

    ''' <summary>
    ''' Follows the same layout as the fa key, with fh as the Check1 alternative stored in
    ''' CustomFunctionH and fd as the primary stored in SignFunction.
    ''' </summary>
    Private Sub FunctionFdButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FunctionFdButton.MouseDown
        FunctionFdButton.Image = My.Resources.kuang2
        If Optionshi.Checked Then
            If Check1.Checked = True Then
                If CheckCun.Checked = True Then
                    Expression = NormalizeExpression(Text1.Text, True)
                    Expression = Expression.Replace("x", "X")
                    Expression = Expression.Replace("ｘ", "X")
                    If Expression <> "" And Expression <> "Errh" Then
                        My.Settings.CustomFunctionH = "0<∞$" & Expression
                        Text9.Text = "保存自定义函数fh(x)= " & Expression & vbCrLf & Text9.Text
                    End If
                    CheckCun.Checked = False
                Else
                    Text1.Text &= "fh"
                End If
                Check1.Checked = False
            Else
                If CheckCun.Checked = True Then
                    Expression = NormalizeExpression(Text1.Text, True)
                    Expression = Expression.Replace("x", "X")
                    Expression = Expression.Replace("ｘ", "X")
                    If Expression <> "" And Expression <> "Errh" Then
                        ' The fd body lives in the SignFunction setting, which is shown under
                        ' SignFunctionName in the hover text.
                        My.Settings.SignFunction = "0<∞$" & Expression
                        Text9.Text = "保存自定义函数fd(x)= " & Expression & vbCrLf & Text9.Text
                    End If
                    CheckCun.Checked = False
                Else
                    Text1.Text &= "fd"
                End If
            End If
        End If
        Check1.Select()
    End Sub
    Private Sub FunctionFdButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FunctionFdButton.MouseLeave
        FunctionFdButton.Image = My.Resources.null
    End Sub

    Private Sub FunctionFdButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FunctionFdButton.MouseMove
        FunctionFdButton.Image = My.Resources.kuang
        LabelHelp.Text = " " & My.Settings.SignFunctionName & "，↑" & My.Settings.CustomFunctionHName
    End Sub

    ''' <summary>
    ''' The plus is padded with spaces except at the start of the input or straight after "(", where
    ''' it acts as a sign: an empty input gives "+", "(" gives "(+", and "3" gives "3 + ". Check1 is
    ''' cleared even though it selects no alternative here.
    ''' </summary>
    Private Sub AddButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AddButton.MouseDown
        AddButton.Image = My.Resources.kuang2
        If Text1.Text = "" Or Strings.Right(Text1.Text, 1) = "(" Then
            Text1.Text &= "+"
        Else
            Text1.Text &= " + "
        End If
        Check1.Select()
        Check1.Checked = False
    End Sub

    Private Sub AddButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddButton.MouseLeave
        AddButton.Image = My.Resources.null
    End Sub

    Private Sub AddButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AddButton.MouseMove
        AddButton.Image = My.Resources.kuang
        LabelHelp.Text = " 加法运算，（+）或（=）"
    End Sub

    Private Sub Com_jian_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_jian.MouseDown
        Com_jian.Image = My.Resources.kuang2
        ' A minus is left unpadded when it starts the input or follows "(", "[", "∑", "∏", "∫",
        ' "→" or "|", where a sum, product or integral bound or body begins and a sign is
        ' expected: "∑1→" gives "∑1→-", while "5" gives "5 - ".
        If Text1.Text = "" Or Strings.Right(Text1.Text, 1) = "(" Or Strings.Right(Text1.Text, 1) = "[" Or Strings.Right(Text1.Text, 1) = "∑" Or Strings.Right(Text1.Text, 1) = "∏" Or Strings.Right(Text1.Text, 1) = "∫" Or Strings.Right(Text1.Text, 1) = "→" Or Strings.Right(Text1.Text, 1) = "|" Then
            Text1.Text &= "-"
        Else
            Text1.Text &= " - "
        End If
        Check1.Select()
        Check1.Checked = False
    End Sub

    Private Sub Com_jian_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_jian.MouseLeave
        Com_jian.Image = My.Resources.null
    End Sub

    Private Sub Com_jian_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_jian.MouseMove
        Com_jian.Image = My.Resources.kuang
        LabelHelp.Text = " 减法运算（-）"
    End Sub

    ''' <summary>
    ''' Real mode only: Check1 gives percent, otherwise factorial. In complex mode nothing is
    ''' appended and Check1 keeps its state.
    ''' </summary>
    Private Sub Com_jiecheng_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_jiecheng.MouseDown

        Com_jiecheng.Image = My.Resources.kuang2
        If Optionshi.Checked Then
            If Check1.Checked = True Then
                Text1.Text &= "%"
                Check1.Checked = False
            Else
                Text1.Text &= "!"
            End If
        End If
        Check1.Select()
    End Sub

    Private Sub Com_jiecheng_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_jiecheng.MouseLeave
        Com_jiecheng.Image = My.Resources.null
    End Sub

    Private Sub Com_jiecheng_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_jiecheng.MouseMove
        Com_jiecheng.Image = My.Resources.kuang
        LabelHelp.Text = " 阶乘（Shift+1）；↑百分比（Shift+5）"
    End Sub

    ''' <summary>
    ''' Real mode only: appends the √ root operator, or the sqr function name when Check1 is set.
    ''' </summary>
    Private Sub Com_kailifang_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_kailifang.MouseDown
        Com_kailifang.Image = My.Resources.kuang2
        If Optionshi.Checked Then
            If Check1.Checked = True Then
                Text1.Text &= "sqr"
                Check1.Checked = False
            Else
                Text1.Text &= "√"
            End If
        End If
        Check1.Select()
    End Sub

    Private Sub Com_kailifang_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_kailifang.MouseLeave
        Com_kailifang.Image = My.Resources.null
    End Sub

    Private Sub Com_kailifang_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_kailifang.MouseMove
        Com_kailifang.Image = My.Resources.kuang
        LabelHelp.Text = " X开Y次方根，省略Y为开平方根，（Y）；↑平方根函数（Q）"
    End Sub

    Private Sub Com_left_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_left.MouseDown
        Com_left.Image = My.Resources.kuang2
        ' Square brackets need both Check1 and real mode; every other case appends a round
        ' bracket, and Check1 is cleared regardless.
        If Check1.Checked = True And Optionshi.Checked Then
            Text1.Text &= "["
        Else
            Text1.Text &= "("
        End If
        Check1.Select()
        Check1.Checked = False
    End Sub

    Private Sub Com_left_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_left.MouseLeave
        Com_left.Image = My.Resources.null
    End Sub

    Private Sub Com_left_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_left.MouseMove
        Com_left.Image = My.Resources.kuang
        LabelHelp.Text = " 左括号（；左方括号[，用于序列求和，序列求积及积分计算"
    End Sub

    Private Sub Com_Sums_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_Sums.MouseDown
        Com_Sums.Image = My.Resources.kuang2
        ' The integral sign is appended only in real mode, but Check1 is cleared in both modes.
        If Optionshi.Checked Then Text1.Text &= "∫"
        Check1.Select()
        Check1.Checked = False
    End Sub

    Private Sub Com_Sums_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_Sums.MouseLeave
        Com_Sums.Image = My.Resources.null
    End Sub

    Private Sub Com_Sums_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_Sums.MouseMove
        Com_Sums.Image = My.Resources.kuang
        LabelHelp.Text = " 定积分计算（Shift+4）：∫下限→上限|分段数[表达式]dx"
    End Sub

    ''' <summary>
    ''' Real mode only: ln by default, lg with Check1.
    ''' </summary>
    Private Sub NaturalLogButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NaturalLogButton.MouseDown
        NaturalLogButton.Image = My.Resources.kuang2
        If Optionshi.Checked Then
            If Check1.Checked = True Then
                Text1.Text &= "lg"
                Check1.Checked = False
            Else
                Text1.Text &= "ln"
            End If
        End If
        Check1.Select()
    End Sub

    Private Sub NaturalLogButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NaturalLogButton.MouseLeave
        NaturalLogButton.Image = My.Resources.null
    End Sub

    Private Sub NaturalLogButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NaturalLogButton.MouseMove
        NaturalLogButton.Image = My.Resources.kuang
        LabelHelp.Text = " 自然对数（L）；↑常用对数（Shift+L）"
    End Sub

    Private Sub PiButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PiButton.MouseDown
        PiButton.Image = My.Resources.kuang2
        ' There is no mode check, so π, or the full-width ｅ with Check1, is appended in both real
        ' and complex mode.
        If Check1.Checked = True Then
            Text1.Text &= "ｅ"
            Check1.Checked = False
        Else
            Text1.Text &= "π"
        End If
        Check1.Select()
    End Sub

    Private Sub PiButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PiButton.MouseLeave
        PiButton.Image = My.Resources.null
    End Sub

    Private Sub PiButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PiButton.MouseMove
        PiButton.Image = My.Resources.kuang
        LabelHelp.Text = " 圆周率π=3.14159265358979（P）；↑自然常数e=2.71828182845905（E）"
    End Sub

    Private Sub RandomButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RandomButton.MouseDown
        RandomButton.Image = My.Resources.kuang2

        ' The Check1 alternative rd is real-mode only, yet Check1 is cleared in either mode; the
        ' plain full-width ｒ token is appended in any mode.
        If Check1.Checked = True Then
            If Optionshi.Checked Then Text1.Text &= "rd"
            Check1.Checked = False
        Else
            Text1.Text &= "ｒ"
        End If
        Check1.Select()
    End Sub

    Private Sub RandomButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RandomButton.MouseLeave
        RandomButton.Image = My.Resources.null
    End Sub

    Private Sub RandomButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RandomButton.MouseMove
        RandomButton.Image = My.Resources.kuang
        LabelHelp.Text = " 随机小数（N）；↑四舍五入到指定位数（Shift+N），小数位数由上边的数值框设定"
    End Sub

    Private Sub Com_right_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_right.MouseDown
        Com_right.Image = My.Resources.kuang2
        ' Mirrors Com_left: "]" only with Check1 in real mode, otherwise ")".
        If Check1.Checked = True And Optionshi.Checked Then
            Text1.Text &= "]"
        Else
            Text1.Text &= ")"
        End If
        Check1.Select()
        Check1.Checked = False
    End Sub

    Private Sub Com_right_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_right.MouseLeave
        Com_right.Image = My.Resources.null
    End Sub

    Private Sub Com_right_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_right.MouseMove
        Com_right.Image = My.Resources.kuang
        LabelHelp.Text = " 右括号）；右方括号]，用于序列求和、序列求积及积分计算"
    End Sub

    ''' <summary>
    ''' Real mode only: hsin with Check1, sin otherwise.
    ''' </summary>
    Private Sub Com_sin_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_sin.MouseDown
        Com_sin.Image = My.Resources.kuang2
        If Optionshi.Checked Then
            If Check1.Checked = True Then
                Text1.Text &= "hsin"
                Check1.Checked = False
            Else
                Text1.Text &= "sin"
            End If
        End If
        Check1.Select()
    End Sub

    Private Sub Com_sin_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_sin.MouseLeave
        Com_sin.Image = My.Resources.null
    End Sub

    Private Sub Com_sin_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_sin.MouseMove
        Com_sin.Image = My.Resources.kuang
        LabelHelp.Text = " 正弦函数（S），↑双曲正弦（H）"
    End Sub

    Private Sub DegreesButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DegreesButton.MouseDown
        DegreesButton.Image = My.Resources.kuang2
        ' Check1 swaps deg for rad; nothing happens outside real mode.
        If Optionshi.Checked Then
            If Check1.Checked = True Then
                Text1.Text &= "rad"
                Check1.Checked = False
            Else
                Text1.Text &= "deg"
            End If
        End If
        Check1.Select()
    End Sub

    Private Sub DegreesButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DegreesButton.MouseLeave
        DegreesButton.Image = My.Resources.null
    End Sub

    Private Sub DegreesButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DegreesButton.MouseMove
        DegreesButton.Image = My.Resources.kuang
        LabelHelp.Text = " 弧度转角度函数（D），↑角度转弧度函数（Shift+D）"
    End Sub

    ''' <summary>
    ''' ∑ by default and ∏ with Check1, both only in real mode; each expects bounds and a bracketed
    ''' body, as the hover text lays out.
    ''' </summary>
    Private Sub Com_sum_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_sum.MouseDown
        Com_sum.Image = My.Resources.kuang2
        If Optionshi.Checked Then
            If Check1.Checked = True Then
                Text1.Text &= "∏"
                Check1.Checked = False
            Else
                Text1.Text &= "∑"
            End If
        End If
        Check1.Select()
    End Sub

    Private Sub Com_sum_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_sum.MouseLeave
        Com_sum.Image = My.Resources.null
    End Sub

    Private Sub Com_sum_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_sum.MouseMove
        Com_sum.Image = My.Resources.kuang
        LabelHelp.Text = " 求和（K），∑下限→上限|步长[表达式]；↑连乘（Shift+K），∏下限→上限|步长[表达式]"
    End Sub

    ''' <summary>
    ''' Real mode only: htan with Check1, tan otherwise.
    ''' </summary>
    Private Sub Com_tan_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_tan.MouseDown
        Com_tan.Image = My.Resources.kuang2
        If Optionshi.Checked Then
            If Check1.Checked = True Then
                Text1.Text &= "htan"
                Check1.Checked = False
            Else
                Text1.Text &= "tan"
            End If
        End If
        Check1.Select()
    End Sub

    Private Sub Com_tan_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_tan.MouseLeave
        Com_tan.Image = My.Resources.null
    End Sub

    Private Sub Com_tan_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_tan.MouseMove
        Com_tan.Image = My.Resources.kuang
        LabelHelp.Text = " 正切函数（T），↑双曲正切（N）"
    End Sub

    Private Sub Com_ejian_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_ejian.MouseDown
        Com_ejian.Image = My.Resources.kuang2
        ' Appends the exponent marker with its minus already attached, so a following digit forms
        ' a negative exponent such as 1.5E-3; neither the mode nor Check1 changes the token.
        Text1.Text &= "E-"
        Check1.Select()
        Check1.Checked = False
    End Sub
    Private Sub Com_ejian_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_ejian.MouseLeave
        Com_ejian.Image = My.Resources.null
    End Sub

    Private Sub Com_ejian_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_ejian.MouseMove
        Com_ejian.Image = My.Resources.kuang
        LabelHelp.Text = " 采用科学计数法输入数值（’），如1.2345E-67表示1.2345*10^(-56)"
    End Sub

    Private Sub ImaginaryUnitButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ImaginaryUnitButton.MouseDown
        ImaginaryUnitButton.Image = My.Resources.kuang2
        ' The same key types the variable as full-width ｘ in real mode and i in complex mode;
        ' Check1 plays no part but is still cleared.
        If Optionshi.Checked Then : Text1.Text &= "ｘ"
        Else : Text1.Text &= "i"
        End If
        Check1.Checked = False
        Check1.Select()
    End Sub

    Private Sub ImaginaryUnitButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImaginaryUnitButton.MouseLeave
        ImaginaryUnitButton.Image = My.Resources.null
    End Sub

    Private Sub ImaginaryUnitButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ImaginaryUnitButton.MouseMove
        ImaginaryUnitButton.Image = My.Resources.kuang
        LabelHelp.Text = " 实数运算状态时为自变量x（X）；复数运算状态时为虚数i（I）"
    End Sub

    ''' <summary>
    ''' Two paths: with CheckDuo set, the raw input goes to BgWorker and CheckDuo is disabled and
    ''' unchecked, so the next press takes the direct path unless CheckDuo is enabled and checked
    ''' again. Otherwise the expression is evaluated here.
    ''' </summary>
    Private Sub Comdeng_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Comdeng.MouseDown
        Comdeng.Image = My.Resources.kuang2
        If CheckDuo.Checked = True Then
            BgWorker.RunWorkerAsync(Text1.Text)
            CheckDuo.Enabled = False
            CheckDuo.Checked = False
        Else
            Dim bd As String
            ' Both x forms become full-width ｘ before normalizing, the opposite of the save path,
            ' which maps them to X. The history entry shows this converted text Ss, not Text1 as
            ' typed.
            Dim Ss As String = Text1.Text.Replace("X", "ｘ")
            Ss = Ss.Replace("x", "ｘ")
            bd = NormalizeExpression(Ss, False)
            ' NormalizeExpression reports a malformed expression as "Errh"; an empty result does
            ' nothing at all.
            If bd = "Errh" Then
                MsgBox("请检查表达式！", MsgBoxStyle.Exclamation)
            ElseIf bd <> "" Then
                If Optionshi.Checked Then
                    ' Real mode passes "0" as the second argument and stores only RealPart, so the
                    ' rest of _answer keeps its earlier value. A "无结果" result is shown in Text2
                    ' but not written to the history.
                    _answer.RealPart = Evaluate(bd, "0")
                    Text2.Text = _answer.RealPart
                    If _answer.RealPart <> "无结果" Then Text9.Text = Ss & " = " & _answer.RealPart & vbCrLf & Text9.Text
                Else
                    ' Complex mode replaces the whole _answer and always logs, since no "无结果"
                    ' check is made on this branch.
                    _answer = Evaluate(bd)
                    Text2.Text = _answer.ToDisplayString()
                    Text9.Text = Ss & " = " & _answer.ToDisplayString() & vbCrLf & Text9.Text
                End If
            End If
        End If
        Check1.Select()
        Check1.Checked = False
    End Sub

    Private Sub Comdeng_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Comdeng.MouseLeave
        Comdeng.Image = My.Resources.null
    End Sub

    Private Sub Comdeng_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Comdeng.MouseMove
        Comdeng.Image = My.Resources.kuang
        LabelHelp.Text = " 计算结果（Enter）"
    End Sub

    ''' <summary>
    ''' Check1 redirects the clear to the history box; otherwise the input is emptied and the result
    ''' box reset to "0". Unlike the other keys, this one does not move focus to Check1.
    ''' </summary>
    Private Sub Img_Ce_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Img_Ce.MouseDown
        Img_Ce.Image = My.Resources.kuang2
        If Check1.Checked = True Then
            Text9.Text = ""
            Check1.Checked = False
        Else
            Text1.Text = ""
            Text2.Text = "0"
        End If
    End Sub

    Private Sub Img_Ce_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Img_Ce.MouseLeave
        Img_Ce.Image = My.Resources.null
    End Sub

    Private Sub Img_Ce_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Img_Ce.MouseMove
        Img_Ce.Image = My.Resources.kuang
        LabelHelp.Text = " 清除（Esc）；↑清除信息栏记录（Ctrl+BackSpace）"
    End Sub

    Private Sub Option1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Option1.MouseMove
        LabelHelp.Text = " 将三角函数的输入值设置为角度，快捷键为Shift+J"
    End Sub

    Private Sub Option2_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Option2.MouseMove
        LabelHelp.Text = " 将三角函数的输入值设置为弧度，快捷键为Shift+J"
    End Sub

    Private Sub Option3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option3.CheckedChanged
        ' PermutationLabel shows P or C depending on which of Option3 and Option8 is checked.
        If Option3.Checked Then PermutationLabel.Text = "P"
    End Sub

    ''' <summary>
    ''' Each handler sets the label only when its own option becomes checked; the event raised by an
    ''' option being unchecked leaves the label alone.
    ''' </summary>
    Private Sub Option8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option8.CheckedChanged
        If Option8.Checked Then PermutationLabel.Text = "C"
    End Sub

    Private Sub Text1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1.GotFocus
        ' With KeyPreview off, the form's own key events stop receiving keystrokes before the
        ' focused control while Text1 has focus.
        Me.KeyPreview = False
    End Sub

    Private Sub Text1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
        ' Either CR or LF counts as Enter. Unlike Comdeng, the x forms are mapped to ｘ after
        ' NormalizeExpression runs, the background worker is never used, and the history entry
        ' copies Text1 and Text2 as they stand.
        If e.KeyChar = vbLf Or e.KeyChar = vbCr Then
            Expression = NormalizeExpression(Text1.Text, False)

            Expression = Expression.Replace("X", "ｘ")
            Expression = Expression.Replace("x", "ｘ")

            If Expression = "Errh" Then
                MsgBox("请检查表达式！", MsgBoxStyle.Exclamation)
            ElseIf Expression <> "" Then
                If Optionshi.Checked Then
                    _answer.RealPart = Evaluate(Expression, "0")
                    Text2.Text = _answer.RealPart
                    If _answer.RealPart <> "无结果" Then Text9.Text = Text1.Text & " = " & Text2.Text & vbCrLf & Text9.Text
                Else
                    _answer = Evaluate(Expression)
                    Text2.Text = _answer.ToDisplayString()
                    Text9.Text = Text1.Text & " = " & Text2.Text & vbCrLf & Text9.Text
                End If
            End If
            ' IsEnters is set on every Enter, including when the expression was empty or rejected.
            IsEnters = True
        End If
    End Sub
#End Region

End Class
