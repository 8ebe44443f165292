' Event handlers for the calculator form. The main parts are the memory registers, the shortcut
' buttons, complex polar/Cartesian conversion, number-base conversion and degree-to-DMS
' conversion. Check1 works as a one-shot shift key: a checked Check1 switches a button to its
' alternate action, and the handler then unchecks it and selects it again. CheckCun works as a
' store modifier in the same way. Focus and tab handlers turn KeyPreview on and off, so form-level
' key handling is suspended while Text2 has focus or another tab is open. Most writes to a memory
' register or a conversion result add a new line at the top of the Text9 log.
Option Explicit On
Imports System.Math
Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only acts while IsEnters is True. It strips every line-feed and carriage-return from Text1,
    ''' so the entry is back on one line, then clears the flag so the strip does not repeat on later
    ''' key releases.
    ''' </summary>
    Private Sub Text1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text1.KeyUp

        If IsEnters = True Then
            Text1.Text = Replace(Text1.Text, vbLf, "")
            Text1.Text = Replace(Text1.Text, vbCr, "")
            IsEnters = False
        End If

    End Sub

    ''' <summary>
    ''' Pairs with Text2_GotFocus: once focus leaves the input boxes, the form again sees keystrokes
    ''' before the focused control.
    ''' </summary>
    Private Sub Text1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text1.LostFocus
        KeyPreview = True

    End Sub

    Private Sub Text1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text1.MouseMove

        LabelHelp.Text = " 算式框，可输入相应函数及变量（请输入正确算式，否则结果不正确）"

    End Sub

    ''' <summary>
    ''' With KeyPreview off, keys typed here reach Text2_KeyPress without the form handling them
    ''' first.
    ''' </summary>
    Private Sub Text2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text2.GotFocus

        KeyPreview = False

    End Sub

    ''' <summary>
    ''' Ctrl+S, Ctrl+U and Ctrl+W arrive as the control characters 19, 21 and 23, and store into M,
    ''' U and W respectively. Any other character falls through unchanged. In real mode, Val keeps
    ''' only the leading number of Text2, so "12.5abc" stores 12.5 and plain text stores 0.
    ''' </summary>
    Private Sub Text2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text2.KeyPress

        On Error GoTo L1
        Select Case e.KeyChar
            Case Chr(19)
                If Optionshi.Checked Then
                    ' The two infinity texts are stored verbatim, because Val would turn them into
                    ' 0. MemoryRecallButton later turns them back into ∞ and -∞.
                    If Text2.Text = "正无穷大" Or Text2.Text = "负无穷大" Then
                        MemoryValue.RealPart = Text2.Text
                    Else
                        MemoryValue.RealPart = Val(Text2.Text)
                    End If
                    Text9.Text = "存储器变量：M = " & MemoryValue.RealPart & vbCrLf & Text9.Text
                Else
                    ' In complex mode the whole current result is taken from _answer instead of
                    ' from the text in Text2.
                    MemoryValue = _answer
                    Text9.Text = "存储器变量：M = " & MemoryValue.ToDisplayString & vbCrLf & Text9.Text
                End If
            Case Chr(21)
                If Optionshi.Checked Then
                    If Text2.Text = "正无穷大" Or Text2.Text = "负无穷大" Then
                        MemoryU.RealPart = Text2.Text
                    Else
                        MemoryU.RealPart = Val(Text2.Text)
                    End If
                    Text9.Text = "存储器变量：U = " & MemoryU.RealPart & vbCrLf & Text9.Text
                Else
                    MemoryU = _answer
                    Text9.Text = "存储器变量：U = " & MemoryU.ToDisplayString & vbCrLf & Text9.Text
                End If
            Case Chr(23)
                If Optionshi.Checked Then
                    If Text2.Text = "正无穷大" Or Text2.Text = "负无穷大" Then
                        MemoryW.RealPart = Text2.Text
                    Else
                        MemoryW.RealPart = Val(Text2.Text)
                    End If
                    Text9.Text = "存储器变量：W = " & MemoryW.RealPart & vbCrLf & Text9.Text
                Else
                    MemoryW = _answer
                    Text9.Text = "存储器变量：W = " & MemoryW.ToDisplayString & vbCrLf & Text9.Text
                End If

        End Select
        ' Without this exit, a successful store would fall into the error label and show the
        ' message box anyway.
        Exit Sub
