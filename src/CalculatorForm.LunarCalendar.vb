' Gives the calculator form date, deposit and numeric helpers that read and write its controls
' directly and do not call one another. The lunar converter works from a per-year table of month
' lengths, leap month and new-year date. Depending on direction, it either walks forward day by
' day or sums month lengths, and it hands extra results back through ByRef arguments. The deposit
' routine maps the chosen product and term to a rate from application settings, and stores the
' term in months and the maturity date in form fields. The angle converter adds each result to the
' top of a history box, and the factorizer returns its verdict as text.
Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

#Region "储蓄计算器变量"
#End Region

    ''' <summary>
    ''' Converts between Gregorian and lunar dates using the year table below. With IsGetGl False it
    ''' reads tYear, tMonth and tDay as a Gregorian date and returns the lunar month and day as
    ''' text, also setting YLyear to the stem-branch year name and YLShuXing to the zodiac animal.
    ''' With IsGetGl True it reads them as a lunar date, with Run marking a leap month, overwrites
    ''' them with the Gregorian date and returns that date as a string. Years outside 1901 to 2050
    ''' return an empty string.
    ''' </summary>
    Function GetYLDate(ByRef tYear As Short, ByRef tMonth As Short, ByRef tDay As Short, ByRef YLyear As String, ByRef YLShuXing As String, Optional ByRef IsGetGl As Boolean = False, Optional ByRef Run As Boolean = False) As String
        ' A runtime error in any step is skipped and execution continues with the next statement,
        ' so a failing step leaves earlier values in place instead of raising.
        On Error Resume Next
        Dim tSYear, tSMonth, tSDay, tDayDiff As Short
        Dim tsDate As Date
        ' Indexed by year minus 1900; only entries 0 to 151 are filled. Each row is read by
        ' position: characters 1 to 12 give each month's length as 29 plus the digit, and 13 gives
        ' the leap month's length the same way. Character 14 is the leap month number as a hex
        ' digit, with 0 meaning none. Characters 15 to 16 and 17 to 18 are the Gregorian month and
        ' day of the first lunar day.
        Dim GYL(199) As String
        Dim i As Object
        ' Row 0 is still reachable: a Gregorian date in 1901 that falls before that year's
        ' new-year date steps back to the 1900 row.
        If (tYear > 2050 Or tYear < 1901) Then
            GetYLDate = ""
            Exit Function
        End If
        GYL(0) = "010010110110180131"
        GYL(1) = "010010101110000219"
        GYL(2) = "101001010111000208"
        GYL(3) = "010101001101050129"
        GYL(4) = "110100100110000216"
        GYL(5) = "110110010101000204"

        GYL(6) = "011001010101140125"
        GYL(7) = "010101101010000213"
        GYL(8) = "100110101101000202"
        GYL(9) = "010101011101020122"
        GYL(10) = "010010101110000210"

        GYL(11) = "101001011011060130"
        GYL(12) = "101001001101000218"
        GYL(13) = "110100100101000206"
        GYL(14) = "110100101001150126"
        GYL(15) = "101101010101000214"
        GYL(16) = "010101101010000204"

        GYL(17) = "101011011010020123"
        GYL(18) = "100101011011000211"
        GYL(19) = "010010010111170201"
        GYL(20) = "010010011011000220"
        GYL(21) = "101001001011000208"

        GYL(22) = "101101001011050128"
        GYL(23) = "011010100101000216"
        GYL(24) = "011011010100000205"
        GYL(25) = "101010110101140124"
        GYL(26) = "001010110110000213"

        GYL(27) = "100101010111000202"
        GYL(28) = "010100101111020123"
        GYL(29) = "010010010111000210"
        GYL(30) = "011001010110060130"
        GYL(31) = "110101001010000217"

        GYL(32) = "111010100101000206"
        GYL(33) = "011010101001150126"
        GYL(34) = "010110101101000214"
        GYL(35) = "001010110110000204"
        GYL(36) = "100001101110130124"

        GYL(37) = "100100101110000211"
        GYL(38) = "110010001101170131"
        GYL(39) = "110010010101000219"
        GYL(40) = "110101001010000208"
        GYL(41) = "110110001010160127"

        GYL(42) = "101101010101000215"
        GYL(43) = "010101101010000205"
        GYL(44) = "101001011011140125"
        GYL(45) = "001001011101000213"
        GYL(46) = "100100101101000202"

        GYL(47) = "110100101011020122"
        GYL(48) = "101010010101000210"
        GYL(49) = "101101010101070129"
        GYL(50) = "011011001010000217"
        GYL(51) = "101101010101000206"

        GYL(52) = "010100110101150127"
        GYL(53) = "010011011010000214"
        GYL(54) = "101001011011000203"
        GYL(55) = "010001010111130124"
        GYL(56) = "010100101011000212"
        GYL(57) = "101010011010080131"

        GYL(58) = "111010010101000218"
        GYL(59) = "011010101010000208"
        GYL(60) = "101011101010060128"
        GYL(61) = "101010110101000215"
        GYL(62) = "010010110110000205"

        GYL(63) = "101010101110040125"
        GYL(64) = "101001010111000213"
        GYL(65) = "010100100110000202"
        GYL(66) = "111100100110030121"
        GYL(67) = "110110010101000209"

        GYL(68) = "010110110101070130"
        GYL(69) = "010101101010000217"
        GYL(70) = "100101101101000206"
        GYL(71) = "010011011101050127"
        GYL(72) = "010010101101000215"
        GYL(73) = "101001001101000203"

        GYL(74) = "110101001101040123"
        GYL(75) = "110100100101000211"
        GYL(76) = "110101010101080131"
        GYL(77) = "101101010100000218"
        GYL(78) = "101101101010000207"
        GYL(79) = "100101011011160128"

        GYL(80) = "100101011011000216"
        GYL(81) = "010010011011000205"
        GYL(82) = "101010010111040125"
        GYL(83) = "101001001011000213"
        GYL(84) = "1011001001110A0202"
        GYL(85) = "011010100101000220"

        GYL(86) = "011011010100000209"
        GYL(87) = "101011110100060129"
        GYL(88) = "101010110110000217"
        GYL(89) = "100100110111000206"
        GYL(90) = "010010101111050127"
        GYL(91) = "010010010111000215"
        GYL(92) = "011001001011000204"

        GYL(93) = "011101001010030123"
        GYL(94) = "111010100101000210"
        GYL(95) = "011010110101080131"
        GYL(96) = "010110101100000219"
        GYL(97) = "101010110110000207"
        GYL(98) = "100101101101050128"
        GYL(99) = "100100101110000216"
        GYL(100) = "110010010110000205"

        GYL(101) = "110110010101040124"
        GYL(102) = "110101001010000212"
        GYL(103) = "110110100101000201"
        GYL(104) = "011101010101020122"
        GYL(105) = "010101101010000209"
        GYL(106) = "101010111011070129"
        GYL(107) = "001001011101000218"
        GYL(108) = "100100101101000207"
        GYL(109) = "110010101011050126"
        GYL(110) = "101010010101000214"

        GYL(111) = "101101001010000203"
        GYL(112) = "101110101010040123"
        GYL(113) = "101011010101000210"
        GYL(114) = "010101011101090131"
        GYL(115) = "010010111010000219"
        GYL(116) = "101001011011000208"

        GYL(117) = "010100010111160128"
        GYL(118) = "010100101011000216"
        GYL(119) = "101010010011000205"
        GYL(120) = "011110010101040125"
        GYL(121) = "011010101010000212"
        GYL(122) = "101011010101000201"

        GYL(123) = "010110110101020122"
        GYL(124) = "010010110110000210"
        GYL(125) = "101001101110060129"
        GYL(126) = "101001001110000217"
        GYL(127) = "110100100110000206"

        GYL(128) = "111010100110050126"
        GYL(129) = "110101010011000213"
        GYL(130) = "010110101010000203"
        GYL(131) = "011101101010030123"
        GYL(132) = "100101101101000211"

        GYL(133) = "0100101011110B0131"
        GYL(134) = "010010101101000219"
        GYL(135) = "101001001101000208"
        GYL(136) = "110100001011160128"
        GYL(137) = "110100100101000215"

        GYL(138) = "110101010010000204"
        GYL(139) = "110111010100050124"
        GYL(140) = "101101011010000212"
        GYL(141) = "010101101101000201"
        GYL(142) = "010101011011020122"
        GYL(143) = "010010011011000210"

        GYL(144) = "101001010111070130"
        GYL(145) = "101001001011000217"
        GYL(146) = "101010100101000206"
        GYL(147) = "101100100101150126"
        GYL(148) = "011011010010000214"
        GYL(149) = "101011011010000202"
        GYL(150) = "010010110110130123"

        GYL(151) = "100100110111000211"
        tSYear = tYear
        ' Lunar to Gregorian: count the day offset from the lunar new year, then add it to that
        ' year's new-year date.
        If (IsGetGl = True) Then
            tSMonth = Val(Mid(GYL(tSYear - 1900), 15, 2))
            tSDay = Val(Mid(GYL(tSYear - 1900), 17, 2))
            tsDate = DateSerial(tSYear, tSMonth, tSDay)
            tSDay = tDay
            ' Starts from the day of the month and adds the length of each earlier regular month;
            ' for example, month 3 day 5 with month digits 1 and 0 gives 5 + 30 + 29 = 64.
            For i = 1 To tMonth - 1 Step 1
                tSDay = tSDay + 29 + Val(Mid(GYL(tYear - 1900), i, 1))
            Next
            ' A leap month follows the regular month of the same number, so a date in leap month
            ' tMonth also skips the regular tMonth. Run is then cleared, and it ends False on
            ' every path.
            If Run = True And Convert.ToInt32(Mid(GYL(tYear - 1900), 14, 1), 16) > 0 And Convert.ToInt32(Mid(GYL(tYear - 1900), 14, 1), 16) = tMonth Then
                tSDay = tSDay + 29 + Val(Mid(GYL(tYear - 1900), tMonth, 1))
                Run = False
            End If
            ' When the leap month came before tMonth, its length from character 13 is added as
            ' well.
            If Not Run = True And Convert.ToInt32(Mid(GYL(tYear - 1900), 14, 1), 16) > 0 And Convert.ToInt32(Mid(GYL(tYear - 1900), 14, 1), 16) < tMonth Then
                tSDay = tSDay + 29 + Val(Mid(GYL(tYear - 1900), 13, 1))
            Else
                Run = False
            End If
            Dim DD As Date
            Dim GLDD As String
            ' tSDay counts the new-year day itself as day 1, hence the minus one; the example
            ' above lands 63 days after the new-year date.
            DD = DateAdd(DateInterval.Day, tSDay - 1, tsDate)
            ' Implicit conversion turns the Date into text in the current culture's date format.
            GLDD = DD
            ' The ByRef arguments are overwritten so the caller receives the Gregorian parts.
            tYear = Year(DD)
            tMonth = Month(DD)
            tDay = DateAndTime.Day(DD)
            GetYLDate = GLDD
            Exit Function
        Else
            ' Finds the lunar year containing the date. If the date falls before tYear's new-year
            ' date, the previous year's row is used, and tDayDiff becomes the non-negative offset
            ' from that new year.
            Do While True
                tSMonth = Val(Mid(GYL(tSYear - 1900), 15, 2))
                tSDay = Val(Mid(GYL(tSYear - 1900), 17, 2))
                tsDate = DateSerial(tSYear, tSMonth, tSDay)
                Dim tDate As Date
                tDate = DateSerial(tYear, tMonth, tDay)
                tDayDiff = DateDiff(DateInterval.Day, tsDate, tDate)
                If tDayDiff < 0 Then
                    tSYear = tSYear - 1
                Else
                    Exit Do
                End If
            Loop
            Dim M, D As Short
            Dim YMC As Boolean
            Dim tStr1, tStr2 As String
            M = 1
            D = 1
            ' Walks forward one day at a time from month 1 day 1. YMC tells whether the walk is
            ' inside the leap month, which then takes its length from character 13 instead of the
            ' regular month's digit.
            For i = 1 To tDayDiff
                D = D + 1
                ' A month lasts 29 plus its digit, so D reaching 30 plus the digit means the day
                ' overflowed. The digit text is added numerically because the other operand is a
                ' number. With a 30-day first month, an offset of 30 lands on month 2 day 1.
                If D = 30 + Mid(GYL(tSYear - 1900), IIf(YMC, 13, M), 1) Then
                    ' Ending regular month M when M is the leap month enters the leap month
                    ' without advancing M; ending the leap month or any other month advances M and
                    ' clears YMC.
                    If (YMC = False And M = Val("&H" & Mid$(GYL(tSYear - 1900), 14, 1))) Then
                        YMC = True
                    Else
                        YMC = False
                        M = M + 1
                    End If
                    D = 1
                End If
            Next
            Dim tString As String
            tString = "初一初二初三初四初五初六初七初八初九初十十一十二十三十四十五十六十七十八十九二十廿一廿二廿三廿四廿五廿六廿七廿八廿九三十"
            ' Each day name in the string is two characters wide, so day D starts at character
            ' (D-1)*2+1; day 11 starts at 21.
            tStr1 = Mid(tString, (D - 1) * 2 + 1, 2)
            tStr2 = Mid$("正二三四五六七八九十冬腊", M, 1) & "月"
            Dim tdateGL As Object
            tdateGL = DateSerial(tSYear, M, D)
            Dim TianGan, ShiDiZhi As String
            Dim YearGZ(59) As String
            TianGan = "甲乙丙丁戊己庚辛壬癸"
            ShiDiZhi = "子丑寅卯辰巳午未申酉戌亥"
            ' Builds the 60-name cycle, index i pairing stem i mod 10 with branch i mod 12.
            For i = 0 To 59
                YearGZ(i) = Mid(TianGan, i Mod 10 + 1, 1) + Mid(ShiDiZhi, i Mod 12 + 1, 1)
            Next
            ' Uses the lunar year tSYear rather than tYear, so dates before the new year get the
            ' previous year's name; 1984 gives (1984-4) mod 60 = 0, the first name in the cycle.
            YLyear = YearGZ((tSYear - 4) Mod 60)
            '取属相
            Dim ShX As String
            ShX = "鼠牛虎兔龙蛇马羊猴鸡狗猪"
            ' Same offset on a 12 cycle: 1984 gives 0, the first animal.
            YLShuXing = Mid(ShX, ((tSYear - 4) Mod 12) + 1, 1)
            If YMC Then tStr2 = "闰" + tStr2
            GetYLDate = tStr2 & tStr1
        End If
    End Function

    ''' <summary>
    ''' Normalises the year, month and day boxes to whole numbers, with non-numeric text becoming 0
    ''' through Val. It then clamps them to 1900 to 2050, 1 to 12 and 1 to 31; the day is not
    ''' checked against the month's length.
    ''' </summary>
    Private Sub ClampLunarDateInputs()
        Me.YearComboBox.Text = CInt(Val(Me.YearComboBox.Text))
        Me.CBMonth.Text = CInt(Val(Me.CBMonth.Text))
        Me.CBday.Text = CInt(Val(Me.CBday.Text))
        If Val(Me.YearComboBox.Text) < 1900 Then Me.YearComboBox.Text = 1900
        If Val(Me.YearComboBox.Text) > 2050 Then Me.YearComboBox.Text = 2050
        If Val(Me.CBMonth.Text) < 1 Then Me.CBMonth.Text = 1
        If Val(Me.CBMonth.Text) > 12 Then Me.CBMonth.Text = 12
        If Val(Me.CBday.Text) < 1 Then Me.CBday.Text = 1
        If Val(Me.CBday.Text) > 31 Then Me.CBday.Text = 31
    End Sub

    ''' <summary>
    ''' Sets the displayed rate from application settings. For fixed terms it also sets _depositTerm
    ''' in months and _maturityDate as the deposit date plus that term. An unrecognised product type
    ''' changes nothing.
    ''' </summary>
    Private Sub UpdateDepositTerm()
        '整存整取
        If Me.ComboCun.Text = "整存整取" Or Me.ComboCun.Text = "教育储蓄" Then
            Select Case Me.ComboCunN.Text
                Case "三月"
                    Me.TextCunLilv.Text = My.Settings.DepositInterestRateB
                    Me._depositTerm = 3
                    Me._maturityDate = DateAdd(DateInterval.Month, 3, DepositDatePicker.Value)
                Case "半年"
                    Me.TextCunLilv.Text = My.Settings.DepositInterestRate
                    Me._depositTerm = 6
                    Me._maturityDate = DateAdd(DateInterval.Month, 6, DepositDatePicker.Value)
                Case "一年"
                    Me.TextCunLilv.Text = My.Settings.lilvd1
                    Me._depositTerm = 12
                    Me._maturityDate = DateAdd(DateInterval.Year, 1, DepositDatePicker.Value)
                Case "二年"
                    Me.TextCunLilv.Text = My.Settings.lilvd2
                    Me._depositTerm = 24
                    Me._maturityDate = DateAdd(DateInterval.Year, 2, DepositDatePicker.Value)
                Case "三年"
                    Me.TextCunLilv.Text = My.Settings.lilvd3
                    Me._depositTerm = 36
                    Me._maturityDate = DateAdd(DateInterval.Year, 3, DepositDatePicker.Value)
                Case "五年"
                    Me.TextCunLilv.Text = My.Settings.lilvd5
                    Me._depositTerm = 60
                    Me._maturityDate = DateAdd(DateInterval.Year, 5, DepositDatePicker.Value)
                Case "六年"
                    Me.TextCunLilv.Text = My.Settings.lilvd5
                    Me._depositTerm = 72
                    Me._maturityDate = DateAdd(DateInterval.Year, 6, DepositDatePicker.Value)
                ' An unlisted term shows a zero rate and zero term and leaves _maturityDate as it
                ' was.
                Case Else
                    Me.TextCunLilv.Text = "0"
                    Me._depositTerm = 0
                    Exit Sub
            End Select
        ElseIf Me.ComboCun.Text = "零存整取" Or Me.ComboCun.Text = "存本取息" Then
            Select Case Me.ComboCunN.Text
                Case "一年"
                    Me.TextCunLilv.Text = My.Settings.lilvl1
                    Me._depositTerm = 12
                    Me._maturityDate = DateAdd(DateInterval.Year, 1, DepositDatePicker.Value)
                Case "三年"
                    Me.TextCunLilv.Text = My.Settings.lilvl3
                    Me._depositTerm = 36
                    Me._maturityDate = DateAdd(DateInterval.Year, 3, DepositDatePicker.Value)
                Case "五年"
                    Me.TextCunLilv.Text = My.Settings.lilvl5
                    Me._depositTerm = 60
                    Me._maturityDate = DateAdd(DateInterval.Year, 5, DepositDatePicker.Value)
                Case Else
                    Me.TextCunLilv.Text = "0"
                    Me._depositTerm = 0
                    Exit Sub
            End Select
        ElseIf Me.ComboCun.Text = "通知存款" Then
            Select Case Me.ComboCunN.Text
                Case "一天"
                    Me.TextCunLilv.Text = My.Settings.lilvt1
                    '通知存款无期限
                Case "七天"
                    Me.TextCunLilv.Text = My.Settings.lilvt7
                    '通知存款无期限
                Case Else
                    Exit Sub
            End Select
        End If
    End Sub

    ''' <summary>
    ''' When Optionshi is checked, splits the decimal degrees in Text2 into degrees, minutes, whole
    ''' seconds and up to four digits of fractional seconds. It then puts the line above the earlier
    ''' history in Text9, so the newest result is on top.
    ''' </summary>
    Private Sub ConvertToDms()
        On Error GoTo ErrHandler ' Enable error-handling routine.
        ' Values above one million are ignored silently. Non-numeric text passes this test as 0,
        ' then fails in CDec and reaches the error handler.
        If Val(Me.Text2.Text) > 1000000 Then
            Exit Sub
        End If
        If Me.Optionshi.Checked = True Then
            ' Fix truncates toward zero, so -12.5 keeps -12 degrees and the sign stays on the
            ' degree part only.
            Me.Text_jiao1.Text = Fix(CDec(Me.Text2.Text))
            Dim aa As Double
            ' Minutes come from the absolute fractional part; for 12.5 that is 0.5 * 60 = 30,
            ' leaving zero seconds.
            aa = Math.Abs(CDec(Me.Text2.Text) - CDec(Me.Text_jiao1.Text)) * 60
            Me.Text_jiao2.Text = Fix(CDec(aa))
            Dim bb As Double
            bb = (aa - Val(Me.Text_jiao2.Text)) * 60
            Me.Text_jiao3.Text = Int(bb)

            Dim cc As Double
            cc = bb - Val(Me.Text_jiao3.Text)
            ' A leftover fraction above one half rounds the seconds up and drops the decimals.
            ' Reaching 60 seconds carries one into the minutes, and 60 minutes one degree away
            ' from zero.
            If Math.Round(cc) = 1 Then
                ' Math.Round rounds halves to even, so a remainder of exactly 0.5 gives 0 and
                ' takes the fractional-digit path instead.
                Me.Text_jiao4.Text = ""
                bb = CDec(Me.Text_jiao3.Text) + 1
                ' Example: 59 seconds with a remainder of 0.7 becomes 60, so the seconds reset to
                ' 0 and the minutes gain one.
                If bb = 60 Then
                    Me.Text_jiao3.Text = "0"
                    Me.Text_jiao2.Text = CDec(CDbl(Me.Text_jiao2.Text) + 1)
                    If Me.Text_jiao2.Text = "60" Then
                        Me.Text_jiao2.Text = "0"
                        ' Math.Sign makes the carry move away from zero, so a negative input such
                        ' as -10°59′59.7″ becomes -11°0′0.
                        Me.Text_jiao1.Text = CDec(Me.Text_jiao1.Text) + Math.Sign(CDec(Me.Text2.Text))
                    End If
                Else
                    Me.Text_jiao3.Text = bb
                End If
            Else
                ' Takes the digits after the leading "0." of the fraction's text, written with no
                ' exponent.
                Me.Text_jiao4.Text = Mid(Format(cc, "0.##########"), 3, 4)
            End If
            ' Joins the whole seconds and the fractional digits with a dot, even when the digits
            ' are empty.
            Me.Text9.Text = Me.Text2.Text + "° = " + Me.Text_jiao1.Text + "°" + Me.Text_jiao2.Text + "′" + Me.Text_jiao3.Text + "." + Me.Text_jiao4.Text + "″" & vbCrLf & Me.Text9.Text
        End If
        Exit Sub

' Any conversion error ends here with a warning; outputs already written stay in their boxes.
ErrHandler:
        MsgBox("度分秒转换错误！", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Returns a text verdict for a positive whole number below 10^14: a note for 1, "prime", or
    ''' "composite" followed by its prime factors in ascending order, separated by spaces.
    ''' </summary>
    Private Function DescribePrimeFactors(ByVal num As Double) As String
        On Error GoTo ErrorHandler
        '质数判断
        If (CULng(Math.Abs(num)) - num = 0) And (num < 100000000000000) And (num > 0) Then
            Dim fStr As String = ""
            Dim theRest As ULong
            Dim fact As ULong = 2
            ' Only integers should work.
            ' We test numbers for factors starting with two, then the odd numbers,
            ' pulling out each factor as often as it divides the rest.

            theRest = CLng(num)

            ' Special cases for 1 and 2.
            Select Case theRest
                Case 1
                    Return "1 即不是质数，也不是合数"
                Case 2
                    Return "2 是质数"
            End Select

            ' Here's where we take out multiple factors of 2.
            Do While fact < 3
                ' The theRest > 2 test keeps the last 2 as the remainder instead of listing it; 8
                ' lists "2 2 ", ends with theRest = 2 and prints as 2 2 2.
                If theRest Mod 2 = 0 And theRest > 2 Then
                    theRest = theRest / 2
                    fStr = fStr & "2 "
                Else
                    fact = 3
                End If
            Loop

            ' theRest / fact is a floating-point division, so the loop is trial division that
            ' stops once fact squared exceeds the remainder.
            Do While fact <= theRest / fact
                ' Each factor is divided out repeatedly before fact moves on, so odd composites
                ' never divide because their prime factors are already gone; 45 lists 3 and 3 and
                ' leaves 5.
                If theRest Mod fact = 0 Then
                    theRest = theRest / fact
                    fStr = fStr & fact & " "
                Else
                    fact += 2
                End If
            Loop

            ' No factor was pulled out, so there is no divisor up to the square root; 13 stops
            ' when 5 exceeds 13 / 5.
            If fStr = "" Then
                Return num & " 是质数"
            Else
                ' The remainder is at least 2 and no smaller than any listed factor, so it is
                ' appended as the last prime factor.
                Return num & " 是合数，分解质因数为：" & fStr & theRest
            End If
        Else
            Return "请输入小于100000000000000的正整数"
        End If
        Exit Function
' After the message the function returns Nothing.
ErrorHandler:
        MsgBox("质数判断错误！", MsgBoxStyle.Exclamation)
    End Function
End Class
