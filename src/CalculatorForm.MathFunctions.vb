' Numeric helpers for the calculator form. Sum, ProductRange and Integrate call Evaluate at each
' sample point of an expression and pass results around as strings, with "非数字" and "无结果" marking
' failures. ApplyFunction dispatches a named function; when Option1 is checked it uses ToRadians
' for trig input and gives inverse trig results in degrees. The remaining functions convert
' factorials, number bases and Chinese currency text. tongji reads ListTJ into form fields and
' fills the statistic text boxes, and CopyStatisticToResult later reads those boxes, so tongji
' must run first.
Imports System.Math

Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

#Region "数学"
    Public Function Sum(ByRef s As String, ByVal iq As String, ByVal iz As String, Optional ByVal ib As String = "1") As String '求和，用递归
        On Error GoTo out '错误处理
        Dim i As Double, j As Double, ig As Double
        Dim temp, he As String
        ib = Val(ib)
        iq = Val(iq)
        iz = Val(iz)
        ' A start above the end flips the step sign, so iq=3, iz=1 with the default step visits 3,
        ' 2, 1.
        If Val(iq) > Val(iz) Then ib = -Val(ib)
        he = "0" '初始化和
        i = Val(iq)
        j = Val(iz)
        For ig = i To j Step Val(ib) '从小到大求和
            temp = Evaluate(s, ig) '底层求数列每一项
            ' The two failure strings from Evaluate are passed straight up to the caller, which
            ' stops the sum.
            If temp = "非数字" Then Return "非数字"
            If temp = "无结果" Then Return "无结果"
            he = CDbl(he) + CDbl(temp) '求和
        Next
        Return he
' Any runtime error jumps here and returns "无结果" after the message.
out:    MsgBox("求和错误！", MsgBoxStyle.Exclamation)
        Return "无结果"
    End Function

    Public Function ProductRange(ByRef s As String, ByVal iq As String, ByVal iz As String, Optional ByVal ib As String = "1") As String   '求积，用递归
        On Error GoTo out '错误处理
        Dim i As Double, j As Double, ig As Double
        Dim temp, cn As String
        ib = Val(ib)
        iq = Val(iq)
        iz = Val(iz)
        If Val(iq) > Val(iz) Then ib = -Val(ib)
        cn = "1" '初始化积
        i = Val(iq)
        j = Val(iz)
        For ig = i To j Step Val(ib) '从小到大求积
            temp = Evaluate(s, ig) '底层求数列每一项
            If temp = "非数字" Then Return "非数字"
            If temp = "无结果" Then Return "无结果"
            ' Each term is converted from a string to a number for the product, and the running
            ' value is stored back as a string; it starts from "1", so an empty range yields 1.
            cn *= temp '求积
        Next
        Return cn
