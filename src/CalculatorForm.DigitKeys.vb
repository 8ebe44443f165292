' Builds a calculator expression in Text1 from mouse presses on the digit keys 2 to 9, the memory
' keys U, V and W, the Ans key, the range connector, several function keys, backspace and the
' arithmetic operators. Each key has three handlers that work together: MouseMove shows a hover
' image and a help line in LabelHelp, MouseDown shows a pressed image and edits Text1, and
' MouseLeave clears the image. Check1 works as a one-shot modifier that most MouseDown handlers
' clear after use, and CheckCun as a second flag that turns digit and memory keys into store
' actions and is cleared once a store completes. Stored expressions and memory values are written
' to My.Settings, and each store puts a log line at the top of Text9. Optionshi gates the function
' and range keys and decides whether memory values are recalled or stored as the real part only or
' as a whole.
Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Three-way dispatch on the two flags. With both checked, stored expression 2 is loaded into
    ''' Text1. With CheckCun alone, Text1 is saved as expression 2. Otherwise the digit is appended.
    ''' Example: Text1 "12+" with neither flag checked gives "12+2". Check1 checked without CheckCun
    ''' also appends, because the inner test looks only at CheckCun.
    ''' </summary>
    Private Sub Digit2Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit2Button.MouseDown
        Digit2Button.Image = My.Resources.kuang2

        If Check1.Checked = True And CheckCun.Checked = True Then
            ' The stored text replaces the box rather than being appended: Text1 "1+" with
            ' Formula2 "3*4" becomes "3*4". CheckCun is not cleared on this path, so it stays
            ' checked after a load.
            Text1.Text = My.Settings.Formula2
        Else
            If CheckCun.Checked = True Then
                ' On a save, Text1 is left untouched, so the expression being edited stays in
                ' place. Example: Text1 "3*4" sets Formula2 to "3*4" and adds "存储表达式[2] 3*4" to
                ' Text9.
                My.Settings.Formula2 = Text1.Text
                ' The new entry is prepended, so the newest log entry is always the first line of
                ' Text9.
                Text9.Text = "存储表达式[2] " & Text1.Text & vbCrLf & Text9.Text
                ' Clearing CheckCun makes the store a single action, and the next press of this
                ' key appends a digit again.
                CheckCun.Checked = False
            Else
                ' The other digit handlers write this as Text1.Text = Text1.Text & digit; both
                ' forms build the same string.
                Text1.Text &= "2"
            End If

        End If
        ' Check1 is cleared on every path, so a checked Check1 affects only one key press.
        Check1.Checked = False
        ' Keyboard focus moves to Check1 instead of staying on the clicked button.
        Check1.Select()
    End Sub

    ''' <summary>
    ''' MouseLeave sets the null image, MouseMove sets kuang and MouseDown sets kuang2, so the three
    ''' handlers together give the idle, hover and pressed looks.
    ''' </summary>
    Private Sub Digit2Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Digit2Button.MouseLeave
        Digit2Button.Image = My.Resources.null
    End Sub

    Private Sub Digit2Button_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit2Button.MouseMove
        Digit2Button.Image = My.Resources.kuang
        ' The help line is rebuilt on every mouse move, so it shows Formula2 as it is now,
        ' including a value just saved by MouseDown.
        LabelHelp.Text = " 数字键2；↑载入表达式" & My.Settings.Formula2
    End Sub

    ''' <summary>
    ''' Uses the same dispatch as the digit-2 handler, with Formula3 and the "[3]" log tag. The
    ''' handlers for 4 to 9 repeat the pattern, each with its own setting and digit.
    ''' </summary>
    Private Sub Digit3Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit3Button.MouseDown
        Digit3Button.Image = My.Resources.kuang2

        If Check1.Checked = True And CheckCun.Checked = True Then
            Text1.Text = My.Settings.Formula3
        Else
            If CheckCun.Checked = True Then
                My.Settings.Formula3 = Text1.Text
                ' The bracketed slot number in the log matches the setting written just above, so
                ' Text9 shows which slot each expression went to.
                Text9.Text = "存储表达式[3] " & Text1.Text & vbCrLf & Text9.Text
                CheckCun.Checked = False
            Else
                Text1.Text = Text1.Text & "3"
            End If

        End If
        Check1.Checked = False
        Check1.Select()
    End Sub

    Private Sub Digit3Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Digit3Button.MouseLeave
        Digit3Button.Image = My.Resources.null
    End Sub

    Private Sub Digit3Button_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit3Button.MouseMove
        Digit3Button.Image = My.Resources.kuang
        LabelHelp.Text = " 数字键3；↑载入表达式" & My.Settings.Formula3
    End Sub

    ''' <summary>
    ''' Slot 4 loads Formula4, saves to Formula4 or appends "4", chosen by Check1 and CheckCun in
    ''' the same way as the other digit keys.
    ''' </summary>
    Private Sub Digit4Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit4Button.MouseDown
        Digit4Button.Image = My.Resources.kuang2

        If Check1.Checked = True And CheckCun.Checked = True Then
            Text1.Text = My.Settings.Formula4
        Else
            If CheckCun.Checked = True Then
                ' Overwrites whatever Formula4 held before, because each slot holds exactly one
                ' expression.
                My.Settings.Formula4 = Text1.Text
                Text9.Text = "存储表达式[4] " & Text1.Text & vbCrLf & Text9.Text
                CheckCun.Checked = False
            Else
                Text1.Text = Text1.Text & "4"
            End If

        End If
        Check1.Checked = False
        Check1.Select()
    End Sub

    Private Sub Digit4Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Digit4Button.MouseLeave
        Digit4Button.Image = My.Resources.null
    End Sub

    Private Sub Digit4Button_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit4Button.MouseMove
        Digit4Button.Image = My.Resources.kuang
        LabelHelp.Text = " 数字键4；↑载入表达式" & My.Settings.Formula4
    End Sub

    ''' <summary>
    ''' Slot 5 follows the same rules through Formula5 and the "[5]" log tag.
    ''' </summary>
    Private Sub Digit5Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit5Button.MouseDown
        Digit5Button.Image = My.Resources.kuang2

        If Check1.Checked = True And CheckCun.Checked = True Then
            Text1.Text = My.Settings.Formula5
        Else
            If CheckCun.Checked = True Then
                My.Settings.Formula5 = Text1.Text
                Text9.Text = "存储表达式[5] " & Text1.Text & vbCrLf & Text9.Text
                CheckCun.Checked = False
            Else
                Text1.Text = Text1.Text & "5"
            End If

        End If
        Check1.Checked = False
        Check1.Select()
    End Sub

    Private Sub Digit5Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Digit5Button.MouseLeave
        Digit5Button.Image = My.Resources.null
    End Sub

    Private Sub Digit5Button_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit5Button.MouseMove
        Digit5Button.Image = My.Resources.kuang
        LabelHelp.Text = " 数字键5；↑载入表达式" & My.Settings.Formula5
    End Sub

    ''' <summary>
    ''' Slot 6 follows the same rules through Formula6 and the "[6]" log tag.
    ''' </summary>
    Private Sub Digit6Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit6Button.MouseDown
        Digit6Button.Image = My.Resources.kuang2

        If Check1.Checked = True And CheckCun.Checked = True Then
            Text1.Text = My.Settings.Formula6
        Else
            If CheckCun.Checked = True Then
                My.Settings.Formula6 = Text1.Text
                Text9.Text = "存储表达式[6] " & Text1.Text & vbCrLf & Text9.Text
                CheckCun.Checked = False
            Else
                Text1.Text = Text1.Text & "6"
            End If

        End If
        Check1.Checked = False
        Check1.Select()
    End Sub

    Private Sub Digit6Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Digit6Button.MouseLeave
        Digit6Button.Image = My.Resources.null
    End Sub

    Private Sub Digit6Button_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit6Button.MouseMove
        Digit6Button.Image = My.Resources.kuang
        LabelHelp.Text = " 数字键6；↑载入表达式" & My.Settings.Formula6
    End Sub

    ''' <summary>
    ''' Slot 7 follows the same rules through Formula7 and the "[7]" log tag.
    ''' </summary>
    Private Sub Digit7Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit7Button.MouseDown
        Digit7Button.Image = My.Resources.kuang2

        If Check1.Checked = True And CheckCun.Checked = True Then
            Text1.Text = My.Settings.Formula7
        Else
            If CheckCun.Checked = True Then
                My.Settings.Formula7 = Text1.Text
                Text9.Text = "存储表达式[7] " & Text1.Text & vbCrLf & Text9.Text
                CheckCun.Checked = False
            Else
                Text1.Text = Text1.Text & "7"
            End If

        End If
        Check1.Checked = False
        Check1.Select()
    End Sub

    Private Sub Digit7Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Digit7Button.MouseLeave
        Digit7Button.Image = My.Resources.null
    End Sub

    Private Sub Digit7Button_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit7Button.MouseMove
        Digit7Button.Image = My.Resources.kuang
        LabelHelp.Text = " 数字键7；↑载入表达式" & My.Settings.Formula7
    End Sub

    ''' <summary>
    ''' Slot 8 follows the same rules through Formula8 and the "[8]" log tag.
    ''' </summary>
    Private Sub Digit8Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit8Button.MouseDown
        Digit8Button.Image = My.Resources.kuang2

        If Check1.Checked = True And CheckCun.Checked = True Then
            Text1.Text = My.Settings.Formula8
        Else
            If CheckCun.Checked = True Then
                My.Settings.Formula8 = Text1.Text
                Text9.Text = "存储表达式[8] " & Text1.Text & vbCrLf & Text9.Text
                CheckCun.Checked = False
            Else
                Text1.Text = Text1.Text & "8"
            End If

        End If
        Check1.Checked = False
        Check1.Select()
    End Sub

    Private Sub Digit8Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Digit8Button.MouseLeave
        Digit8Button.Image = My.Resources.null
    End Sub

    Private Sub Digit8Button_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit8Button.MouseMove
        Digit8Button.Image = My.Resources.kuang
        LabelHelp.Text = " 数字键8；↑载入表达式" & My.Settings.Formula8
    End Sub

    ''' <summary>
    ''' Slot 9 follows the same rules through Formula9 and the "[9]" log tag.
    ''' </summary>
    Private Sub Digit9Button_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit9Button.MouseDown
        Digit9Button.Image = My.Resources.kuang2

        If Check1.Checked = True And CheckCun.Checked = True Then
            Text1.Text = My.Settings.Formula9
        Else
            If CheckCun.Checked = True Then
                My.Settings.Formula9 = Text1.Text
                Text9.Text = "存储表达式[9] " & Text1.Text & vbCrLf & Text9.Text
                CheckCun.Checked = False
            Else
                Text1.Text = Text1.Text & "9"
            End If

        End If
        Check1.Checked = False
        Check1.Select()
    End Sub

    Private Sub Digit9Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Digit9Button.MouseLeave
        Digit9Button.Image = My.Resources.null
    End Sub

    Private Sub Digit9Button_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Digit9Button.MouseMove
        Digit9Button.Image = My.Resources.kuang
        ' The help text embeds Formula9's current text, so a new save shows up on the next mouse
        ' move.
        LabelHelp.Text = " 数字键9；↑载入表达式" & My.Settings.Formula9
    End Sub

    ''' <summary>
    ''' Has three modes. With Check1 checked, the value of U is typed into Text1. With CheckCun
    ''' checked, U is assigned from Text2 or from _answer and written to settings. Otherwise a
    ''' full-width letter token is appended.
    ''' </summary>
    Private Sub MemoryUButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoryUButton.MouseDown
        ' Any runtime error in the statements below jumps to L0, and steps already done before the
        ' error stay applied.
        On Error GoTo L0
        MemoryUButton.Image = My.Resources.kuang2

        If Check1.Checked = True Then
            ' Infinity is held as the text 正无穷大 or 负无穷大 (positive or negative infinity) and is
            ' typed as ∞ or -∞ rather than as the word.
            If MemoryU.RealPart = "正无穷大" Then
                Text1.Text &= "∞"
            ElseIf MemoryU.RealPart = "负无穷大" Then
                Text1.Text &= "-∞"
            Else
                ' With Optionshi checked, only RealPart is appended; otherwise the ToDisplayString
                ' form of U is appended.
                If Optionshi.Checked = True Then
                    Text1.Text &= MemoryU.RealPart
                Else
                    Text1.Text &= MemoryU.ToDisplayString()
                End If
            End If
            ' Check1 is cleared only after a recall, because on the other branches it is already
            ' unchecked.
            Check1.Checked = False
        Else
            If CheckCun.Checked = True Then
                ' With Optionshi checked, only the real part is set from Text2 and only
                ' UpperBoundS is saved; UpperBoundX and the imaginary part are left as they were.
                If Optionshi.Checked = True Then
                    ' The two infinity words are stored verbatim. Anything else goes through Val,
                    ' which reads the leading number and ignores the rest, so "2.5x" stores 2.5
                    ' and an empty box stores 0.
                    If Text2.Text = "正无穷大" Or Text2.Text = "负无穷大" Then
                        MemoryU.RealPart = Text2.Text
                    Else
                        MemoryU.RealPart = Val(Text2.Text)
                    End If
                    My.Settings.UpperBoundS = MemoryU.RealPart
                    Text9.Text = "存储器变量：U = " & MemoryU.RealPart & vbCrLf & Text9.Text
                Else

                    ' Otherwise U takes the last result, _answer, as a whole, and both of its
                    ' parts are saved to UpperBoundS and UpperBoundX.
                    MemoryU = _answer
                    My.Settings.UpperBoundS = MemoryU.RealPart
                    My.Settings.UpperBoundX = MemoryU.ImaginaryPart
                    Text9.Text = "存储器变量：U = " & MemoryU.ToDisplayString() & vbCrLf & Text9.Text
                End If
                ' The store is one-shot, like the expression store on the digit keys.
                CheckCun.Checked = False
            Else
                ' Appends the full-width ｕ, not the ASCII u, which keeps this token apart from the
                ' ASCII letters that the function keys append.
                Text1.Text &= "ｕ"
            End If
        End If
        Check1.Select()
        ' Exit Sub stops normal runs from falling into the error block.
        Exit Sub
