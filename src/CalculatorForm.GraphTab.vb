' Draws function graphs into a shared bitmap, works out dates and weekdays, evaluates expressions
' on a background worker, and defines a complex-number structure. For graphs, ButtonHanZB_Click
' draws axes for the typed x and y ranges and locks those inputs. ButtonHanTX_Click samples the
' expression through NormalizeExpression and Evaluate and places each point with the same
' MapToScreen mapping. Both draw through the shared _graphics and then copy hanbmp onto
' PictureHan, and PictureHan_Paint repeats that copy on every repaint. ButtonHanC_Click clears the
' picture and unlocks the range inputs. BgWorker_DoWork leaves its result in the shared _answer,
' which BgWorker_RunWorkerCompleted then shows.
Option Explicit On
Imports Microsoft.VisualBasic



Partial Friend Class CalculatorForm
    Inherits System.Windows.Forms.Form

#Region "声明"

#End Region
#Region "图像函数"


    ''' <summary>
    ''' Draws the axes, arrows, labels and ticks for x1..x2 and y1..y2. The axis lines run across
    ''' the 10..246 pixel square and cross where MapToScreen puts the origin, or on the edge of its
    ''' 27..227 area. Any error shows one generic message.
    ''' </summary>
    Private Sub ButtonHanZB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHanZB.Click
        ' Any runtime error jumps to ErrHandling before the final copy and the input lock, so the
        ' range inputs stay editable.
        On Error GoTo ErrHandling
        Dim points1(2) As Point
        Dim points2(2) As Point
        Dim fmt As New Drawing.StringFormat, fmt1 As New Drawing.StringFormat
        Dim f As New Pen(ColorHan.Color, 1)
        Dim b As New SolidBrush(ColorHan.Color)
        Dim font As New Font("Times New Roman", 12, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point)
        Dim font1 As New Font("Times New Roman", 8, FontStyle.Regular, GraphicsUnit.Point)
        fmt.Alignment = StringAlignment.Center
        fmt.LineAlignment = StringAlignment.Near
        fmt1.Alignment = StringAlignment.Far
        fmt1.LineAlignment = StringAlignment.Center
        Dim i As Integer, j As Integer
        ' Ends of the drawn axis lines: the x axis runs from 10 to 246 and the y axis from 246 up
        ' to 10, a little beyond the 27..227 area that MapToScreen plots into.
        Const ox As Integer = 10
        Const oy As Integer = 246
        Const xx As Integer = 246
        Const xy As Integer = 10
        Dim xa As Point
        Dim xb As Point
        Dim xc As Point
        Dim ya As Point
        Dim yb As Point
        Dim yc As Point
        Dim ox1 As Point
        Dim oy1 As Point
        Dim xi As Point
        Dim xj As Point
        Dim yi As Point
        Dim yj As Point
        Dim i1 As Double, j1 As Double
        Dim x1 As Double = Val(TextHanX1.Text)
        Dim x2 As Double = Val(TextHanX2.Text)
        Dim y1 As Double = Val(TextHanY1.Text)
        Dim y2 As Double
        ' Equal scale makes the y span as long as the x span and writes it back to the box; e.g. x
        ' -5..5 with y1 = -2 gives y2 = 8.
        If CheckHan.Checked = True Then
            y2 = y1 + x2 - x1
            TextHanY2.Text = y2
        Else
            y2 = Val(TextHanY2.Text)
        End If
        Dim lenx As Double
        Dim leny As Double
        Dim xks As Double
        Dim yks As Double
        Dim zbx As Point
        Dim zby As Point
        ' Rejects an empty or reversed range before any division by x2 - x1 or y2 - y1.
        If x1 >= x2 Or y1 >= y2 Then
            MsgBox("请正确输入取值范围！", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If x1 * x2 < 0 Then
            ' The y-axis sits at the fraction of the width where x is zero; e.g. x1=-5, x2=5 gives
            ' 0.5*200+27 = 127.
            ox1.X = Math.Abs(x1) / (x2 - x1) * 200 + 27
        Else
            ' If the x range does not cross zero, the y axis goes on the left edge when x is all
            ' non-negative and on the right edge when all negative; x1 = 0 lands on 27 and x2 = 0
            ' on 227, which is where zero maps.
            If x1 >= 0 Then
                ox1.X = 27
            Else
                ox1.X = 227
            End If
        End If
        If y1 * y2 < 0 Then
            ' Screen y grows downward, so the x-axis sits |y2|/(y2-y1) of the height below the
            ' top; e.g. y1=-2, y2=6 gives 6/8*200+27 = 177.
            oy1.Y = Math.Abs(y2) / (y2 - y1) * 200 + 27
        Else
            If y1 >= 0 Then
                ' With y all non-negative the x-axis goes on the bottom edge of the area.
                oy1.Y = 227
            Else
                ' With y all negative, the x axis goes on the top edge.
                oy1.Y = 27
            End If
        End If
        ' Arrowhead of the x axis: the tip sits at the right end and two barbs lie 8 px back, 2 px
        ' below and above.
        xa.X = xx
        xa.Y = oy1.Y
        xb.X = xx - 8
        xb.Y = oy1.Y + 2
        xc.X = xx - 8
        xc.Y = oy1.Y - 2
        ' Arrowhead of the y axis at the top, built the same way.
        ya.X = ox1.X
        ya.Y = xy
        yb.X = ox1.X + 2
        yb.Y = xy + 8
        yc.X = ox1.X - 2
        yc.Y = xy + 8
        ' Label anchors: "x" goes 22 px above the right end, "y" 12 px right of the top, and the
        ' origin "o" 12 px left of and 4 px above the crossing; zby is reused later for tick
        ' positions.
        xi.X = xx - 1 - 21
        xi.Y = oy1.Y - 22
        yi.X = ox1.X + 12
        yi.Y = xy
        zby.X = ox1.X - 12
        zby.Y = oy1.Y - 4
        points1(0) = xa
        points1(1) = xb
        points1(2) = xc
        points2(0) = ya
        points2(1) = yb
        points2(2) = yc
        _graphics.DrawLine(f, ox, oy1.Y, xx, oy1.Y)
        _graphics.DrawLine(f, ox1.X, xy, ox1.X, oy)
        _graphics.DrawLine(f, xa, xb)
        _graphics.DrawLine(f, xa, xc)
        _graphics.DrawLine(f, ya, yb)
        _graphics.DrawLine(f, ya, yc)

        _graphics.DrawString("x", font, b, xi, fmt)
        _graphics.DrawString("y", font, b, yi, fmt)
        ' A product of zero or less means the range contains zero, so "o" appears only when both
        ' ranges include the origin.
        If x1 * x2 <= 0 And y1 * y2 <= 0 Then _graphics.DrawString("o", font, b, zby)
        ' Tick spacings are read as absolute values, so a negative entry acts like its positive.
        xks = Math.Abs(Val(TextHanSX.Text))
        yks = Math.Abs(Val(TextHanSY.Text))
        ' Ticks are drawn only when the spacing is below the range and above a twentieth of it;
        ' e.g. a range of 10 accepts spacings between 0.5 and 10, and a spacing of 0 draws none.
        If xks * 20 > x2 - x1 And xks < x2 - x1 Then
            i1 = xks
            ' Positive ticks start at one spacing and climb; zero itself never gets a tick.
            Do While i1 <= x2
                ' When the range starts above the first tick, this jumps to the next multiple
                ' above x1; e.g. x1 = 3, xks = 2 gives 2 - 1 + 3 = 4.
                If i1 <= x1 Then i1 = xks - x1 Mod xks + x1
                ' Ticks sit on the x axis: at y = 0 if the range crosses zero, otherwise on the
                ' edge that oy1 was given.
                If y1 * y2 < 0 Then
                    j1 = 0
                Else
                    If y1 >= 0 Then
                        j1 = y1
                    Else
                        j1 = y2
                    End If
                End If
                ' The tick rises 5 px from the axis point, and its label is centred under that
                ' point.
                zbx = MapToScreen(i1, j1, x1, x2, y1, y2)
                xj.X = zbx.X
                xj.Y = zbx.Y - 5
                _graphics.DrawLine(f, zbx, xj)
                _graphics.DrawString(i1, font1, b, zbx, fmt)
                i1 = i1 + xks
            Loop
            ' Negative ticks step down from minus one spacing and run only while they stay at or
            ' above x1.
            i1 = -xks
            Do While i1 >= x1
                ' For an all-negative range this jumps to the first multiple below x2; e.g. x2 =
                ' -3, xks = 2 gives -2 + 1 - 3 = -4, since VB Mod keeps the sign of -3.
                If i1 >= x2 Then i1 = -xks - x2 Mod xks + x2
                If y1 * y2 < 0 Then
                    j1 = 0
                Else
                    If y1 >= 0 Then
                        j1 = y1
                    Else
                        j1 = y2
                    End If
                End If
                zbx = MapToScreen(i1, j1, x1, x2, y1, y2)
                xj.X = zbx.X
                xj.Y = zbx.Y - 5
                _graphics.DrawLine(f, zbx, xj)
                _graphics.DrawString(i1, font1, b, zbx, fmt)
                i1 = i1 - xks
            Loop
        End If
        ' Same rule and loops for the y ticks, which point 5 px to the right, with labels
        ' right-aligned and vertically centred at the axis point.
        If yks * 20 > y2 - y1 And yks < y2 - y1 Then
            j1 = yks
            Do While j1 <= y2
                If j1 <= y1 Then j1 = yks - y1 Mod yks + y1
                ' Y ticks sit on the y axis, placed by the same rule that set ox1.
                If x1 * x2 < 0 Then
                    i1 = 0
                Else
                    If x1 >= 0 Then
                        i1 = x1
                    Else
                        i1 = x2
                    End If
                End If
                zby = MapToScreen(i1, j1, x1, x2, y1, y2)
                yj.X = zby.X + 5
                yj.Y = zby.Y
                _graphics.DrawLine(f, zby, yj)
                _graphics.DrawString(j1, font1, b, zby, fmt1)
                j1 = j1 + yks
            Loop
            j1 = -yks
            Do While j1 >= y1
                If j1 >= y2 Then j1 = -yks - y2 Mod yks + y2
                If x1 * x2 < 0 Then
                    i1 = 0
                Else
                    If x1 >= 0 Then
                        i1 = x1
                    Else
                        i1 = x2
                    End If
                End If
                zby = MapToScreen(i1, j1, x1, x2, y1, y2)
                yj.X = zby.X + 5
                yj.Y = zby.Y
                _graphics.DrawLine(f, zby, yj)
                _graphics.DrawString(j1, font1, b, zby, fmt1)
                j1 = j1 - yks
            Loop
        End If
        ' The bitmap reaches the screen only after all drawing is done.
        Using g = PictureHan.CreateGraphics : g.DrawImage(hanbmp, 0, 0) : End Using
        ' Locking the range keeps later curves from ButtonHanTX_Click on the same mapping as these
        ' axes; ButtonHanC_Click unlocks it.
        ButtonHanZB.Enabled = False
        TextHanX1.Enabled = False
        TextHanX2.Enabled = False
        TextHanY1.Enabled = False
        TextHanY2.Enabled = False
        TextHanSX.Enabled = False
        TextHanSY.Enabled = False
        Exit Sub
ErrHandling:
        MsgBox("错误！", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Clears the bitmap to white, shows it at once, and unlocks the axis controls so a new range
    ''' can be drawn.
    ''' </summary>
    Private Sub ButtonHanC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHanC.Click
        _graphics.Clear(Color.White)
        Using g = PictureHan.CreateGraphics : g.DrawImage(hanbmp, 0, 0) : End Using
        ButtonHanZB.Enabled = True
        TextHanX1.Enabled = True
        TextHanX2.Enabled = True
        TextHanY1.Enabled = True
        TextHanY2.Enabled = True
        TextHanSX.Enabled = True
        TextHanSY.Enabled = True
    End Sub

    ''' <summary>
    ''' Draws one curve on top of whatever is already in the bitmap, so several functions can share
    ''' one set of axes.
    ''' </summary>
    Private Sub ButtonHanTX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHanTX.Click
        On Error GoTo Errh
        ' Optionshi is the same switch BgWorker_DoWork reads to choose real-only evaluation.
        Optionshi.Checked = True
        Option2.Checked = True
        Dim f As New Pen(ColorHan.Color, 1)
        Dim i As String 'xi
        Dim j As Integer
        Dim k As Double 'dx
        Dim d As String
        Dim points(200) As Point
        j = 0
        ' Both cases of x become the full-width ｘ, matching what BgWorker_DoWork does before
        ' NormalizeExpression; the rewritten text stays in the box.
        TextHanX.Text = TextHanX.Text.Replace("X", "ｘ")
        TextHanX.Text = TextHanX.Text.Replace("x", "ｘ")
        ' Expression is a shared field that ButtonHanZai_Click also copies back into TextHanX.
        Expression = NormalizeExpression(TextHanX.Text, False)
        Dim x1 As Double = Val(TextHanX1.Text)
        Dim x2 As Double = Val(TextHanX2.Text)
        Dim y1 As Double = Val(TextHanY1.Text)
        Dim y2 As Double
        ' Same equal-scale rule as the axes, so the curve uses the range the axes were drawn with.
        If CheckHan.Checked = True Then
            y2 = y1 + x2 - x1
            TextHanY2.Text = y2
        Else
            y2 = Val(TextHanY2.Text)
        End If
        ' The range is cut into 200 steps, giving up to 201 samples; e.g. -5..5 gives a step of
        ' 0.05. An empty range (x2 not above x1) draws nothing.
        k = (x2 - x1) / 200
        ' The x value is carried as text because Evaluate takes it as a string; each step converts
        ' it with CDbl and back with CStr.
        i = x1
        ' The k > 0 guard stops an empty or reversed range from looping forever.
        Do While k > 0 AndAlso Val(i) <= x2
            d = Evaluate(Expression, i)
            ' A "无结果" result ends the whole curve, not just one point.
            If d = "无结果" Then Exit Do
            ' Special or out-of-range values reset j, so the next valid point starts a new segment
            ' instead of joining across the gap; e.g. values above y2 leave a break in the curve.
            If d = "非数字" Or d = "正无穷大" Or d = "负无穷大" Or Val(d) < y1 Or Val(d) > y2 Then
                j = 0 '未定义值不作图
            Else
                ' points holds 201 entries, enough for every sample, and each valid point is
                ' joined to the one before it.
                points(j) = MapToScreen(Val(i), Val(d), x1, x2, y1, y2)
                If j > 0 Then _graphics.DrawLine(f, points(j - 1), points(j))
                j = j + 1 '作图和找下一点
            End If
            i = CStr(CDbl(i) + k)
        Loop
        ' Shows the finished curve in one copy.
        Using g = PictureHan.CreateGraphics : g.DrawImage(hanbmp, 0, 0) : End Using
        Exit Sub
Errh:
        MsgBox("错误！请检查表达式！", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' The first three filter entries are taken as BMP, JPEG and GIF in that order; any other index
    ''' saves nothing.
    ''' </summary>
    Private Sub ButtonHanS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHanS.Click
        If SaveFile.ShowDialog() = DialogResult.OK Then
            Select Case SaveFile.FilterIndex
                Case 1
                    hanbmp.Save(SaveFile.FileName, Imaging.ImageFormat.Bmp)
                Case 2
                    hanbmp.Save(SaveFile.FileName, Imaging.ImageFormat.Jpeg)
                Case 3
                    hanbmp.Save(SaveFile.FileName, Imaging.ImageFormat.Gif)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Anything drawn with CreateGraphics is lost when the control repaints, so this copies the
    ''' bitmap again each time.
    ''' </summary>
    Private Sub PictureHan_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureHan.Paint
        e.Graphics.DrawImage(hanbmp, 0, 0)
    End Sub

    ''' <summary>
    ''' The dialog is modal; afterwards a non-empty Expression is loaded into the box, including the
    ''' last plotted one if the dialog left the field unchanged.
    ''' </summary>
    Private Sub ButtonHanZai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonHanZai.Click
        DialogBds.ShowDialog()
        If Expression <> "" Then TextHanX.Text = Expression
    End Sub

    Private Sub ButtonClearBds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearBds.Click
        TextHanX.Text = ""
    End Sub

    ''' <summary>
    ''' Each MouseMove handler below puts a hint for the control under the pointer into LabelHelp;
    ''' moving over the tab page background clears it.
    ''' </summary>
    Private Sub ButtonHanZai_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonHanZai.MouseMove
        LabelHelp.Text = " 载入已存储的函数表达式"
    End Sub

    Private Sub ButtonHanZB_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonHanZB.MouseMove
        LabelHelp.Text = " 生成坐标系统，生成坐标后，x、y的取值范围不可更改"
    End Sub

    Private Sub ButtonHanTX_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonHanTX.MouseMove
        LabelHelp.Text = " 生成当前函数图像，一副图中可生成多个函数图像"
    End Sub

    Private Sub TextHanSX_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextHanSX.MouseMove
        LabelHelp.Text = " 设置x轴单位刻度线的长度"
    End Sub

    Private Sub TextHanSY_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextHanSY.MouseMove
        LabelHelp.Text = " 设置y轴单位刻度线的长度"
    End Sub

    Private Sub TextHanX_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextHanX.MouseMove
        LabelHelp.Text = " 在此输入函数f(x)表达式，表达式中包括三角函数时请在计算器中选择（弧度）"
    End Sub

    Private Sub TabPImage_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPImage.MouseMove
        LabelHelp.Text = ""
    End Sub

    Private Sub ButtonHanColor_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ButtonHanColor.MouseMove
        LabelHelp.Text = " 设置所要绘制的函数图像或坐标的颜色"
    End Sub

    Private Sub TextHanX1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextHanX1.MouseMove
        LabelHelp.Text = " 设置x的最小值"
    End Sub

    Private Sub TextHanX2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextHanX2.MouseMove
        LabelHelp.Text = " 设置x的最大值"
    End Sub

    Private Sub TextHanY1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextHanY1.MouseMove
        LabelHelp.Text = " 设置y的最小值"
    End Sub

    Private Sub TextHanY2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextHanY2.MouseMove
        LabelHelp.Text = " 设置y的最大值，如果等比例复选框被选中，此项不用设置"
    End Sub

#End Region
#Region "时间运算器代码"
    ''' <summary>
    ''' Clicking the tab page moves focus to Check1.
    ''' </summary>
    Private Sub TabPMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPMain.Click
        Check1.Select()
    End Sub

    ''' <summary>
    ''' Works out the end date from the start date plus the amount in TextTJG, in the unit named by
    ''' datei ("d", "m" or "yyyy"); any other datei leaves the end date as it is.
    ''' </summary>
    Private Sub ButtonT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonT2.Click
        On Error GoTo Errh
        Dim t As New Date
        Dim tt As Long
        ' Val turns the text into a number first, e.g. "12abc" becomes 12; the later assignment to
        ' Long rounds fractions.
        TextTJG.Text = Val(TextTJG.Text)
        t = StartDatePicker.Value
        ' Days are counted inclusively, and each ticked checkbox removes one day; e.g. 10 with
        ' both ticked adds 10 + 1 - 2 = 9 days. The count is clamped at 0 so the result never goes
        ' backwards.
        If datei = "d" Then
            tt = TextTJG.Text + 1
        Else
            tt = TextTJG.Text
        End If
        Select Case datei
            Case "d"
                If CheckTShou.Checked = True Then tt = tt - 1
                If CheckTmo.Checked = True Then tt = tt - 1
                If tt < 0 Then tt = 0
                EndDatePicker.Value = t.AddDays(tt)
            Case "m"
                EndDatePicker.Value = t.AddMonths(tt)
            Case "yyyy"
                EndDatePicker.Value = t.AddYears(tt)
        End Select
        Exit Sub
