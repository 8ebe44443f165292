' Runs several calculator tabs: converting degrees, minutes and seconds to decimal degrees, a
' statistics list, unit conversion, a Gregorian/lunar date lookup and counting the time between
' two dates. The angle, unit and date-count tools store their result in _answer.RealPart, which
' the copy button puts on the clipboard, and they add a line to the top of the Text9 history so
' the newest entry comes first. Every edit to the statistics list is followed by tongji and then
' CopyStatisticToResult. The unit radios load one unit array into both combo boxes, and the
' conversion handlers use ResolveUnit to get each unit's factor and category code. The date-count
' radios set the shared datei interval that ButtonTS_Click passes to DateDiff.
Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form


    Private Sub Button_jiao2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_jiao2.Click
        ' Any conversion failure, such as CInt overflowing on a huge entry, jumps to L0 and shows
        ' a message instead of raising.
        On Error GoTo L0
        ' Degrees, minutes and seconds are rounded to integers first. The 59 caps come after
        ' rounding, so 59.7 minutes becomes 60 and is then cut back to 59. Minutes and seconds get
        ' only upper caps.
        Text_jiao1.Text = CInt(Val(Text_jiao1.Text))
        Text_jiao2.Text = CInt(Val(Text_jiao2.Text))
        If Val(Text_jiao2.Text) > 59 Then Text_jiao2.Text = "59"
        Text_jiao3.Text = CInt(Val(Text_jiao3.Text))
        If Val(Text_jiao3.Text) > 59 Then Text_jiao3.Text = "59"
        ' Text_jiao4 holds the digits after the decimal point of the seconds. It is kept within 0
        ' to 9999 but is not rounded.
        If Val(Text_jiao4.Text) > 9999 Then Text_jiao4.Text = "9999"
        If Val(Text_jiao4.Text) < 0 Then Text_jiao4.Text = "0"
        Dim xiaoshujiao, miao, f1 As Decimal
        ' Putting "0." in front turns the digits into a fraction: "5" gives 0.5 and "25" gives
        ' 0.25.
        xiaoshujiao = Val("0." + Text_jiao4.Text)
        miao = CDec(Text_jiao3.Text) + xiaoshujiao
        ' f1 is the total in minutes. For 30°15′30.5″, miao is 30.5 and f1 = 15 + 30.5/60 =
        ' 15.50833..., so the result is 30 + f1/60 = 30.25847...
        f1 = CDec(Text_jiao2.Text) + miao / 60
        ' For negative degrees the fraction is subtracted, so it increases the size of the angle:
        ' -30°15′ gives -30.25, not -29.75.
        If Text_jiao1.Text >= 0 Then
            Text_jiao0.Text = CDec(Text_jiao1.Text) + f1 / 60
        Else
            Text_jiao0.Text = CDec(Text_jiao1.Text) - f1 / 60
        End If
        ' Stored so Button_TjCopy can put this value on the clipboard.
        _answer.RealPart = Text_jiao0.Text
        Text9.Text = Text_jiao1.Text + "°" + Text_jiao2.Text + "′" + Text_jiao3.Text + "." + Text_jiao4.Text + "″ = " + Text_jiao0.Text + "°" & vbCrLf & Text9.Text
        Exit Sub