L1:     MsgBox("错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub Text2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text2.LostFocus

        KeyPreview = True
    End Sub

    Private Sub Text2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text2.MouseMove

        LabelHelp.Text = " 结果框"
    End Sub

    Private Sub Text9_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Text9.MouseMove

        LabelHelp.Text = " 信息栏"
    End Sub

    Private Sub ExponentButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ExponentButton.MouseDown

        ' Appends ∞ when shift is on, otherwise the exponent marker, so "1.5" becomes "1.5E+".
        ' Unchecking Check1 afterwards makes the shift last for a single press.
        ExponentButton.Image = My.Resources.kuang2
        If Check1.Checked = True Then
            Text1.Text &= "∞"
        Else
            Text1.Text &= "E+"
        End If
        Check1.Select()
        Check1.Checked = False
    End Sub

    Private Sub ExponentButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExponentButton.MouseLeave

        ExponentButton.Image = My.Resources.null
    End Sub

    Private Sub ExponentButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ExponentButton.MouseMove

        ExponentButton.Image = My.Resources.kuang
        LabelHelp.Text = " 采用科学计数法输入数值（；），如1.2345E+67表示1.2345*10^56；↑正无穷大（Shift+I）"
    End Sub

    Private Sub ModuloButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ModuloButton.MouseDown

        ModuloButton.Image = My.Resources.kuang2
        ' Only real mode appends anything; in complex mode the press just changes the image. With
        ' shift, "]dｘ" is appended, closing the integral form the help text describes.
        If Optionshi.Checked Then
            If Check1.Checked = True Then
                Text1.Text &= "]dｘ"
                Check1.Checked = False
            Else : Text1.Text &= " \ "
            End If
        End If
        Check1.Select()
    End Sub

    Private Sub ModuloButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModuloButton.MouseLeave

        ModuloButton.Image = My.Resources.null
    End Sub

    Private Sub ModuloButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ModuloButton.MouseMove

        ModuloButton.Image = My.Resources.kuang
        LabelHelp.Text = " 取模运算（\），求两数相除后的余数；↑dx（Shift+3），积分：∫下限→上限[表达式]dx"
    End Sub

    ''' <summary>
    ''' Complex mode disables Option1 and forces Option2 on. Switching back only re-enables Option1
    ''' and leaves Option2 as it is.
    ''' </summary>
    Private Sub Optionfu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Optionfu.CheckedChanged
        If Optionfu.Checked Then
            Option1.Enabled = False
            Option2.Checked = True
            ImaginaryUnitButton.BackgroundImage = My.Resources.Inum
        Else
            Option1.Enabled = True
            ImaginaryUnitButton.BackgroundImage = My.Resources.x
        End If
        ' Both directions discard the current expression and reset the result box, so nothing
        ' typed in one mode carries into the other.
        Text1.Text = ""
        Text2.Text = "0"
    End Sub

    Private Sub Optionfu_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Optionfu.MouseMove

        LabelHelp.Text = " 复数运算，快捷键为Shift+F"
    End Sub

    Private Sub Optionshi_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Optionshi.MouseMove

        LabelHelp.Text = " 实数运算，快捷键为Shift+F"
    End Sub

    Private Sub FunctionManagerButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FunctionManagerButton.MouseDown

        FunctionManagerButton.Image = My.Resources.kuang2
        ' ShowDialog blocks until FunctionManagerForm closes; only then does focus return to
        ' Check1.
        FunctionManagerForm.ShowDialog()
        Check1.Select()
        Check1.Checked = False
    End Sub

    Private Sub FunctionManagerButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FunctionManagerButton.MouseLeave

        FunctionManagerButton.Image = My.Resources.null
    End Sub

    Private Sub FunctionManagerButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FunctionManagerButton.MouseMove

        FunctionManagerButton.Image = My.Resources.kuang
        LabelHelp.Text = " 自定义函数管理"
    End Sub

    Private Sub MemoryAddButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoryAddButton.MouseDown

        On Error GoTo L1
        MemoryAddButton.Image = My.Resources.kuang2
        ' With shift, M is multiplied by the result; without it, M is increased by it. For
        ' example, M = 3 and Text2 "4" gives 12 with shift and 7 without. An infinity text in
        ' Text2 replaces M instead of combining with it.
        If Check1.Checked = True Then
            If Optionshi.Checked Then
                If Text2.Text = "正无穷大" Or Text2.Text = "负无穷大" Then
                    MemoryValue.RealPart = Text2.Text
                Else
                    MemoryValue.RealPart = MemoryValue.RealPart * Val(Text2.Text)
                End If
                Text9.Text = "存储器变量：M = " & MemoryValue.RealPart & vbCrLf & Text9.Text
            Else
                ' Complex product via MultiplyComplex; the plain branch below adds the real and
                ' imaginary parts separately.
                MemoryValue = MultiplyComplex(MemoryValue, _answer)
                Text9.Text = "存储器变量：M = " & MemoryValue.ToDisplayString & vbCrLf & Text9.Text
            End If
            Check1.Checked = False
        Else
            If Optionshi.Checked Then
                If Text2.Text = "正无穷大" Or Text2.Text = "负无穷大" Then
                    MemoryValue.RealPart = Text2.Text
                Else
                    MemoryValue.RealPart += Val(Text2.Text)
                End If
                Text9.Text = "存储器变量：M = " & MemoryValue.RealPart & vbCrLf & Text9.Text
            Else
                MemoryValue.RealPart = CDbl(MemoryValue.RealPart) + CDbl(_answer.RealPart)
                MemoryValue.ImaginaryPart = CDbl(MemoryValue.ImaginaryPart) + CDbl(_answer.ImaginaryPart)
                Text9.Text = "存储器变量：M = " & MemoryValue.ToDisplayString & vbCrLf & Text9.Text
            End If
            ' Only the unshifted press feeds the statistics: Val of Text2 goes into ListTJ and
            ' tongji runs. This happens in complex mode too, where Val reads just the leading
            ' number of the shown text.
            ListTJ.Items.Add(Val(Text2.Text))
            tongji()
        End If
        Check1.Select()
        Exit Sub

L1:     MsgBox("错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub MemoryAddButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MemoryAddButton.MouseLeave

        MemoryAddButton.Image = My.Resources.null

    End Sub

    Private Sub MemoryAddButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoryAddButton.MouseMove

        MemoryAddButton.Image = My.Resources.kuang
        LabelHelp.Text = " 与存储器M相加并输入到统计计算中（J）；↑与存储器M相乘；" & "M = " & MemoryValue.ToDisplayString
    End Sub

    Private Sub MemoryRecallButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoryRecallButton.MouseDown

        On Error GoTo L1
        MemoryRecallButton.Image = My.Resources.kuang2
        ' Three actions, checked in this order. With shift, M's value is inserted into Text1: the
        ' infinity texts are tested first and become ∞ or -∞, then real mode inserts the real part
        ' and complex mode inserts the display string.
        If Check1.Checked = True Then
            If MemoryValue.RealPart = "正无穷大" Then
                Text1.Text &= "∞"
            ElseIf MemoryValue.RealPart = "负无穷大" Then
                Text1.Text &= "-∞"
            ElseIf Optionshi.Checked Then
                Text1.Text &= MemoryValue.RealPart
            Else : Text1.Text &= MemoryValue.ToDisplayString
            End If
            Check1.Checked = False
        ElseIf CheckCun.Checked = True Then
            If Optionshi.Checked Then
                If Text2.Text = "正无穷大" Or Text2.Text = "负无穷大" Then
                    MemoryValue.RealPart = Text2.Text
                Else
                    MemoryValue.RealPart = Val(Text2.Text)
                End If
                Text9.Text = "存储器变量：M = " & MemoryValue.RealPart & vbCrLf & Text9.Text
            Else
                MemoryValue = _answer
                Text9.Text = "存储器变量：M = " & MemoryValue.ToDisplayString & vbCrLf & Text9.Text
            End If
            CheckCun.Checked = False
        Else
            ' With no modifier, the full-width letter ｍ is appended rather than M's current value.
            Text1.Text &= "ｍ"
        End If
        Check1.Select()
        Exit Sub
L1:     MsgBox("错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub MemoryRecallButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MemoryRecallButton.MouseLeave

        MemoryRecallButton.Image = My.Resources.null
    End Sub

    Private Sub MemoryRecallButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoryRecallButton.MouseMove

        MemoryRecallButton.Image = My.Resources.kuang
        LabelHelp.Text = " 存储器M（M）；↑输入数值（Shift+M）；赋值（Ctrl+S）；" & "M = " & MemoryValue.ToDisplayString
    End Sub

    Private Sub FunctionFcButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FunctionFcButton.MouseDown

        FunctionFcButton.Image = My.Resources.kuang2
        ' Acts only in real mode, with four outcomes. Shift plus CheckCun saves Text1 as fg,
        ' CheckCun alone saves it as fc, shift alone appends "fg", and no modifier appends "fc".
        If Optionshi.Checked Then
            If Check1.Checked = True Then
                If CheckCun.Checked = True Then
                    ' The body is normalized and both "x" and the full-width "ｘ" become "X". If
                    ' NormalizeExpression returns "x^2+ｘ", the saved setting becomes "0<∞$X^2+X".
                    Expression = NormalizeExpression(Text1.Text, True)
                    Expression = Expression.Replace("x", "X")
                    Expression = Expression.Replace("ｘ", "X")
                    ' An empty or "Errh" result is not saved, but CheckCun is still cleared below,
                    ' so the store modifier is used up either way.
                    If Expression <> "" And Expression <> "Errh" Then
                        My.Settings.CustomFunctionG = "0<∞$" & Expression
                        Text9.Text = "保存自定义函数fg(x)= " & Expression & vbCrLf & Text9.Text
                    End If
                    CheckCun.Checked = False
                Else
                    Text1.Text &= "fg"
                End If
                Check1.Checked = False
            Else
                If CheckCun.Checked = True Then
                    Expression = NormalizeExpression(Text1.Text, True)
                    Expression = Expression.Replace("x", "X")
                    Expression = Expression.Replace("ｘ", "X")
                    If Expression <> "" And Expression <> "Errh" Then
                        My.Settings.CosecantFunction = "0<∞$" & Expression
                        Text9.Text = "保存自定义函数fc(x)= " & Expression & vbCrLf & Text9.Text
                    End If
                    CheckCun.Checked = False
                Else
                    Text1.Text &= "fc"
                End If
            End If
        End If
        Check1.Select()
    End Sub

    Private Sub FunctionFcButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FunctionFcButton.MouseLeave

        FunctionFcButton.Image = My.Resources.null
    End Sub

    Private Sub FunctionFcButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FunctionFcButton.MouseMove

        FunctionFcButton.Image = My.Resources.kuang
        ' The hint is built from the stored function names, so it follows whatever names the
        ' settings hold.
        LabelHelp.Text = " " & My.Settings.CosecantFunctionName & "，↑" & My.Settings.CustomFunctionGName

    End Sub

    Private Sub Tab_jsq_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab_jsq.Click

        ' The tabs are compared by caption text, not by reference: KeyPreview stays on only while
        ' the tab titled like TabPMain is selected.
        If Tab_jsq.SelectedTab.Text = TabPMain.Text Then
            KeyPreview = True
        Else : KeyPreview = False
        End If
    End Sub

    Private Sub Com_Copy_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_Copy.MouseDown

        Com_Copy.Image = My.Resources.kuang2
        ' Copies the display string of _answer, which in complex mode includes the imaginary part,
        ' rather than the text shown in Text2.
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetText(_answer.ToDisplayString)
        Check1.Select()
        Check1.Checked = False
    End Sub

    Private Sub Com_Copy_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_Copy.MouseLeave

        Com_Copy.Image = My.Resources.null
    End Sub

    Private Sub Com_Copy_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_Copy.MouseMove

        Com_Copy.Image = My.Resources.kuang
        LabelHelp.Text = " 将结果复制到剪贴板（F）"
    End Sub

    Private Sub Com_paste_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_paste.MouseDown

        Com_paste.Image = My.Resources.kuang2
        ' Val keeps only the leading number of the clipboard text: "3.5 kg" appends 3.5, and text
        ' with no leading number appends 0.
        Text1.Text &= Val(My.Computer.Clipboard.GetText)
        Check1.Select()
        Check1.Checked = False
    End Sub

    Private Sub Com_paste_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_paste.MouseLeave

        Com_paste.Image = My.Resources.null
    End Sub

    Private Sub Com_paste_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_paste.MouseMove

        Com_paste.Image = My.Resources.kuang
        LabelHelp.Text = " 输出剪贴板中的数值（Z）"
    End Sub

    Private Sub PiCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PiCheckBox.CheckedChanged
        ' These labels show whether the argument fields are read as multiples of π; the same flag
        ' picks the Over-Pi conversions in Button_fu1 and Button_fu2.
        If PiCheckBox.Checked Then
            LabelFs04.Text = "π+"
            LabelFs06.Text = "π)"
            LabelFs09.Text = "π"
        Else
            LabelFs04.Text = "+"
            LabelFs06.Text = ")"
            LabelFs09.Text = ""
        End If

    End Sub

    Private Sub Button_fu1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_fu1.Click
        On Error GoTo L1
        ' Both boxes are first rewritten with their Val, so invalid text shows as 0 before use.
        ' The values then overwrite _answer, which copy and memory operations also read.
        ComplexImaginaryBox.Text = Val(ComplexImaginaryBox.Text)
        TBfus.Text = Val(TBfus.Text)
        _answer.RealPart = TBfus.Text
        _answer.ImaginaryPart = ComplexImaginaryBox.Text
        _answer.ComputePolar()
        ' The argument is shown either divided by π or as is, depending on PiCheckBox, rounded to
        ' five decimals like the modulus.
        If PiCheckBox.Checked Then
            ComplexArgumentBox.Text = Round(_answer.ArgumentOverPi, 5)
        Else
            ComplexArgumentBox.Text = Round(_answer.Argument, 5)
        End If
        TBfur.Text = Round(_answer.Modulus, 5)
        Exit Sub
L1:     MsgBox("复数转换错误！", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Reverse of Button_fu1: modulus and argument go into _answer, and PiCheckBox picks which
    ''' conversion reads the argument. Real and imaginary parts come back rounded to five decimals.
    ''' </summary>
    Private Sub Button_fu2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_fu2.Click
        On Error GoTo L1
        TBfur.Text = Val(TBfur.Text)
        ComplexArgumentBox.Text = Val(ComplexArgumentBox.Text)
        _answer.Modulus = Val(TBfur.Text)
        If PiCheckBox.Checked Then
            _answer.ArgumentOverPi = Val(ComplexArgumentBox.Text)
            _answer.ToCartesianOverPi()
        Else
            _answer.Argument = Val(ComplexArgumentBox.Text)
            _answer.ToCartesian()
        End If
        TBfus.Text = Round(Val(_answer.RealPart), 5)
        ComplexImaginaryBox.Text = Round(Val(_answer.ImaginaryPart), 5)
        Exit Sub
L1:     MsgBox("复数转换错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub ComplexArgumentBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComplexArgumentBox.TextChanged
        ' Mirroring here means every change to the argument, including the clearing in Button_fu,
        ' also reaches both copy boxes.
        ComplexArgumentBox2.Text = ComplexArgumentBox.Text
        ComplexArgumentBox1.Text = ComplexArgumentBox.Text
    End Sub

    Private Sub Button_fu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_fu.Click
        ' Clearing TBfur and ComplexArgumentBox also clears their mirror boxes through the
        ' TextChanged handlers.
        TBfur.Text = ""
        ComplexArgumentBox.Text = ""
        TBfus.Text = ""
        ComplexImaginaryBox.Text = ""
    End Sub

    Private Sub TBfur_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBfur.TextChanged
        TBfur1.Text = TBfur.Text
    End Sub

    Private Sub Radio_jz16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_jz16.CheckedChanged
        On Error GoTo L1
        ' All four base handlers share _baseValueA, which holds the prefix that lets Val read the
        ' current digits: "&H" for hex, "&O" for octal, "" for decimal and "e" for binary.
        ' jinzhiming holds the name of the current base for the log line.
        If Radio_jz16.Checked = True Then
            If Text_jz.Text = "" Then Text_jz.Text = 0
            Dim jz As String = Text_jz.Text
            ' Binary digits cannot be read through a Val prefix, so the "e" marker sends them
            ' through BIN_to_DEC. For example, decimal "255" becomes Hex(255) = "FF", and a later
            ' switch to decimal reads "&HFF" back as 255.
            If _baseValueA = "e" Then _baseValue = BIN_to_DEC(jz) Else _baseValue = _baseValueA & jz
            Text_jz.Text = Hex(Val(_baseValue))
            ' Set only after the conversion, so the next handler knows the displayed digits are
            ' hexadecimal.
            _baseValueA = "&H"
            If Val(Text_jz.Text) <> 0 Then Text9.Text = jz & jinzhiming & " = " & Text_jz.Text & "(十六进制)" & vbCrLf & Text9.Text
            jinzhiming = "(十六进制）"
        End If
        Exit Sub
L1:     MsgBox("十六进制转换错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub Radio_jz10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_jz10.CheckedChanged
        On Error GoTo L1
        ' An empty prefix means the digits are already decimal, so choosing decimal again does
        ' nothing.
        If Radio_jz10.Checked = True And _baseValueA <> "" Then
            If Text_jz.Text = "" Then Text_jz.Text = 0
            Dim jz As String = Text_jz.Text
            If _baseValueA = "e" Then _baseValue = BIN_to_DEC(jz) Else _baseValue = _baseValueA & jz
            Text_jz.Text = Val(_baseValue)
            ' The decimal value also becomes the real part of the current result.
            _answer.RealPart = Text_jz.Text
            _baseValueA = ""
            If Val(Text_jz.Text) <> 0 Then Text9.Text = jz & jinzhiming & " = " & Text_jz.Text & "(十进制)" & vbCrLf & Text9.Text
            jinzhiming = "（十进制）"
        End If
        Exit Sub
L1:     MsgBox("十进制转换错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub Radio_jz8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_jz8.CheckedChanged
        On Error GoTo L1
        If Radio_jz8.Checked = True Then
            If Text_jz.Text = "" Then Text_jz.Text = 0
            Dim jz As String = Text_jz.Text
            If _baseValueA = "e" Then _baseValue = BIN_to_DEC(jz) Else _baseValue = _baseValueA & Text_jz.Text
            Text_jz.Text = Oct(Val(_baseValue))
            _baseValueA = "&O"
            If Val(Text_jz.Text) <> 0 Then Text9.Text = jz & jinzhiming & " = " & Text_jz.Text & "(八进制)" & vbCrLf & Text9.Text
            jinzhiming = "（八进制）"
        End If
        Exit Sub
L1:     MsgBox("八进制转换错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub Radio_jz2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_jz2.CheckedChanged
        On Error GoTo L1
        If Radio_jz2.Checked = True Then
            If Text_jz.Text = "" Then Text_jz.Text = 0
            Dim jz As String = Text_jz.Text
            ' The value is formed by prefix and Val, as in the other handlers; for example "A"
            ' under "&H" gives Val("&HA") = 10 before the rounding below.
            _baseValue = Val(_baseValueA & Text_jz.Text)

            ' The value is rounded to a whole number before binary conversion. The digits stay text,
            ' and an empty result (zero or less) shows 0.
            Text_jz.Text = DEC_to_BIN(Round(Val(_baseValue)))
            If Text_jz.Text = "" Then Text_jz.Text = 0

            ' The "e" marker makes the other base handlers read these digits through BIN_to_DEC.
            _baseValueA = "e"
            If Val(Text_jz.Text) <> 0 Then Text9.Text = jz & jinzhiming & " = " & Text_jz.Text & "(二进制)" & vbCrLf & Text9.Text
            jinzhiming = "（二进制）"
        End If
        Exit Sub
L1:     MsgBox("二进制转换错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub Button_jiao1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_jiao1.Click
        On Error GoTo L1
        If Optionshi.Checked Then
            ' Works only in real mode. Fix drops the fraction toward zero, so -12.5 keeps -12
            ' degrees. The absolute remainder then gives the minutes: 0.5 × 60 = 30 minutes and 0
            ' seconds. Text that is not a number raises an error and shows the message.
            Text_jiao1.Text = Fix(Text_jiao0.Text)
            Dim hf As Decimal = Abs((Text_jiao0.Text - Text_jiao1.Text)) * 60
            Text_jiao2.Text = Fix(hf)
            Dim mf As Decimal = (hf - Text_jiao2.Text) * 60
            Text_jiao3.Text = Int(mf)
            ' Text_jiao3 takes whole seconds via Int. If no carry happens, Mid(ms, 3, 4) takes up
            ' to four characters after the leading "0." of the leftover fraction as the digits
            ' after the seconds' decimal point.
            Dim ms As Decimal = mf - Text_jiao3.Text
            ' Round on a Decimal rounds to even, so only a fraction above 0.5 carries a second. If
            ' the seconds reach 60, they reset to 0 and the minutes go up by one; 60 minutes carry
            ' one degree away from zero.
            If Round(ms) = 1 Then
                Text_jiao4.Text = ""
                mf = Text_jiao3.Text + 1
                If mf = 60 Then
                    Text_jiao3.Text = "0"
                    Text_jiao2.Text = Text_jiao2.Text + 1
                    If Text_jiao2.Text = "60" Then
                        Text_jiao2.Text = "0"
                        Text_jiao1.Text = Text_jiao1.Text + Sign(CDec(Text_jiao0.Text))
                    End If
                Else : Text_jiao3.Text = mf
                End If

            Else : Text_jiao4.Text = Mid(ms, 3, 4)
            End If

            ' The original decimal degrees become the current result, and the log line joins
            ' degrees, minutes and seconds with their symbols.
            _answer.RealPart = Text_jiao0.Text
            Text9.Text = Text_jiao0.Text & "° = " & Text_jiao1.Text & "°" & Text_jiao2.Text & "′" & _
            Text_jiao3.Text & "." & Text_jiao4.Text & "″" & vbCrLf & Text9.Text
        End If
        Exit Sub
L1:     MsgBox("角度转换错误！", MsgBoxStyle.Exclamation)
    End Sub

End Class