L0:
        ' After the message, the handler ends without selecting Check1 or clearing CheckCun.
        MsgBox("错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub MemoryUButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MemoryUButton.MouseLeave
        MemoryUButton.Image = My.Resources.null
    End Sub

    Private Sub MemoryUButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoryUButton.MouseMove
        MemoryUButton.Image = My.Resources.kuang
        ' Shows U through ToDisplayString on each move, so the help line follows any store made
        ' since the last move.
        LabelHelp.Text = " 存储器U（U）；↑直接输入数值（Shift+U）；赋值（Ctrl+U）；U = " & MemoryU.ToDisplayString()
    End Sub

    ''' <summary>
    ''' Has the same three modes as the U handler, but V is saved to WindowS and WindowX, and the
    ''' fallback token is the full-width ｖ.
    ''' </summary>
    Private Sub MemoryVButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoryVButton.MouseDown
        On Error GoTo L0
        MemoryVButton.Image = My.Resources.kuang2

        If Check1.Checked = True Then
            If MemoryV.RealPart = "正无穷大" Then
                Text1.Text &= "∞"
            ElseIf MemoryV.RealPart = "负无穷大" Then
                Text1.Text &= "-∞"
            Else
                If Optionshi.Checked = True Then
                    Text1.Text &= MemoryV.RealPart
                Else
                    Text1.Text &= MemoryV.ToDisplayString()
                End If

            End If
            Check1.Checked = False
        Else
            If CheckCun.Checked = True Then
                If Optionshi.Checked = True Then
                    ' Infinity text is stored as is, and other input goes through Val, exactly as
                    ' for U.
                    If Text2.Text = "正无穷大" Or Text2.Text = "负无穷大" Then
                        MemoryV.RealPart = Text2.Text
                    Else
                        MemoryV.RealPart = Val(Text2.Text)
                    End If
                    ' Only WindowS is written in real-only mode; WindowX keeps its earlier value.
                    My.Settings.WindowS = MemoryV.RealPart
                    Text9.Text = "存储器变量：V = " & MemoryV.RealPart & vbCrLf & Text9.Text
                Else

                    ' Takes the whole of _answer and then saves both of its parts.
                    MemoryV = _answer
                    My.Settings.WindowS = MemoryV.RealPart
                    My.Settings.WindowX = MemoryV.ImaginaryPart
                    Text9.Text = "存储器变量：V = " & MemoryV.ToDisplayString() & vbCrLf & Text9.Text
                End If
                CheckCun.Checked = False
            Else
                Text1.Text &= "ｖ"
            End If
        End If
        Check1.Select()
        Exit Sub
L0:
        MsgBox("错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub MemoryVButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MemoryVButton.MouseLeave
        MemoryVButton.Image = My.Resources.null
    End Sub

    Private Sub MemoryVButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoryVButton.MouseMove
        MemoryVButton.Image = My.Resources.kuang
        LabelHelp.Text = " 存储器V（V）；↑直接输入数值（Shift+V）；赋值（Ctrl+V）；V = " & MemoryV.ToDisplayString()
    End Sub

    ''' <summary>
    ''' Has the same three modes as U and V, but W is saved to ViewS and ViewX, and the fallback
    ''' token is the full-width ｗ.
    ''' </summary>
    Private Sub MemoryWButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoryWButton.MouseDown
        On Error GoTo L0
        MemoryWButton.Image = My.Resources.kuang2
        If Check1.Checked = True Then
            If MemoryW.RealPart = "正无穷大" Then
                Text1.Text &= "∞"
            ElseIf MemoryW.RealPart = "负无穷大" Then
                Text1.Text &= "-∞"
            Else
                If Optionshi.Checked = True Then
                    Text1.Text &= MemoryW.RealPart
                Else
                    Text1.Text &= MemoryW.ToDisplayString()
                End If
            End If
            Check1.Checked = False
        Else
            If CheckCun.Checked = True Then
                If Optionshi.Checked = True Then
                    If Text2.Text = "正无穷大" Or Text2.Text = "负无穷大" Then
                        MemoryW.RealPart = Text2.Text
                    Else
                        MemoryW.RealPart = Val(Text2.Text)
                    End If
                    ' Only ViewS is written in real-only mode.
                    My.Settings.ViewS = MemoryW.RealPart
                    Text9.Text = "存储器变量：W = " & MemoryW.RealPart & vbCrLf & Text9.Text
                Else
                    MemoryW = _answer
                    My.Settings.ViewS = MemoryW.RealPart
                    My.Settings.ViewX = MemoryW.ImaginaryPart
                    Text9.Text = "存储器变量：W = " & MemoryW.ToDisplayString() & vbCrLf & Text9.Text
                End If
                CheckCun.Checked = False
            Else
                Text1.Text &= "ｗ"
            End If
        End If
        Check1.Select()
        Exit Sub
L0:
        ' Any runtime error during recall or store ends here with a warning box.
        MsgBox("错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub MemoryWButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MemoryWButton.MouseLeave
        MemoryWButton.Image = My.Resources.null
    End Sub

    Private Sub MemoryWButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemoryWButton.MouseMove
        MemoryWButton.Image = My.Resources.kuang
        LabelHelp.Text = " 存储器W（W）；↑直接输入数值（Shift+W）；赋值（Ctrl+W）；W = " & MemoryW.ToDisplayString()
    End Sub

    ''' <summary>
    ''' Acts only while Optionshi is checked; otherwise the press changes just the image and leaves
    ''' Check1 and focus as they were. With Check1 checked it appends the step separator |, and
    ''' otherwise the range arrow →. So "1→10|2" is typed as 1, the arrow, 10, Check1 plus this key,
    ''' then 2.
    ''' </summary>
    Private Sub RangeArrowButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RangeArrowButton.MouseDown
        RangeArrowButton.Image = My.Resources.kuang2
        If Optionshi.Checked = True Then
            If Check1.Checked = True Then
                Text1.Text &= "|"
            Else
                Text1.Text &= "→"
            End If
            ' CheckDuo is set only while it is enabled, so a disabled CheckDuo keeps its state.
            If CheckDuo.Enabled = True Then
                CheckDuo.Checked = True
            End If
            Check1.Checked = False
            Check1.Select()
        End If
    End Sub

    Private Sub RangeArrowButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RangeArrowButton.MouseLeave
        RangeArrowButton.Image = My.Resources.null
    End Sub

    Private Sub RangeArrowButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RangeArrowButton.MouseMove
        RangeArrowButton.Image = My.Resources.kuang
        LabelHelp.Text = " 连接符：下限→上限（Shift+X）；↑|步长（Shift+\）（步长值可省略）"
    End Sub

    ''' <summary>
    ''' Function keys append a name only while Optionshi is checked. Check1 switches abs to sgn and
    ''' is cleared only on that branch. Focus still moves to Check1 even when Optionshi is
    ''' unchecked.
    ''' </summary>
    Private Sub Com_abs_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_abs.MouseDown
        Com_abs.Image = My.Resources.kuang2
        If Optionshi.Checked = True Then
            If Check1.Checked = True Then
                Text1.Text &= "sgn"
                Check1.Checked = False
            Else
                Text1.Text &= "abs"
            End If
        End If
        Check1.Select()
    End Sub

    Private Sub Com_abs_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_abs.MouseLeave
        Com_abs.Image = My.Resources.null
    End Sub

    Private Sub Com_abs_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_abs.MouseMove
        Com_abs.Image = My.Resources.kuang
        LabelHelp.Text = " 绝对值函数（B）；↑符号函数（G）"
    End Sub

    ''' <summary>
    ''' Check1 switches acos to ahc; without Optionshi nothing is appended and Check1 stays as it
    ''' is.
    ''' </summary>
    Private Sub Com_acos_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_acos.MouseDown
        Com_acos.Image = My.Resources.kuang2
        If Optionshi.Checked = True Then
            If Check1.Checked = True Then
                Text1.Text &= "ahc"
                Check1.Checked = False
            Else
                Text1.Text &= "acos"
            End If
        End If
        Check1.Select()
    End Sub

    Private Sub Com_acos_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_acos.MouseLeave
        Com_acos.Image = My.Resources.null
    End Sub

    Private Sub Com_acos_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_acos.MouseMove
        Com_acos.Image = My.Resources.kuang
        LabelHelp.Text = " 反余弦函数（Shift+C）；↑反双曲余弦（Shift+O）"
    End Sub

    ''' <summary>
    ''' Recalls _answer in the same way as the memory keys recall, but has no store mode and no
    ''' error handler, so an exception raised here is not caught in this method. Without Check1 it
    ''' appends the full-width ａ token.
    ''' </summary>
    Private Sub AnsButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AnsButton.MouseDown
        AnsButton.Image = My.Resources.kuang2
        If Check1.Checked = True Then
            If _answer.RealPart = "正无穷大" Then
                Text1.Text &= "∞"
            ElseIf _answer.RealPart = "负无穷大" Then
                Text1.Text &= "-∞"
            Else
                If Optionshi.Checked = True Then
                    Text1.Text &= _answer.RealPart
                Else
                    Text1.Text &= _answer.ToDisplayString()
                End If
            End If
            Check1.Checked = False
        Else
            Text1.Text &= "ａ"
        End If
        Check1.Select()
    End Sub

    Private Sub AnsButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnsButton.MouseLeave
        AnsButton.Image = My.Resources.null
    End Sub

    Private Sub AnsButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AnsButton.MouseMove
        AnsButton.Image = My.Resources.kuang
        ' The help line shows the current _answer through ToDisplayString.
        LabelHelp.Text = " 结果存储器（A）；↑直接输入数值（Shift+A）；Ans = " & _answer.ToDisplayString()
    End Sub

    ''' <summary>
    ''' Check1 switches asin to ahs.
    ''' </summary>
    Private Sub Com_asin_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_asin.MouseDown
        Com_asin.Image = My.Resources.kuang2
        If Optionshi.Checked = True Then
            If Check1.Checked = True Then
                Text1.Text &= "ahs"
                Check1.Checked = False
            Else
                Text1.Text &= "asin"
            End If
        End If
        Check1.Select()
    End Sub

    Private Sub Com_asin_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_asin.MouseLeave
        Com_asin.Image = My.Resources.null
    End Sub

    Private Sub Com_asin_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_asin.MouseMove
        Com_asin.Image = My.Resources.kuang
        LabelHelp.Text = " 反正弦函数（Shift+S）；↑反双曲正弦（Shift+H）"
    End Sub

    ''' <summary>
    ''' Check1 switches atan to aht.
    ''' </summary>
    Private Sub Com_atan_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_atan.MouseDown
        Com_atan.Image = My.Resources.kuang2
        If Optionshi.Checked = True Then
            If Check1.Checked = True Then
                Text1.Text &= "aht"
                Check1.Checked = False
            Else
                Text1.Text &= "atan"
            End If
        End If
        Check1.Select()
    End Sub

    Private Sub Com_atan_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_atan.MouseLeave
        Com_atan.Image = My.Resources.null
    End Sub

    Private Sub Com_atan_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_atan.MouseMove
        Com_atan.Image = My.Resources.kuang
        LabelHelp.Text = " 反正切函数（Shift+T）；↑反双曲正切（Shift+N）"
    End Sub

    Private Sub Com_back_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_back.MouseDown
        Com_back.Image = My.Resources.kuang2
        ' The empty check matters, because Strings.Left with a length of -1 throws
        ' ArgumentException. Example: "12+" becomes "12", and a single character becomes empty.
        If Text1.Text <> "" Then Text1.Text = Strings.Left(Text1.Text, Text1.Text.Length - 1)
        Check1.Select()
        ' Backspace also cancels a pending Check1.
        Check1.Checked = False
    End Sub

    Private Sub Com_back_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_back.MouseLeave
        Com_back.Image = My.Resources.null
    End Sub

    Private Sub Com_back_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_back.MouseMove
        Com_back.Image = My.Resources.kuang
        LabelHelp.Text = " 清除算式框中最后一个字母（BackSpace）"
    End Sub

    Private Sub Com_cheng_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_cheng.MouseDown
        Com_cheng.Image = My.Resources.kuang2
        ' Multiply and divide are appended with a space on each side, while ^ is appended bare.
        ' For "3" this gives "3 * " and "3^".
        Text1.Text &= " * "
        Check1.Select()
        Check1.Checked = False
    End Sub

    Private Sub Com_cheng_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_cheng.MouseLeave
        Com_cheng.Image = My.Resources.null
    End Sub

    Private Sub Com_cheng_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_cheng.MouseMove
        Com_cheng.Image = My.Resources.kuang
        LabelHelp.Text = " 乘法运算（*）"
    End Sub

    Private Sub Com_chengfang_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_chengfang.MouseDown
        Com_chengfang.Image = My.Resources.kuang2
        ' No Optionshi check applies here, so power can be typed in either mode, as can the
        ' arithmetic operators.
        Text1.Text &= "^"
        Check1.Select()
        Check1.Checked = False
    End Sub

    Private Sub Com_chengfang_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_chengfang.MouseLeave
        Com_chengfang.Image = My.Resources.null
    End Sub

    Private Sub Com_chengfang_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_chengfang.MouseMove
        Com_chengfang.Image = My.Resources.kuang
        LabelHelp.Text = " 乘方运算（Shift+6）"
    End Sub

    Private Sub DivideButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DivideButton.MouseDown
        DivideButton.Image = My.Resources.kuang2
        ' Divide pads its symbol with spaces, the same as multiply.
        Text1.Text &= " / "
        Check1.Select()
        Check1.Checked = False
    End Sub

    Private Sub DivideButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DivideButton.MouseLeave
        DivideButton.Image = My.Resources.null
    End Sub

    Private Sub DivideButton_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DivideButton.MouseMove
        DivideButton.Image = My.Resources.kuang
        LabelHelp.Text = " 除法运算（/）"
    End Sub

    ''' <summary>
    ''' Check1 switches cos to hcos. The h comes first here, while the inverse hyperbolic names put
    ''' it second (ahc, ahs, aht).
    ''' </summary>
    Private Sub Com_cos_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_cos.MouseDown
        Com_cos.Image = My.Resources.kuang2
        If Optionshi.Checked = True Then
            If Check1.Checked = True Then
                Text1.Text &= "hcos"
                Check1.Checked = False
            Else
                Text1.Text &= "cos"
            End If
        End If
        Check1.Select()
    End Sub

    Private Sub Com_cos_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Com_cos.MouseLeave
        Com_cos.Image = My.Resources.null
    End Sub

    Private Sub Com_cos_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Com_cos.MouseMove
        Com_cos.Image = My.Resources.kuang
        LabelHelp.Text = " 余弦函数（C）；↑若计算双曲余弦（O）"
    End Sub
End Class