L0:
        MsgBox("角度转换错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub Buttonshan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonshan.Click
        ' The guards do nothing when the list is empty or no item is selected, but the statistics
        ' are still recomputed.
        If ListTJ.Items.Count > 0 AndAlso ListTJ.SelectedIndex >= 0 Then ListTJ.Items.RemoveAt(ListTJ.SelectedIndex)
        tongji()
        CopyStatisticToResult()
    End Sub

    Private Sub Buttonclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonclear.Click
        ' The statistics are recomputed from the now-empty list, in the same order as the other
        ' list edits.
        ListTJ.Items.Clear()
        tongji()
        CopyStatisticToResult()
    End Sub

    Private Sub Button_TjCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_TjCopy.Click
        ' This copies the last result of whichever tool ran most recently, not only a statistic.
        ' An empty result leaves the clipboard empty.
        My.Computer.Clipboard.Clear()
        If _answer.RealPart <> "" Then My.Computer.Clipboard.SetText(_answer.RealPart)
    End Sub

    Private Sub TextTJ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextTJ.KeyPress
        If e.KeyChar = vbCr Then
            ' Val converts the entry to a number, so non-numeric text is stored as 0 and "12abc"
            ' as 12.
            TextTJ.Text = Val(TextTJ.Text)
            ListTJ.Items.Add(TextTJ.Text)
            TextTJ.Text = ""
            tongji()
            CopyStatisticToResult()
        End If
    End Sub

    Private Sub TabPMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPMain.MouseMove
        ' Moving over the tab background clears the hint that the control handlers below set.
        LabelHelp.Text = ""
    End Sub

    Private Sub TabPTongji_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPTongji.MouseMove
        LabelHelp.Text = ""
    End Sub

    Private Sub TextTJ_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextTJ.MouseMove
        LabelHelp.Text = " 输入需要统计的数值，回车键确认输入并计算统计结果"
    End Sub

    Private Sub ListTJ_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListTJ.MouseMove
        LabelHelp.Text = " 统计数值列表"
    End Sub

    Private Sub Button_TjCopy_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button_TjCopy.MouseMove
        LabelHelp.Text = " 将选中的统计项结果复制到剪贴板中"
    End Sub

    Private Sub Buttonclear_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Buttonclear.MouseMove
        LabelHelp.Text = " 清除列表中的所有数值"
    End Sub

    Private Sub Buttonshan_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Buttonshan.MouseMove
        LabelHelp.Text = " 删除列表中选中的数值并更新统计结果"
    End Sub

    Private Sub Button_ZH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ZH.Click
        On Error GoTo L0
        ' ResolveUnit gives the unit's factor as RealPart text and its category code as
        ' ImaginaryPart. A conversion is done only when both codes match.
        Factor1 = Val(ResolveUnit(Me.ComboZH1.Text).RealPart)
        Factor2 = Val(ResolveUnit(Me.ComboZH2.Text).RealPart)
        tong1 = ResolveUnit(ComboZH1.Text).ImaginaryPart
        tong2 = ResolveUnit(ComboZH2.Text).ImaginaryPart
        TextZH1.Text = Val(TextZH1.Text)
        ' For temperature the factors are offsets, not ratios.
        If tong1 = 8 And tong2 = 8 Then '温度
            ' A factor of 32 on either side sends the pair to the Fahrenheit formulas. These pick
            ' a formula by the factors: 32 Fahrenheit, 0 Celsius, 273.15 Kelvin.
            If Factor1 <> 32 And Factor2 <> 32 Then
                ' Between Celsius and Kelvin the offsets apply directly: 300 K gives 300 - 273.15
                ' + 0 = 26.85.
                TextZH2.Text = Val(TextZH1.Text) - Factor1 + Factor2
            Else
                If Factor1 = 32 Then
                    ' A Factor2 outside these three cases leaves TextZH2 unchanged.
                    Select Case Factor2
                        Case 0
                            TextZH2.Text = (5 / 9) * (Val(TextZH1.Text) - 32)
                        Case 273.15
                            TextZH2.Text = (5 / 9) * (Val(TextZH1.Text) - 32) + 273.15
                        Case 32
                            TextZH2.Text = Val(TextZH1.Text)
                    End Select
                ElseIf Factor1 = 0 Then
                    ' Celsius to Fahrenheit: 100 gives 100*9/5+32 = 212.
                    TextZH2.Text = Val(TextZH1.Text) * 9 / 5 + 32
                Else
                    ' Any other source factor is treated as Kelvin: 273.15 gives 32.
                    TextZH2.Text = (Val(TextZH1.Text) - 273.15) * 9 / 5 + 32
                End If
            End If
        ElseIf tong1 = tong2 Then
            ' Other categories scale by the ratio of the factors. With factors 1000 and 1, an
            ' input of 2 gives 2000.
            TextZH2.Text = (Factor1 / Factor2) * Val(TextZH1.Text)
        Else
            ' Units from different categories give an empty result, which also empties
            ' _answer.RealPart.
            Me.TextZH2.Text = ""
        End If
        _answer.RealPart = Me.TextZH2.Text
        Me.Text9.Text = "单位换算：" & TextZH1.Text & ComboZH1.Text & " = " & TextZH2.Text & ComboZH2.Text & vbCrLf & Text9.Text
        Exit Sub
L0:
        MsgBox("单位转换错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub RBchang_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBchang.CheckedChanged
        ' CheckedChanged also fires when a radio is unchecked, so this guard reloads the lists
        ' only for the newly selected category. The other category radios below follow the same
        ' pattern with their own arrays.
        If RBchang.Checked Then
            Me.GroupZH.Text = "长度"
            Me.ComboZH1.Text = "千米"
            Me.ComboZH2.Text = "米"
            ' Both combos are refilled from the same array after the default unit names are set.
            Me.ComboZH1.Items.Clear()
            Me.ComboZH2.Items.Clear()
            Me.ComboZH1.Items.AddRange(changdu)
            Me.ComboZH2.Items.AddRange(changdu)
            ' The output is cleared so a result from the previous category is not left showing.
            Me.TextZH2.Text = ""
        End If
    End Sub

    Private Sub RBmian_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBmian.CheckedChanged
        If RBmian.Checked Then
            Me.GroupZH.Text = "面积"
            Me.ComboZH1.Text = "平方千米"
            Me.ComboZH2.Text = "平方米"
            Me.ComboZH1.Items.Clear()
            Me.ComboZH2.Items.Clear()
            Me.ComboZH1.Items.AddRange(mianji)
            Me.ComboZH2.Items.AddRange(mianji)
            Me.TextZH2.Text = ""
        End If
    End Sub

    Private Sub VolumeRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolumeRadio.CheckedChanged
        If VolumeRadio.Checked Then
            Me.GroupZH.Text = "体积/容积"
            Me.ComboZH1.Text = "立方米"
            Me.ComboZH2.Text = "升"
            Me.ComboZH1.Items.Clear()
            Me.ComboZH2.Items.Clear()
            Me.ComboZH1.Items.AddRange(_volumeUnits)
            Me.ComboZH2.Items.AddRange(_volumeUnits)
            Me.TextZH2.Text = ""
        End If
    End Sub

    Private Sub MassRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MassRadio.CheckedChanged
        If MassRadio.Checked Then
            Me.GroupZH.Text = "质量"
            Me.ComboZH1.Text = "砘"
            Me.ComboZH2.Text = "千克"
            Me.ComboZH1.Items.Clear()
            Me.ComboZH2.Items.Clear()
            Me.ComboZH1.Items.AddRange(zhiliang)
            Me.ComboZH2.Items.AddRange(zhiliang)
            Me.TextZH2.Text = ""
        End If
    End Sub

    Private Sub RBwen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBwen.CheckedChanged
        If RBwen.Checked Then
            Me.GroupZH.Text = "温度"
            Me.ComboZH1.Text = "开尔文"
            Me.ComboZH2.Text = "摄氏度"
            Me.ComboZH1.Items.Clear()
            Me.ComboZH2.Items.Clear()
            Me.ComboZH1.Items.AddRange(wendu)
            Me.ComboZH2.Items.AddRange(wendu)
            Me.TextZH2.Text = ""
        End If
    End Sub

    Private Sub PressureRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PressureRadio.CheckedChanged
        If PressureRadio.Checked Then
            Me.GroupZH.Text = "压强"
            Me.ComboZH1.Text = "标准大气压"
            Me.ComboZH2.Text = "帕"
            Me.ComboZH1.Items.Clear()
            Me.ComboZH2.Items.Clear()
            Me.ComboZH1.Items.AddRange(_pressureUnits)
            Me.ComboZH2.Items.AddRange(_pressureUnits)
            Me.TextZH2.Text = ""
        End If
    End Sub

    Private Sub HeatRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeatRadio.CheckedChanged
        If HeatRadio.Checked Then
            Me.GroupZH.Text = "热功"
            Me.ComboZH1.Text = "卡"
            Me.ComboZH2.Text = "焦耳"
            Me.ComboZH1.Items.Clear()
            Me.ComboZH2.Items.Clear()
            Me.ComboZH1.Items.AddRange(regong)
            Me.ComboZH2.Items.AddRange(regong)
            Me.TextZH2.Text = ""
        End If
    End Sub

    Private Sub ForceRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForceRadio.CheckedChanged
        If ForceRadio.Checked Then
            Me.GroupZH.Text = "力"
            Me.ComboZH1.Text = "千克力"
            Me.ComboZH2.Text = "牛顿"
            Me.ComboZH1.Items.Clear()
            Me.ComboZH2.Items.Clear()
            Me.ComboZH1.Items.AddRange(_forceUnits)
            Me.ComboZH2.Items.AddRange(_forceUnits)
            Me.TextZH2.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Repeats Button_ZH_Click's conversion when Enter is pressed in the input box, so the two
    ''' copies must be kept in step. Here the ratio is computed as value*Factor1/Factor2.
    ''' </summary>
    Private Sub TextZH1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextZH1.KeyPress
        On Error GoTo L0
        If e.KeyChar = vbCr Then
            Factor1 = Val(ResolveUnit(ComboZH1.Text).RealPart)
            Factor2 = Val(ResolveUnit(ComboZH2.Text).RealPart)
            tong1 = ResolveUnit(ComboZH1.Text).ImaginaryPart
            tong2 = ResolveUnit(ComboZH2.Text).ImaginaryPart
            TextZH1.Text = Val(TextZH1.Text)
            If tong1 = 8 And tong2 = 8 Then '温度
                If Factor1 <> 32 And Factor2 <> 32 Then
                    TextZH2.Text = Val(TextZH1.Text) - Factor1 + Factor2
                Else
                    If Factor1 = 32 Then
                        Select Case Factor2
                            Case 0
                                TextZH2.Text = (5 / 9) * (Val(TextZH1.Text) - 32)
                            Case 273.15
                                TextZH2.Text = (5 / 9) * (Val(TextZH1.Text) - 32) + 273.15
                            Case 32
                                TextZH2.Text = Val(TextZH1.Text)
                        End Select
                    ElseIf Factor1 = 0 Then
                        TextZH2.Text = Val(TextZH1.Text) * 9 / 5 + 32
                    Else
                        TextZH2.Text = (Val(TextZH1.Text) - 273.15) * 9 / 5 + 32
                    End If
                End If
            ElseIf tong1 = tong2 Then
                TextZH2.Text = (Val(TextZH1.Text) * Factor1) / Factor2
            Else
                Me.TextZH2.Text = ""
            End If
            _answer.RealPart = Me.TextZH2.Text
            Me.Text9.Text = "单位换算：" & TextZH1.Text & ComboZH1.Text & " = " & TextZH2.Text & ComboZH2.Text & vbCrLf & Text9.Text
        End If
        Exit Sub
L0:
        MsgBox("单位转换错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub ButtonTyin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTyin.Click
        On Error GoTo L0
        ' Clamping runs before parsing, so the combo text is adjusted first. Non-numeric text or
        ' Int16 overflow jumps to L0.
        ClampLunarDateInputs()
        Dim j As String
        Dim y, m, d As Int16
        Dim cy As String = ""
        Dim gm As String = ""
        y = Val(YearComboBox.Text)
        m = Val(CBMonth.Text)
        d = Val(CBday.Text)
        ' The two False flags differ from ButtonTyang_Click's call. The cy and gm texts filled in
        ' by the call are shown in front of the returned date.
        j = GetYLDate(y, m, d, cy, gm, False, False)
        TextTimeLi.Text = cy & "（" & gm & "）年" & j
        Exit Sub
L0:
        MsgBox("请填入纯数字！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub ButtonTyang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTyang.Click
        On Error GoTo L0
        ClampLunarDateInputs()
        Dim j As String
        Dim y, m, d As Int16
        Dim r As Boolean
        Dim gm As String = ""
        Dim cy As String = ""
        y = Val(YearComboBox.Text)
        m = Val(CBMonth.Text)
        d = Val(CBday.Text)
        r = ChRun.Checked
        ' r is passed in from ChRun and copied back afterwards, so any change made to it through
        ' the parameter shows on the checkbox. The text shown is built from y, m and d, not from
        ' j.
        j = GetYLDate(y, m, d, gm, cy, True, r)
        ChRun.Checked = r
        TextTimeLi.Text = y & "年" & m & "月" & d & "日"
        Exit Sub
L0:
        MsgBox("请填入纯数字！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub ButtonTS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTS.Click
        On Error GoTo L0
        ' j starts at -1, so with neither end included the count is the days strictly between. 1
        ' Jan to 3 Jan gives 2 - 1 = 1, and each checked box adds one, so both give 3.
        Dim j As Long = -1
        If RBday.Checked Then
            If CheckTShou.Checked Then j = j + 1
            If CheckTmo.Checked Then j = j + 1
            ' Abs makes the order of the two pickers irrelevant.
            TextTJG.Text = Math.Abs(DateDiff(datei, StartDatePicker.Value, EndDatePicker.Value)) + j
            ' The same start and end with neither box checked gives -1, which is clamped to 0.
            If TextTJG.Text < 0 Then TextTJG.Text = "0"
        Else
            ' Other intervals ignore the two checkboxes.
            TextTJG.Text = Math.Abs(DateDiff(datei, StartDatePicker.Value, EndDatePicker.Value))
        End If
        _answer.RealPart = TextTJG.Text
        Text9.Text = "从 " & StartDatePicker.Text & " 到 " & EndDatePicker.Text & " 总共 " & TextTJG.Text & Me.LabelTJG.Text & vbCrLf & Text9.Text
        Exit Sub
L0:
        MsgBox("错误！", MsgBoxStyle.Exclamation)
    End Sub

    Private Sub RBday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBday.CheckedChanged
        ' datei is the interval string passed to DateDiff, and LabelTJG supplies the unit word
        ' added to the history line.
        LabelTJG.Text = "天"
        datei = "d"
    End Sub

    Private Sub RadioWeekday_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioWeekday.CheckedChanged
        LabelTJG.Text = "周"
        ' DateDiff's "w" interval counts whole weeks.
        datei = "w"
    End Sub

    Private Sub RBmonth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBmonth.CheckedChanged
        LabelTJG.Text = "月"
        datei = "m"
    End Sub

    Private Sub RBquarter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBquarter.CheckedChanged
        LabelTJG.Text = "季度"
        datei = "q"
    End Sub

    Private Sub RadioYear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioYear.CheckedChanged
        LabelTJG.Text = "年"
        datei = "yyyy"
    End Sub

End Class