Errh:
        MsgBox("请填入纯数字！", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Works out the start date from the end date, with the same counting rules.
    ''' </summary>
    Private Sub ButtonT1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonT1.Click
        On Error GoTo Errh
        Dim t As New Date
        Dim tt As Long
        TextTJG.Text = Val(TextTJG.Text)
        t = EndDatePicker.Value
        If datei = "d" Then
            tt = TextTJG.Text + 1
        Else
            tt = TextTJG.Text
        End If
        Select Case datei
            Case "d"
                If CheckTShou.Checked = True Then tt = tt - 1
                If CheckTmo.Checked = True Then tt = tt - 1
                If tt < 0 Then tt = 0
                ' Same counting as ButtonT2_Click, applied backwards from EndDatePicker.
                StartDatePicker.Value = t.AddDays(-tt)
            Case "m"
                StartDatePicker.Value = t.AddMonths(-tt)
            Case "yyyy"
                StartDatePicker.Value = t.AddYears(-tt)
        End Select
        Exit Sub
Errh:
        MsgBox("请填入纯数字！", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Clamps year to 1000..9000, month to 1..12 and day to 1..31, writes the cleaned values back,
    ''' and shows the weekday.
    ''' </summary>
    Private Sub ButtonWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWeek.Click
        Dim t As Date
        ' CInt rounds the parsed value, e.g. "2.6" becomes 3.
        YearComboBox.Text = CInt(Val(YearComboBox.Text))
        CBMonth.Text = CInt(Val(CBMonth.Text))
        CBday.Text = CInt(Val(CBday.Text))
        If Val(YearComboBox.Text) < 1000 Then YearComboBox.Text = 1000
        If Val(YearComboBox.Text) > 9000 Then YearComboBox.Text = 9000
        If Val(CBMonth.Text) < 1 Then CBMonth.Text = 1
        If Val(CBMonth.Text) > 12 Then CBMonth.Text = 12
        If Val(CBday.Text) < 1 Then CBday.Text = 1
        If Val(CBday.Text) > 31 Then CBday.Text = 31
        ' DateSerial rolls a day past the month's end into the next month, e.g. 2021, 2, 31 gives
        ' 3 March 2021.
        t = DateSerial(YearComboBox.Text, CBMonth.Text, CBday.Text)
        Select Case t.DayOfWeek
            Case DayOfWeek.Sunday
                TextTimeLi.Text = "星期日"
            Case DayOfWeek.Monday
                TextTimeLi.Text = "星期一"
            Case DayOfWeek.Tuesday
                TextTimeLi.Text = "星期二"
            Case DayOfWeek.Wednesday
                TextTimeLi.Text = "星期三"
            Case DayOfWeek.Thursday
                TextTimeLi.Text = "星期四"
            Case DayOfWeek.Friday
                TextTimeLi.Text = "星期五"
            Case DayOfWeek.Saturday
                TextTimeLi.Text = "星期六"
            Case Else
                TextTimeLi.Text = ""
        End Select
    End Sub
#End Region
#Region "多线程代码"
    ''' <summary>
    ''' Runs on a worker thread, on the text of Text1 that the UI thread hands over. The result is
    ''' left in _answer for BgWorker_RunWorkerCompleted to show on the UI thread; e.Result holds the
    ''' expression only when it was evaluated.
    ''' </summary>
    Private Sub BgWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BgWorker.DoWork
        Dim ss As String, bds As String
        ' Both cases of x become the full-width ｘ, as in ButtonHanTX_Click.
        bds = e.Argument.Replace("X", "ｘ")
        bds = bds.Replace("x", "ｘ")
        ss = NormalizeExpression(bds, False)
        ' NormalizeExpression returns "Errh" for a rejected expression; an empty result means
        ' nothing to evaluate. In both cases e.Result stays Nothing, so nothing is shown on
        ' completion.
        If ss = "Errh" Then
            MsgBox("请检查表达式！", MsgBoxStyle.Exclamation)
        ElseIf ss <> "" Then
            ' Real mode fills only RealPart, passing "0" as the second argument; complex mode
            ' replaces the whole _answer.
            If Optionshi.Checked = True Then
                _answer.RealPart = Evaluate(ss, "0")
            Else
                _answer = Evaluate(ss)
            End If
            ' The history line uses the text after the x replacement, not the normalized string.
            e.Result = bds
        End If
    End Sub

    Private Sub BgWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgWorker.RunWorkerCompleted
        ' e.Error holds any exception thrown in DoWork, and _answer is then not shown; nor is it
        ' when DoWork rejected the expression or had none.
        If Not (e.Error Is Nothing) Then
            MsgBox("错误：" + e.Error.Message)
        ElseIf e.Result IsNot Nothing Then
            ' In real mode a "无结果" result is shown but not added to the history; new history lines
            ' go on top of Text9.
            If Optionshi.Checked Then
                Text2.Text = _answer.RealPart
                If _answer.RealPart <> "无结果" Then Text9.Text = e.Result & " = " & _answer.RealPart & vbCrLf & Text9.Text
            Else
                Text2.Text = _answer.ToDisplayString
                Text9.Text = e.Result & " = " & _answer.ToDisplayString & vbCrLf & Text9.Text
            End If
        End If
        ' CheckDuo is re-enabled after every run, whether or not it failed.
        CheckDuo.Enabled = True
    End Sub

    Private Sub CheckDuo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CheckDuo.MouseMove
        LabelHelp.Text = " 运用多线程，可在后台计算运算量较大的表达式，如：求和，连乘及积分的计算"
    End Sub
#End Region
    Private Sub ButtonJinC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJinC.Click
        My.Computer.Clipboard.Clear()
        ' Clipboard.SetText throws on an empty string, so an empty TextJinEda leaves the clipboard
        ' empty.
        If TextJinEda.Text <> "" Then My.Computer.Clipboard.SetText(TextJinEda.Text)
    End Sub

#Region "定义"
    Private Enum TokenKind
        [Operator]
        [Function]
        Num
        Bian
        Other
        Bracket
        Imaginary
    End Enum

    Private Enum SumXian
        LowerLimit
        UpperLimit
        StepSize
        Expression
    End Enum

    Private Enum Sumnum
        None
        Sum
        Product
        Integral
    End Enum
#End Region

End Class

#Region "自定义类型定义"
    ''' <summary>
    ''' Holds a complex number as two strings, so special results such as "非数字" or "正无穷大" fit in
    ''' place of a number. It also holds the modulus and the argument, both in radians and as a
    ''' multiple of π.
    ''' </summary>
    Public Structure fushu
        Dim RealPart As String
        Dim ImaginaryPart As String '实部&虚部
        Dim Modulus As Double
        Dim ArgumentOverPi As Double, Argument As Double
        ''' <summary>
        ''' Also rewrites the fields: a special real part clears the imaginary part to "0".
        ''' Examples: ("3","-2") gives "3-2i", ("0","1") gives "i", ("2","1") gives "2+i".
        ''' </summary>
        Function ToDisplayString() As String
            If ImaginaryPart = "0" Or RealPart = "正无穷大" Or RealPart = "负无穷大" Or RealPart = "非数字" Then
                ImaginaryPart = "0"
                ToDisplayString = RealPart
            ElseIf ImaginaryPart = "非数字" Then
                RealPart = ImaginaryPart
                ImaginaryPart = "0"
                ToDisplayString = RealPart
            ElseIf RealPart = "0" And ImaginaryPart = "1" Then
                ToDisplayString = "i"
            ElseIf RealPart = "0" And ImaginaryPart = "-1" Then
                ToDisplayString = "-i"
            ElseIf RealPart = "0" Then
                ToDisplayString = ImaginaryPart & "i"
            ElseIf Val(ImaginaryPart) < 0 And ImaginaryPart = "-1" Then
                ToDisplayString = RealPart & "-i"
            ElseIf Val(ImaginaryPart) < 0 Then
                ToDisplayString = RealPart & ImaginaryPart & "i"
            ElseIf ImaginaryPart = "1" Then
                ToDisplayString = RealPart & "+i"
            Else
                ToDisplayString = RealPart & "+" & ImaginaryPart & "i"
            End If
        End Function

        ''' <summary>
        ''' Puts the argument in -π..π, with ArgumentOverPi equal to Argument / π. Points on the
        ''' axes are handled first, which keeps Atan from a division by zero; a zero number gets
        ''' argument 0.
        ''' </summary>
        Sub ComputePolar() '得到r，h主值，r,h'
            If Val(ImaginaryPart) = 0 And Val(RealPart) >= 0 Then
                Argument = 0
                ArgumentOverPi = 0
            ElseIf Val(ImaginaryPart) = 0 And Val(RealPart) < 0 Then
                Argument = Math.PI
                ArgumentOverPi = 1
            ElseIf Val(RealPart) = 0 And Val(ImaginaryPart) > 0 Then
                Argument = Math.PI / 2
                ArgumentOverPi = 0.5
            ElseIf Val(RealPart) = 0 And Val(ImaginaryPart) < 0 Then
                Argument = -Math.PI / 2
                ArgumentOverPi = -0.5
            ElseIf Val(RealPart) > 0 Then
                Argument = Math.Atan(Val(ImaginaryPart) / Val(RealPart))
                ArgumentOverPi = Math.Atan(Val(ImaginaryPart) / Val(RealPart)) / Math.PI
            ElseIf Val(RealPart) < 0 And Val(ImaginaryPart) > 0 Then
                Argument = Math.Atan(Val(ImaginaryPart) / Val(RealPart)) + Math.PI
                ArgumentOverPi = Math.Atan(Val(ImaginaryPart) / Val(RealPart)) / Math.PI + 1
            Else
                ' Only the lower-left quadrant is left here; e.g. -1-1i gives π/4 - π = -3π/4.
                Argument = Math.Atan(Val(ImaginaryPart) / Val(RealPart)) - Math.PI
                ArgumentOverPi = Math.Atan(Val(ImaginaryPart) / Val(RealPart)) / Math.PI - 1
            End If
            Modulus = Math.Sqrt(Val(RealPart) ^ 2 + Val(ImaginaryPart) ^ 2)
        End Sub

        ''' <summary>
        ''' Parts are rounded to 6 decimals and stored as text. A part below a ten-billionth of the
        ''' other becomes "0"; e.g. modulus 1e12 at π/2 leaves about 6.1e-5 as the real part, under
        ''' 100, so it is zeroed.
        ''' </summary>
        Sub ToCartesian() '由r，h得到实部，虚部
            RealPart = Math.Round(Modulus * Math.Cos(Argument), 6)
            ImaginaryPart = Math.Round(Modulus * Math.Sin(Argument), 6)
            If Math.Abs(Val(RealPart)) < Math.Abs(Val(ImaginaryPart)) / 10000000000 And ImaginaryPart <> "0" Then RealPart = "0"
            If Math.Abs(Val(ImaginaryPart)) < Math.Abs(Val(RealPart)) / 10000000000 And RealPart <> "0" Then ImaginaryPart = "0"
        End Sub

        ''' <summary>
        ''' Same as ToCartesian, but the angle comes from ArgumentOverPi times π.
        ''' </summary>
        Sub ToCartesianOverPi() '由r，h主值得到实部，虚部
            RealPart = Math.Round(Modulus * Math.Cos(ArgumentOverPi * Math.PI), 6)
            ImaginaryPart = Math.Round(Modulus * Math.Sin(ArgumentOverPi * Math.PI), 6)
            If Math.Abs(Val(RealPart)) < Math.Abs(Val(ImaginaryPart)) / 10000000000 And ImaginaryPart <> "0" Then RealPart = "0"
            If Math.Abs(Val(ImaginaryPart)) < Math.Abs(Val(RealPart)) / 10000000000 And RealPart <> "0" Then ImaginaryPart = "0"
        End Sub
    End Structure
#End Region