out:    MsgBox("求积错误！", MsgBoxStyle.Exclamation)
        Return "无结果"
    End Function

    ''' <summary>
    ''' Composite Simpson's rule over n subintervals, with n forced to be even and at least 10.
    ''' </summary>
    Public Function Integrate(ByRef s As String, ByVal iq As String, ByVal iz As String, Optional ByVal n As String = "100") As String  '数值积分
        On Error GoTo out
        Dim k As Double, t As Integer, l As Double = 1
        Dim ans As String = "0"
        iq = Val(iq)
        iz = Val(iz)
        n = CInt(Val(n))
        ' A value below 10 becomes 10, which is already even, so the odd check is skipped.
        If Val(n) < 10 Then n = 10 : GoTo bb
        If Val(n) Mod 2 <> 0 Then n += 1
' Reversed bounds are swapped and l becomes -1, so the integral from 1 to 0 is the negative of the
' one from 0 to 1.
bb:     If Val(iq) > Val(iz) Then l = Val(iq) : iq = iz : iz = l : l = -1
        If iq = iz Then Return "0"
        k = (Val(iz) - Val(iq)) / Val(n)
        ' Odd interior points are doubled twice below, ending up with weight 4; for n=10 these are
        ' t=1,3,5,7,9.
        For t = 1 To Val(n) - 1 Step 2
            ans = CDbl(ans) + CDbl(Evaluate(s, iq + t * k))
        Next
        ans *= 2
        ' Even interior points (t=2,4,6,8 for n=10) are added after the first doubling, so they
        ' only get weight 2.
        For t = 2 To Val(n) - 2 Step 2
            ans = CDbl(ans) + CDbl(Evaluate(s, iq + t * k))
        Next
        ans *= 2
        ' (iz-iq)/(3n) is the step width over 3; the two endpoints have weight 1.
        ans = l * (iz - iq) * (CDbl(Evaluate(s, iq)) + (CDbl(Evaluate(s, iz)) + CDbl(ans))) / (3 * n)
        Return ans
out:    MsgBox("积分错误！", MsgBoxStyle.Exclamation)
        Return "无结果"
    End Function

    Public Function ApplyFunction(ByRef hanshu As String, ByRef num As Double) As Double  '函数
        On Error GoTo out
        Dim ans As Double = Double.NaN
        Select Case hanshu
            Case "ln"
                Return Log(num)
            Case "lg"
                Return Log10(num)
            Case "abs"
                Return Abs(num)
            Case "sin"
                If Option1.Checked = True Then num = ToRadians(num)
                ' Rounding to 11 places turns tiny leftovers such as sin(π) into 0.
                Return Math.Round(Sin(num), 11)
            Case "cos"
                If Option1.Checked = True Then num = ToRadians(num)
                Return Math.Round(Cos(num), 11)
            Case "tan"
                If Option1.Checked = True Then num = ToRadians(num)
                ' Only an angle exactly equal to ±π/2 returns infinity; nearby values go through
                ' Tan.
                If Math.Abs(num) = Math.PI / 2 Then Return Double.PositiveInfinity
                Return Math.Round(Tan(num), 11)
            Case "asin"
                ans = Math.Asin(num)
                ' When Option1 is unchecked, the radian value is left in ans and returned after
                ' the Select.
                If Option1.Checked = True Then Return Math.Round(ans * 180 / Math.PI, 10)
            Case "acos"
                ans = Math.Acos(num)
                If Option1.Checked = True Then Return Math.Round(ans * 180 / Math.PI, 10)
            Case "atan"
                ans = Math.Atan(num)
                If Option1.Checked = True Then Return Math.Round(ans * 180 / Math.PI, 10)
            Case "hsin"
                Return Math.Sinh(num)
            Case "hcos"
                Return Math.Cosh(num)
            Case "htan"
                Return Math.Tanh(num)
            Case "ahs"
                ' Inverse hyperbolic functions are built from logarithms: asinh x = ln(x+√(x²+1)),
                ' with matching forms for acosh and atanh.
                Return Math.Log(num + Math.Sqrt(num ^ 2 + 1))
            Case "ahc"
                Return Math.Log(num + Math.Sqrt(num ^ 2 - 1))
            Case "aht"
                Return Math.Log((1 + num) / (1 - num)) / 2
            Case "rd"
                ' Rounds to the PrecisionUpDown digit count with midpoints away from zero, so 2.5
                ' at 0 digits gives 3.
                Return Math.Round(num, Convert.ToInt32(PrecisionUpDown.Value), MidpointRounding.AwayFromZero)
            Case "deg"
                Return Math.Round(num * 180 / Math.PI, 10)
            Case "rad"
                Return num / 180 * Math.PI
            Case "sqr"
                Return Math.Sqrt(num)
            Case "sgn"
                If num > 0 Then Return 1
                If num < 0 Then Return -1
                Return 0
            Case "fa"
                ' The f* names evaluate user-defined expressions held in My.Settings at num.
                Return EvaluateCustomFunction(My.Settings.CotangentFunction, num)
            Case "fb"
                Return EvaluateCustomFunction(My.Settings.SecantFunction, num)
            Case "fc"
                Return EvaluateCustomFunction(My.Settings.CosecantFunction, num)
            Case "fd"
                Return EvaluateCustomFunction(My.Settings.SignFunction, num)
            Case "fe"
                Return EvaluateCustomFunction(My.Settings.CustomFunctionE, num)
            Case "ff"
                Return EvaluateCustomFunction(My.Settings.CustomFunctionF, num)
            Case "fg"
                Return EvaluateCustomFunction(My.Settings.CustomFunctionG, num)
            Case "fh"
                Return EvaluateCustomFunction(My.Settings.CustomFunctionH, num)
        End Select
        ' An unknown function name returns NaN.
        Return ans
out:    MsgBox("函数错误！", MsgBoxStyle.Exclamation)
        Return ans
    End Function

    ''' <summary>
    ''' Negative or fractional input returns NaN, and 0 gives 1 because the loop does not run.
    ''' </summary>
    Public Function JieCeng(ByVal num As Double) As Double '求有理数的阶层
        Dim ans As Double = 1, k As Integer
        If (num < 0) Or (Fix(num) - num <> 0) Then Return Double.NaN
        ' 171! is beyond the range of Double, so anything above 170 returns infinity straight
        ' away.
        If num > 170 Then Return Double.PositiveInfinity
        For k = 1 To CInt(num)
            ans *= k
        Next
        Return ans
    End Function

    Public Function ToRadians(ByVal num As Double) As Double
        ' Whole turns are removed before conversion: 750 becomes 30 and -750 becomes -30. Angles
        ' from 0 up to 180, and exactly 180, stay as they are.
        If num > 180 Then
            num -= 360 * Fix(Abs(num / 360))
        ElseIf num < 180 Then
            num += 360 * Fix(Abs(num / 360))
        End If
        ToRadians = num / 180 * Math.PI
    End Function

    ''' <summary>
    ''' Euclid's algorithm: for 12 and 18, the pairs go (18,12), (12,6), (6,0), giving 6.
    ''' </summary>
    Private Function Gcd(ByVal x As Double, ByVal y As Double) As Long '最大公因数
        Dim j As Double
        Do While y
            j = x Mod y
            x = y
            y = j
        Loop
        Gcd = x
    End Function
    Private Function Lcm(ByVal x As Double, ByVal y As Double) As Double '最小公倍数
        ' Both values are rounded to integers first, so for example 4 and 6 give 24/2 = 12.
        x = CInt(x)
        y = CInt(y)
        Lcm = x * y / CLng(Gcd(x, y))
    End Function

    Public Function BIN_to_DEC(ByVal Bin As String) As Double '二进制转十进制
        Dim k As Double, i As Long = 1
        Do While i <= Len(Bin)
            ' Reads digits from left to right, doubling each time: "1011" gives 1, 2, 5, 11.
            k = k * 2 + Val(Mid(Bin, i, 1))
            i = i + 1
        Loop
        BIN_to_DEC = k
    End Function

    Public Function DEC_to_BIN(ByVal Dec As Long) As String '十进制转二进制
        Dim k As String = ""
        ' Remainders are put at the front, so 6 gives "110". Zero or a negative value gives an
        ' empty string.
        Do While Dec > 0
            k = Dec Mod 2 & k
            Dec = Dec \ 2
        Loop
        DEC_to_BIN = k
    End Function

    Public Function ToChineseCurrency(ByVal num As Double) As String
        num = FormatNumber(num, 2)
        Dim p1 As String, p2 As String, p3 As Integer, i As Integer
        Dim digits As String
        Dim mya As String = "零壹贰叁肆伍陆柒捌玖"
        Dim myb As String = "分角元拾佰仟万拾佰仟亿拾佰仟万" '只能表示万亿
        ' The fifteen units reach 仟万亿, so ten 万亿 and more are out of range.
        If num >= 10000000000000 Then Return "超出范围的人民币值"
        ' Format writes the whole number of fen with no decimal point or exponent.
        digits = Format(num * 100, "0") '分
        ToChineseCurrency = ""
        For i = 1 To Len(digits)
            p3 = CInt(Mid(digits, i, 1)) '当前位置的数字
            p2 = Mid(mya, p3 + 1, 1)
            p1 = Mid(myb, Len(digits) + 1 - i, 1) '当前位置的单位，单位由左到右为：分、角、元、拾、佰、仟、万、拾、佰、仟
            ' A zero first removes any trailing 零, then adds at most one, so runs of zeros
            ' collapse. For 1005, "壹仟零零" never forms and the result is "壹仟零伍元整".
            If p2 = "零" Then
                If p1 = "亿" Or p1 = "万" Or p1 = "元" Or p2 = "零" Then '关键的一步
                    Do While Strings.Right(ToChineseCurrency, 1) = "零"
                        ToChineseCurrency = Strings.Left(ToChineseCurrency, Len(ToChineseCurrency) - 1) '若遇到零则依次将零抹去
                    Loop
                End If
                ' At zero 亿, 万 or 元 positions the unit is written instead of 零, but 万 is left out
                ' right after 亿.
                If p1 = "亿" Or (p1 = "万" And Strings.Right(ToChineseCurrency, 1) <> "亿") Or p1 = "元" Then
                    ToChineseCurrency = ToChineseCurrency + p1 '把单位写上
                ElseIf Strings.Left(Strings.Right(ToChineseCurrency, 2), 1) = "零" Or Strings.Right(ToChineseCurrency, 1) <> "亿" Then
                    ToChineseCurrency = ToChineseCurrency + p2 '只在亿之后不添加零
                End If
            Else
                ToChineseCurrency = ToChineseCurrency + p2 + p1 '当前位置数字与单位拼合
            End If
        Next
        Do While Strings.Right(ToChineseCurrency, 1) = "零"
            ToChineseCurrency = Strings.Left(ToChineseCurrency, Len(ToChineseCurrency) - 1) '抹去结尾的零
        Loop
        If Strings.Right(ToChineseCurrency, 1) = "元" Then ToChineseCurrency += "整" '仅有数字整元、整万才加上“整”
    End Function
#End Region

#Region "统计"
    ''' <summary>
    ''' Fills the form fields num, max, min and the running totals from every ListTJ item, then
    ''' writes each statistic to its text box.
    ''' </summary>
    Public Sub tongji()
        On Error GoTo out
        _sum = 0
        _reciprocalSum = 0
        _squareSum = 0
        _deviationSum = 0
        _squaredDeviationSum = 0
        _product = 1
        _index = ListTJ.Items.Count - 1
        ReDim num(_index)
        Dim i As Integer
        For i = 0 To _index
            temp = ListTJ.Items.Item(i).ToString
            num(i) = Val(temp)
            _sum = num(i) + _sum '求和
            _reciprocalSum = 1 / num(i) + _reciprocalSum '倒数和
            _squareSum = num(i) ^ 2 + _squareSum '求平方和
            _product = num(i) * _product '求积
            ' max and min start from the first item and are only compared from the second item on.
            If i > 0 Then
                If num(i) > max Then max = num(i) '求最大数
                If num(i) < min Then min = num(i) '求最小数
            Else
                max = num(0)
                min = num(0)
            End If
        Next
        TextTJZH.Text = _sum
        TextSquareSum.Text = _squareSum
        _average = _sum / (_index + 1)
        TextMean.Text = _average
        TextSquareMean.Text = _squareSum / (_index + 1)
        ' Harmonic mean n/Σ(1/x): for 1, 2, 4 this is 3/1.75 ≈ 1.714. The geometric mean of the
        ' same items is 8^(1/3) = 2.
        TextHarmonicMean.Text = (_index + 1) / _reciprocalSum
        TextGeometricMean.Text = _product ^ (1 / (_index + 1))
        TextMaximum.Text = max
        TextMinimum.Text = min
        ' The second pass needs the finished mean, so it cannot be merged with the first loop.
        For i = 0 To _index
            _deviationSum = Abs(num(i) - _average) + _deviationSum '求差和
            _squaredDeviationSum = (num(i) - _average) ^ 2 + _squaredDeviationSum '求差方和
        Next
        TextMeanDeviation.Text = _deviationSum / (_index + 1)
        ' The squared deviations are divided by n, not n-1, giving the population standard
        ' deviation.
        TextStdDeviation.Text = Math.Sqrt(_squaredDeviationSum / (_index + 1))
        Exit Sub
out:    MsgBox("错误！", MsgBoxStyle.Exclamation)
    End Sub '统计

    ''' <summary>
    ''' Copies the text box of the first checked statistic radio into _answer.RealPart; if none is
    ''' checked, _answer is left unchanged.
    ''' </summary>
    Public Sub CopyStatisticToResult()
        If RadioTJZH.Checked = True Then
            _answer.RealPart = TextTJZH.Text
        ElseIf RadioTJPFH.Checked = True Then
            _answer.RealPart = TextSquareSum.Text
        ElseIf RadioMean.Checked = True Then
            _answer.RealPart = TextMean.Text
        ElseIf RadioTJJFZ.Checked = True Then
            _answer.RealPart = TextSquareMean.Text
        ElseIf RadioHarmonicMean.Checked = True Then
            _answer.RealPart = TextHarmonicMean.Text
        ElseIf RadioGeometricMean.Checked = True Then
            _answer.RealPart = TextGeometricMean.Text
        ElseIf RadioTJPJC.Checked = True Then
            _answer.RealPart = TextMeanDeviation.Text
        ElseIf RadioTJBZC.Checked = True Then
            _answer.RealPart = TextStdDeviation.Text
        ElseIf RadioTJZDZ.Checked = True Then
            _answer.RealPart = TextMaximum.Text
        ElseIf RadioTJZXZ.Checked = True Then
            _answer.RealPart = TextMinimum.Text
        End If
    End Sub
#End Region

End Class
