' Routes keyboard input, form startup and the shift key's button-art swap for the calculator form.
' The KeyPress handler turns each typed character into one of five actions: an edit of the
' expression box Text1, a store into or recall from the memories M, U, V and W, a mode toggle, or
' an evaluation on Enter. Results go to Text2, and each evaluation or store is prepended to the
' history box Text9, so the newest entry sits on top. Many keys behave differently depending on
' Optionshi, which is read on every keystroke. Load seeds the memories and _answer that the recall
' and store keys later read. The digit-button handlers share Text1, Text9 and the stored Formula
' settings with the keyboard path.
Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Operators are appended with surrounding spaces but digits, brackets and function names are
    ''' not, so the keys 1, +, 2 build the text "1 + 2".
    ''' </summary>
    Private Sub CalculatorForm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Any runtime error in the Select jumps to label 1, which shows a message box and then
        ' leaves through label 2; GoTo 2 also serves as the plain early exit for keys that do
        ' nothing in the current mode.
        On Error GoTo 1
        Select Case e.KeyChar
            Case "1" : Text1.Text = Text1.Text + "1"
            ' When Optionshi is unchecked, the Else GoTo 2 exits and Text1 is left unchanged; the
            ' same pattern repeats for every mode-gated key below.
            Case "!" : If Optionshi.Checked Then Text1.Text = Text1.Text + "!" Else GoTo 2
            Case "2" : Text1.Text = Text1.Text + "2"
            Case "3" : Text1.Text = Text1.Text + "3"
            Case "#" : If Optionshi.Checked Then Text1.Text = Text1.Text + "]dｘ" Else GoTo 2
            Case "4" : Text1.Text = Text1.Text + "4"
            Case "$" : If Optionshi.Checked Then Text1.Text = Text1.Text + "∫" Else GoTo 2
            Case "5" : Text1.Text = Text1.Text + "5"
            Case "%" : If Optionshi.Checked Then Text1.Text = Text1.Text + "%" Else GoTo 2
            Case "6" : Text1.Text = Text1.Text + "6"
            Case "^" : Text1.Text = Text1.Text + "^"
            Case "7" : Text1.Text = Text1.Text + "7"
            Case "8" : Text1.Text = Text1.Text + "8"
            Case "*" : Text1.Text = Text1.Text + " * "
            Case "9" : Text1.Text = Text1.Text + "9"
            Case "(" : Text1.Text = Text1.Text + "("
            Case "0" : Text1.Text = Text1.Text + "0"
            Case ")" : Text1.Text = Text1.Text + ")"
            Case "[" : If Optionshi.Checked Then Text1.Text = Text1.Text + "[" Else GoTo 2
            Case "]" : If Optionshi.Checked Then Text1.Text = Text1.Text + "]" Else GoTo 2
            Case "-" : Text1.Text = Text1.Text + " - "
            ' Both + and = append the addition token, so = does not evaluate; only Enter does.
            Case "+"c, "="c : Text1.Text = Text1.Text + " + "
            Case "/" : Text1.Text = Text1.Text + " / "
            Case "\" : If Optionshi.Checked Then Text1.Text = Text1.Text + " \ " Else GoTo 2
            Case "|" : If Optionshi.Checked Then Text1.Text = Text1.Text + "|" Else GoTo 2
            Case "." : Text1.Text = Text1.Text + "."
            ' ShowDialog is modal, so Expression is read only after the dialog closes; an empty
            ' value keeps Text1, otherwise Text1 is replaced rather than appended to.
            Case ">" : DialogBds.ShowDialog()
                If Expression = "" Then GoTo 2
                Text1.Text = Expression
            ' Semicolon and apostrophe append exponent markers, so the keys 1, ;, 5 give "1E+5".
            Case ";" : Text1.Text = Text1.Text + "E+"
            Case "'" : Text1.Text = Text1.Text + "E-"
            Case "a" : If Optionshi.Checked Then Text1.Text = Text1.Text + "ａ" Else GoTo 2
            ' In Optionshi mode only the real part of the last answer is inserted; otherwise the
            ' full display string of the answer is.
            Case "A" : If Optionshi.Checked Then Text1.Text = Text1.Text + _answer.RealPart Else Text1.Text = Text1.Text + _answer.ToDisplayString()
            Case "b" : If Optionshi.Checked Then Text1.Text = Text1.Text + "abs" Else GoTo 2
            Case "c" : If Optionshi.Checked Then Text1.Text = Text1.Text + "cos" Else GoTo 2
            Case "C" : If Optionshi.Checked Then Text1.Text = Text1.Text + "acos" Else GoTo 2
            Case "d" : If Optionshi.Checked Then Text1.Text = Text1.Text + "deg" Else GoTo 2
            Case "D" : If Optionshi.Checked Then Text1.Text = Text1.Text + "rad" Else GoTo 2
            Case "e" : Text1.Text = Text1.Text + "ｅ"
            ' Unlike "e", which inserts a symbol, this appends the numeric value of Math.E,
            ' converted to text by the & operator using the current culture's number format.
            Case "E" : Text1.Text = Text1.Text & Math.E
            Case "f" : My.Computer.Clipboard.Clear()
                My.Computer.Clipboard.SetText(_answer.ToDisplayString())
            ' The key flips the mode by checking whichever of Optionfu or Optionshi is not the one
            ' checked now.
            Case "F" : If Optionfu.Checked Then Optionshi.Checked = True Else Optionfu.Checked = True
            Case "g" : If Optionshi.Checked Then Text1.Text = Text1.Text + "sgn" Else GoTo 2
            Case "h" : If Optionshi.Checked Then Text1.Text = Text1.Text + "hsin" Else GoTo 2
            Case "H" : If Optionshi.Checked Then Text1.Text = Text1.Text + "ahs" Else GoTo 2
            ' The gate is reversed here: "i" is appended only when Optionshi is unchecked.
            Case "i" : If Optionshi.Checked Then GoTo 2 Else Text1.Text = Text1.Text + "i"
            Case "I" : Text1.Text = Text1.Text + "∞"
            Case "j"
                ' "j" adds to M instead of overwriting it. In Optionshi mode an infinity string in
                ' Text2 replaces M's real part; otherwise Val(Text2) is added, so M = 2 with Text2
                ' "3.5" gives 5.5.
                If Optionshi.Checked Then
                    If Text2.Text = "正无穷大" Or Text2.Text = "负无穷大" Then
                        MemoryValue.RealPart = Text2.Text
                    Else
                        MemoryValue.RealPart = CDbl(MemoryValue.RealPart) + Val(Text2.Text)
                    End If
                    Text9.Text = "存储器变量：M = " + MemoryValue.RealPart + vbNewLine + Text9.Text
                Else
                    ' Outside Optionshi mode, _answer is added to M part by part, real to real and
                    ' imaginary to imaginary.
                    MemoryValue.RealPart = CDbl(MemoryValue.RealPart) + CDbl(_answer.RealPart)
                    MemoryValue.ImaginaryPart = CDbl(MemoryValue.ImaginaryPart) + CDbl(_answer.ImaginaryPart)
                    Text9.Text = "存储器变量：M = " + MemoryValue.ToDisplayString() + vbNewLine + Text9.Text
                End If
            ' The key switches the checked option between Option1 and Option2.
            Case "J" : If Option1.Checked = True Then Option2.Checked = True Else Option1.Checked = True
            Case "k" : If Optionshi.Checked Then Text1.Text = Text1.Text + "∑" Else GoTo 2
            Case "K" : If Optionshi.Checked Then Text1.Text = Text1.Text + "∏" Else GoTo 2
            Case "l" : If Optionshi.Checked Then Text1.Text = Text1.Text + "ln" Else GoTo 2
            Case "L" : If Optionshi.Checked Then Text1.Text = Text1.Text + "lg" Else GoTo 2
            Case "m" : Text1.Text = Text1.Text + "ｍ"
            ' A stored infinity string is recalled as the ∞ or -∞ symbol, not as the raw text; U,
            ' V and W below follow the same rule.
            Case "M" : If MemoryValue.RealPart = "正无穷大" Then : Text1.Text = Text1.Text + "∞"
                ElseIf MemoryValue.RealPart = "负无穷大" Then : Text1.Text = Text1.Text + "-∞"
                ElseIf Optionshi.Checked Then : Text1.Text = Text1.Text + MemoryValue.RealPart
                Else : Text1.Text = Text1.Text + MemoryValue.ToDisplayString()
                End If
            Case "n" : If Optionshi.Checked Then Text1.Text = Text1.Text + "htan" Else GoTo 2
            Case "N" : If Optionshi.Checked Then Text1.Text = Text1.Text + "aht" Else GoTo 2
            Case "o" : If Optionshi.Checked Then Text1.Text = Text1.Text + "hcos" Else GoTo 2
            Case "O" : If Optionshi.Checked Then Text1.Text = Text1.Text + "ahc" Else GoTo 2
            Case "p" : Text1.Text = Text1.Text + "π"
            Case "P" : Text1.Text = Text1.Text & Math.PI
            Case "q" : If Optionshi.Checked Then Text1.Text = Text1.Text + "sqr" Else GoTo 2
            Case "r" : Text1.Text = Text1.Text + "ｒ"
            Case "R" : If Optionshi.Checked Then Text1.Text = Text1.Text + "rd" Else GoTo 2
            Case "s" : If Optionshi.Checked Then Text1.Text = Text1.Text + "sin" Else GoTo 2
            Case "S" : If Optionshi.Checked Then Text1.Text = Text1.Text + "asin" Else GoTo 2
            ' ChrW(19) is the KeyPress character for Ctrl+S. It overwrites M, unlike "j", which
            ' adds to it. Val keeps only a leading number, so Text2 "12abc" stores 12 and
            ' non-numeric text stores 0.
            Case ChrW(19)
                If Optionshi.Checked Then
                    If Text2.Text = "正无穷大" Or Text2.Text = "负无穷大" Then
                        MemoryValue.RealPart = Text2.Text
                    Else
                        MemoryValue.RealPart = Val(Text2.Text)
                    End If
                    Text9.Text = "存储器变量：M = " + MemoryValue.RealPart + vbNewLine + Text9.Text
                Else
                    ' Outside Optionshi mode, M takes the whole answer, both real and imaginary
                    ' parts.
                    MemoryValue = _answer
                    Text9.Text = "存储器变量：M = " + MemoryValue.ToDisplayString() + vbNewLine + Text9.Text
                End If
            Case "t" : If Optionshi.Checked Then Text1.Text = Text1.Text + "tan" Else GoTo 2
            Case "T" : If Optionshi.Checked Then Text1.Text = Text1.Text + "atan" Else GoTo 2
            Case "u" : Text1.Text = Text1.Text + "ｕ"
            Case "U" : If MemoryU.RealPart = "正无穷大" Then : Text1.Text = Text1.Text + "∞"
                ElseIf MemoryU.RealPart = "负无穷大" Then : Text1.Text = Text1.Text + "-∞"
                ElseIf Optionshi.Checked Then : Text1.Text = Text1.Text + MemoryU.RealPart
                Else : Text1.Text = Text1.Text + MemoryU.ToDisplayString()
                End If
            ' ChrW(21) is Ctrl+U; it stores into U by the same rules as Ctrl+S for M.
            Case ChrW(21)
                If Optionshi.Checked Then
                    If Text2.Text = "正无穷大" Or Text2.Text = "负无穷大" Then
                        MemoryU.RealPart = Text2.Text
                    Else
                        MemoryU.RealPart = Val(Text2.Text)
                    End If
                    Text9.Text = "存储器变量：U = " + MemoryU.RealPart + vbNewLine + Text9.Text
                Else
                    MemoryU = _answer
                    Text9.Text = "存储器变量：U = " + MemoryU.ToDisplayString() + vbNewLine + Text9.Text
                End If
            Case "v" : Text1.Text = Text1.Text + "ｖ"
            Case "V" : If MemoryV.RealPart = "正无穷大" Then : Text1.Text = Text1.Text + "∞"
                ElseIf MemoryV.RealPart = "负无穷大" Then : Text1.Text = Text1.Text + "-∞"
                ElseIf Optionshi.Checked Then : Text1.Text = Text1.Text + MemoryV.RealPart
                Else : Text1.Text = Text1.Text + MemoryV.ToDisplayString()
                End If
            ' ChrW(22) is Ctrl+V; it stores into V by the same rules.
            Case ChrW(22)
                If Optionshi.Checked Then
                    If Text2.Text = "正无穷大" Or Text2.Text = "负无穷大" Then
                        MemoryV.RealPart = Text2.Text
                    Else
                        MemoryV.RealPart = Val(Text2.Text)
                    End If
                    Text9.Text = "存储器变量：V = " + MemoryV.RealPart + vbNewLine + Text9.Text
                Else
                    MemoryV = _answer
                    Text9.Text = "存储器变量：V = " + MemoryV.ToDisplayString() + vbNewLine + Text9.Text
                End If
            Case "w" : Text1.Text = Text1.Text + "ｗ"
            Case "W" : If MemoryW.RealPart = "正无穷大" Then : Text1.Text = Text1.Text + "∞"
                ElseIf MemoryW.RealPart = "负无穷大" Then : Text1.Text = Text1.Text + "-∞"
                ElseIf Optionshi.Checked Then : Text1.Text = Text1.Text + MemoryW.RealPart
                Else : Text1.Text = Text1.Text + MemoryW.ToDisplayString()
                End If
            ' ChrW(23) is Ctrl+W; it stores into W by the same rules.
            Case ChrW(23)
                If Optionshi.Checked Then
                    If Text2.Text = "正无穷大" Or Text2.Text = "负无穷大" Then
                        MemoryW.RealPart = Text2.Text
                    Else
                        MemoryW.RealPart = Val(Text2.Text)
                    End If
                    Text9.Text = "存储器变量：W = " + MemoryW.RealPart + vbNewLine + Text9.Text
                Else
                    MemoryW = _answer
                    Text9.Text = "存储器变量：W = " + MemoryW.ToDisplayString() + vbNewLine + Text9.Text
                End If
            Case "x" : If Optionshi.Checked Then Text1.Text = Text1.Text + "ｘ" Else GoTo 2
            ' The If on this line is single-line, so only the arrow append depends on Optionshi;
            ' the CheckDuo step on the next lines runs in both modes.
            Case "X" : If Optionshi.Checked Then Text1.Text = Text1.Text + "→"
                If CheckDuo.Enabled Then : CheckDuo.Checked = True
                Else : GoTo 2
                End If
            Case "y" : If Optionshi.Checked Then Text1.Text = Text1.Text + "√" Else GoTo 2
            ' Only the leading number of the clipboard text is appended, so "3.14 abc" adds "3.14"
            ' and text with no leading number adds "0".
            Case "z" : Text1.Text = Text1.Text & Val(My.Computer.Clipboard.GetText)
            ' ChrW(27) is Escape: it clears the expression and resets the result display to "0".
            Case ChrW(27) : Text1.Text = ""
                Text2.Text = "0"
            ' The empty check must come first because Left with a length of -1 raises an error.
            ' Operators were appended with spaces, so removing " + " takes three presses.
            Case vbBack : If Text1.Text = "" Then GoTo 2
                Text1.Text = Microsoft.VisualBasic.Left(Text1.Text, (Text1.Text.Length - 1))
            ' Enter can arrive as CR, or as LF when pressed with Ctrl; both evaluate.
            Case vbCr, vbLf
                If CheckDuo.Checked Then
                    ' In CheckDuo mode the raw expression goes to the background worker. The check
                    ' box is then disabled and cleared, so the next Enter takes the direct path,
                    ' and a second RunWorkerAsync call cannot be made from here while the worker
                    ' is busy.
                    BgWorker.RunWorkerAsync(Text1.Text)
                    CheckDuo.Enabled = False
                    CheckDuo.Checked = False
                Else
                    Dim Z, J As String
                    ' Both cases of x are mapped to the full-width ｘ, the form in which the
                    ' variable is inserted by the "x" key.
                    Z = Text1.Text.Replace("X", "ｘ")
                    Z = Z.Replace("x", "ｘ")
                    ' NormalizeExpression returns "Errh" to signal an invalid expression and an
                    ' empty string when there is nothing to evaluate; the empty case does nothing.
                    J = NormalizeExpression(Z, False)
                    If J = "Errh" Then
                        MsgBox("请检查表达式！", MsgBoxStyle.Exclamation)
                    ElseIf J = "" Then
                    ElseIf Optionshi.Checked Then
                        ' In Optionshi mode, Evaluate with "0" yields only a real-valued string.
                        ' The "无结果" result is still shown in Text2 but is not written to the
                        ' history.
                        _answer.RealPart = Evaluate(J, "0")
                        Text2.Text = _answer.RealPart
                        If _answer.RealPart = "无结果" Then Else Text9.Text = Z + " = " + _answer.RealPart + vbNewLine + Text9.Text
                    Else
                        ' Outside Optionshi mode the full complex result replaces _answer, and
                        ' every result is logged.
                        _answer = Evaluate(J)
                        Text2.Text = _answer.ToDisplayString()
                        Text9.Text = Z + " = " + _answer.ToDisplayString() + vbNewLine + Text9.Text
                    End If
                End If
            ' ChrW(127) is Ctrl+Backspace; it clears only the history box, not the expression.
            Case ChrW(127) : Text9.Clear()
            Case Else
                GoTo 2
        End Select
2:
        Exit Sub
1:
        ' Shown for any error raised in the Select, for example a failing conversion or a worker
        ' that cannot start.
        MsgBox("错误！", MsgBoxStyle.Exclamation)
        GoTo 2
    End Sub
#Region "计算器加载事件"
    ''' <summary>
    ''' Seeds the state that the keyboard and button handlers read.
    ''' </summary>
    Private Sub CalculatorForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' M starts at zero, while U, V and W are restored from saved settings as real and
        ' imaginary pairs.
        MemoryValue.RealPart = "0" : MemoryValue.ImaginaryPart = "0"
        MemoryU.RealPart = My.Settings.UpperBoundS : MemoryU.ImaginaryPart = My.Settings.UpperBoundX
        MemoryV.RealPart = My.Settings.WindowS : MemoryV.ImaginaryPart = My.Settings.WindowX
        MemoryW.RealPart = My.Settings.ViewS : MemoryW.ImaginaryPart = My.Settings.ViewX
        ' _answer starts at zero, so "A" and "f" have a value to use before the first evaluation.
        _expression = 0 : _baseValueA = "" : jinzhiming = "（十进制）" : _answer.RealPart = "0" : _answer.ImaginaryPart = "0"
        PrecisionUpDown.Value = My.Settings.RoundUpDigits
        TextShui.Text = My.Settings.TaxPeriod
        ' _graphics draws onto the hanbmp bitmap, which is cleared to white before any use.
        _graphics = Graphics.FromImage(hanbmp) : _graphics.Clear(Color.White)
        ' The date combo boxes default to today's year, month and day.
        YearComboBox.Text = Now.Year : CBMonth.Text = Now.Month : CBday.Text = Now.Day
        ' ComboCunN starts disabled, the deposit type gets its default text, and the rate is
        ' restored from settings.
        ComboCunN.Enabled = 0 : ComboCun.Text = "活期储蓄" : TextCunLv.Text = My.Settings.InterestSum
        ' The about label joins fixed author text with the running assembly's version string.
        LabelAbout.Text = "作者：" + "王小明     " + "邮箱：" + "author@calc.example     " + "版本：" +
            My.Application.Info.Version.ToString
    End Sub
#End Region
#Region "计算器上档按键事件"
    ''' <summary>
    ''' Each shift-capable button has a pair of images, the shifted art when Check1 is checked and
    ''' the normal art otherwise; both branches must list the same buttons so that unchecking
    ''' restores every image.
    ''' </summary>
    Private Sub Check1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check1.CheckedChanged
        If Check1.Checked Then
            Com_jiecheng.BackgroundImage = My.Resources.Bai
            Com_kailifang.BackgroundImage = My.Resources.Sqr
            MemoryAddButton.BackgroundImage = My.Resources.MCheng
            NaturalLogButton.BackgroundImage = My.Resources.Lg
            DegreesButton.BackgroundImage = My.Resources.Rad
            Com_sin.BackgroundImage = My.Resources.Hsin
            Com_cos.BackgroundImage = My.Resources.Hcos
            Com_tan.BackgroundImage = My.Resources.Htan
            Com_asin.BackgroundImage = My.Resources.Ahs
            Com_acos.BackgroundImage = My.Resources.Ahc
            Com_atan.BackgroundImage = My.Resources.Aht
            PiButton.BackgroundImage = My.Resources.Exp
            RandomButton.BackgroundImage = My.Resources.Rd
            Com_abs.BackgroundImage = My.Resources.Sgn
            Com_sum.BackgroundImage = My.Resources.SumJi
            FunctionFaButton.BackgroundImage = My.Resources.fe
            FunctionFbButton.BackgroundImage = My.Resources.ff
            FunctionFcButton.BackgroundImage = My.Resources.fg
            FunctionFdButton.BackgroundImage = My.Resources.fh
            RangeArrowButton.BackgroundImage = My.Resources.SumBu
            ExponentButton.BackgroundImage = My.Resources.WuQiong
            Com_left.BackgroundImage = My.Resources.leftZ
            Com_right.BackgroundImage = My.Resources.rightZ
            ModuloButton.BackgroundImage = My.Resources.dx
        Else
            Com_jiecheng.BackgroundImage = My.Resources.JieCheng
            Com_kailifang.BackgroundImage = My.Resources.KaiFang
            MemoryAddButton.BackgroundImage = My.Resources.MJia
            NaturalLogButton.BackgroundImage = My.Resources.Ln
            DegreesButton.BackgroundImage = My.Resources.Deg
            Com_sin.BackgroundImage = My.Resources.Sin
            Com_cos.BackgroundImage = My.Resources.Cos
            Com_tan.BackgroundImage = My.Resources.Tan
            Com_asin.BackgroundImage = My.Resources.Asin
            Com_acos.BackgroundImage = My.Resources.Acos
            Com_atan.BackgroundImage = My.Resources.Atan
            PiButton.BackgroundImage = My.Resources.Pi
            RandomButton.BackgroundImage = My.Resources.Rnd
            Com_abs.BackgroundImage = My.Resources.Abs
            Com_sum.BackgroundImage = My.Resources.Sum
            FunctionFaButton.BackgroundImage = My.Resources.fa
            FunctionFbButton.BackgroundImage = My.Resources.fb
            FunctionFcButton.BackgroundImage = My.Resources.fc
            FunctionFdButton.BackgroundImage = My.Resources.fd
            RangeArrowButton.BackgroundImage = My.Resources.SumZuo
            ExponentButton.BackgroundImage = My.Resources.Ejia
            Com_left.BackgroundImage = My.Resources.left
            Com_right.BackgroundImage = My.Resources.right
            ModuloButton.BackgroundImage = My.Resources.mo
        End If
    End Sub
    Private Sub Check1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Check1.MouseMove
        LabelHelp.Text = " 上档功能"
    End Sub
#End Region
#Region "将函数名添加到表达式中"
    ''' <summary>
    ''' MouseDown chooses one of three actions. With Check1 and CheckCun both checked, it replaces
    ''' Text1 with the saved formula 0. With only CheckCun checked, it saves Text1 as formula 0,
    ''' logs it to the history and clears CheckCun. Otherwise it appends the digit.
    ''' </summary>
    Private Sub Digit0Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit0Button.MouseDown
        Digit0Button.Image = My.Resources.kuang2
        If Check1.Checked And CheckCun.Checked Then
            Text1.Text = My.Settings.Formula0
        ElseIf CheckCun.Checked Then
            My.Settings.Formula0 = Text1.Text
            Text9.Text = "存储表达式[0] " + Text1.Text + vbNewLine + Text9.Text
            CheckCun.Checked = 0
        Else
            Text1.Text = Text1.Text + "0"
        End If
        ' Clearing Check1 makes the shift last for a single press, and through
        ' Check1_CheckedChanged it also restores the normal button images.
        Check1.Checked = 0 : Check1.Select()
    End Sub
    Private Sub Digit0Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Digit0Button.MouseLeave
        ' Removing the hover frame when the pointer leaves pairs with MouseMove, which sets the
        ' frame, and MouseDown, which shows the pressed frame.
        Digit0Button.Image = My.Resources.null
    End Sub
    Private Sub Digit0Button_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit0Button.MouseMove
        Digit0Button.Image = My.Resources.kuang
        ' The help text includes the saved formula, so hovering previews what a shifted store
        ' press would load.
        LabelHelp.Text = " 数字键0；↑载入表达式" + My.Settings.Formula0
    End Sub
    ''' <summary>
    ''' Same three-way logic as digit 0, but using the Formula1 setting.
    ''' </summary>
    Private Sub Digit1Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit1Button.MouseDown
        Digit1Button.Image = My.Resources.kuang2
        If Check1.Checked And CheckCun.Checked Then
            Text1.Text = My.Settings.Formula1
        ElseIf CheckCun.Checked Then
            My.Settings.Formula1 = Text1.Text
            Text9.Text = "存储表达式[1] " + Text1.Text + vbNewLine + Text9.Text
            CheckCun.Checked = 0
        Else
            Text1.Text = Text1.Text + "1"
        End If
        Check1.Checked = 0 : Check1.Select()
    End Sub
    Private Sub Digit1Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Digit1Button.MouseLeave
        Digit1Button.Image = My.Resources.null
    End Sub
    Private Sub Digit1Button_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit1Button.MouseMove
        Digit1Button.Image = My.Resources.kuang
        LabelHelp.Text = " 数字键1；↑载入表达式" + My.Settings.Formula1
    End Sub

#End Region

End Class
