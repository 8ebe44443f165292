' Rewrites a raw calculator entry into a normalized expression string, maps plot coordinates into
' a 200-pixel square, and adds, subtracts or multiplies complex numbers whose parts are held as
' strings. NormalizeExpression walks the input one character at a time and remembers the kind of
' the previous token. It uses that to reject bad sequences with "Errh", to insert "#" between
' adjacent operands, and to close brackets left open. Sum, product and integral notation is split
' into a lower limit, an upper limit, a step and a body, and passed to Sum, ProductRange or
' Integrate, whose result is spliced into the output ahead of the remaining text. The method also
' appends to the caller's string and updates the MaxBracketDepth field, which it only ever raises.
Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    '定义复数

    Function NormalizeExpression(ByRef s As String, Optional ByVal z As Boolean = False) As String
        ' Locals: nn is the open-bracket depth and xk is the kind of the last emitted token.
        ' sumstate and sumx record which big-operator construct is open and which of its parts is
        ' being read. xia, shang and xs hold the lower limit, upper limit and step text, zs holds
        ' the finished prefix that goes before the current output, and Lek is the depth at which a
        ' construct's body began.
        Dim y, nn, i, Lek As Integer, x As String, xk As TokenKind, sumx As SumXian, sumstate As Sumnum, xs, shang, xia As String, zs As String
        nn = 0
        ' Starting as Bracket makes the start of input behave like the position just after "(", so
        ' a leading "*", ")" or "!" is rejected and a leading "√" becomes "sqr".
        xk = TokenKind.Bracket
        sumstate = Sumnum.None
        ' shang is reset only by "→", so a construct without "→" uses "0", or whatever upper limit
        ' an earlier construct in the same input collected.
        shang = "0"
        xia = "0"
        xs = "1"
        zs = ""
        ' The function name doubles as the output buffer; it is emptied and refilled around
        ' construct bodies, and any GoTo err replaces the whole result with "Errh".
        NormalizeExpression = ""
        For i = 1 To Len(s)
            x = Mid(s, i, 1)
            ' Each character picks a handler label; words of several letters are recognized by the
            ' handler for their first letter, which then advances i past the rest of the word.
            Select Case x
                Case "."
                    GoTo 普通数字
                Case "0"
                    GoTo 普通数字
                Case "1"
                    GoTo 普通数字
                Case "2"
                    GoTo 普通数字
                Case "3"
                    GoTo 普通数字
                Case "4"
                    GoTo 普通数字
                Case "5"
                    GoTo 普通数字
                Case "6"
                    GoTo 普通数字
                Case "7"
                    GoTo 普通数字
                Case "8"
                    GoTo 普通数字
                Case "9"
                    GoTo 普通数字
                Case "+"
                    GoTo 普通运算符
                Case "-"
                    GoTo 普通运算符
                Case "*"
                    GoTo 普通乘除幂
                Case "/"
                    GoTo 普通乘除幂
                Case "\"
                    GoTo 普通乘除幂
                Case "^"
                    GoTo 普通乘除幂
                Case "√"
                    GoTo 普通根号
                Case "("
                    GoTo 普通左括号
                Case ")"
                    GoTo 普通右括号
                Case "!"
                    GoTo 普通阶乘或百分数
                Case "%"
                    GoTo 普通阶乘或百分数
                Case "a"
                    GoTo 普通绝对值或Ans
                Case "A"
                    GoTo 普通绝对值或Ans
                Case "E"
                    GoTo 普通指数
                Case "e"
                    GoTo 普通指数
                Case "ａ"
                    GoTo 复数
                Case "ｍ"
                    GoTo 复数
                Case "ｕ"
                    GoTo 复数
                Case "ｖ"
                    GoTo 复数
                Case "ｗ"
                    GoTo 复数
                Case "ｘ"
                    GoTo 复数
                Case "ｒ"
                    GoTo 复数
                Case "ｅ"
                    GoTo 复数
                Case "∞"
                    GoTo 复数
                Case "π"
                    GoTo 复数
                Case "M"
                    GoTo 复数
                Case "U"
                    GoTo 复数
                Case "V"
                    GoTo 复数
                Case "W"
                    GoTo 复数
                Case "X"
                    GoTo 复数
                Case "x"
                    GoTo 复数
                Case "u"
                    GoTo 复数
                Case "v"
                    GoTo 复数
                Case "w"
                    GoTo 复数
                Case "m"
                    GoTo 复数
                Case "I"
                    GoTo 复数
                Case "i"
                    GoTo 复数
                Case "P"
                    GoTo 复数
                Case "p"
                    GoTo 复数
                Case "r"
                    GoTo 斜体rad
                Case "R"
                    GoTo 斜体rad
                Case "正"
                    GoTo 无穷大
                Case "负"
                    GoTo 无穷大
                Case "f"
                    GoTo 多项式
                Case "∑"
                    GoTo 开始求和
                Case "∏"
                    GoTo 开始求积
                Case "∫"
                    GoTo 积分
                Case "→"
                    GoTo 求和上标
                Case "|"
                    GoTo 求和下标
                Case "["
                    GoTo 求和定义域开始
                Case "]"
                    GoTo 求和定义域结束
                Case "d"
                    GoTo 求和自变量
                Case " "
                    GoTo 空格
                Case Else
                    GoTo 其它函数
            End Select
普通数字:
            ' Example: "x2" becomes "x#2" and "(3)2" becomes "(3)#2"; a digit after a digit adds
            ' no "#", so numbers are built up one digit at a time.
            If xk = TokenKind.Bian Or xk = TokenKind.Other Then
                NormalizeExpression = NormalizeExpression & "#" '如果之前是常数或自变量，之后为数字，加"#"
            End If
            ' Digits read while a limit or the step is being collected go to xia, shang or xs
            ' instead of the output, and they leave xk unchanged.
            If sumstate = Sumnum.None Or sumx = SumXian.Expression Then '如果不在表达式中，或在求和定义域中
                NormalizeExpression = NormalizeExpression & x
                xk = TokenKind.Num
            ElseIf sumx = SumXian.LowerLimit Then '如果在表达式下方
                xia = xia & x
            ElseIf sumx = SumXian.UpperLimit Then '如果在表达式上方
                shang = shang & x
            Else
                xs = xs & x
            End If
            GoTo br
普通运算符:
            ' A sign may follow anything except a function name, so "2*-3" and "(-1)" pass while
            ' "sin-1" is rejected.
            If xk = TokenKind.[Function] Then
                GoTo err
            Else
                If sumstate = Sumnum.None Or sumx = SumXian.Expression Then '如果不在表达式中，或在求和定义域中
                    NormalizeExpression = NormalizeExpression & x
                    xk = TokenKind.[Operator]
                ElseIf sumx = SumXian.LowerLimit Then '如果在表达式下方
                    xia = xia & x
                ElseIf sumx = SumXian.UpperLimit Then '如果在表达式上方
                    shang = shang & x
                End If
            End If
            GoTo br
普通乘除幂:
            ' Binary operators need an operand before them, so a leading "*", "2+*3" or "sin*"
            ' yields "Errh"; these operators go to the output even while limits are being read.
            If xk = TokenKind.[Operator] Or xk = TokenKind.[Function] Or xk = TokenKind.Bracket Then
                GoTo err
            Else
                NormalizeExpression = NormalizeExpression & x
                xk = TokenKind.[Operator]
            End If
            GoTo br
普通根号:
            If xk = TokenKind.[Function] Then
                GoTo err
            Else
                ' After an operator, after "(" or at the start, "√" is rewritten as the function
                ' "sqr", so "√4" gives "sqr4"; after an operand it stays "√", as in "2√8".
                If xk = TokenKind.[Operator] Or xk = TokenKind.Bracket Then
                    GoTo errsqr
                Else
                    NormalizeExpression = NormalizeExpression & "√"
                    xk = TokenKind.[Operator]
                End If
                GoTo br
errsqr:
                NormalizeExpression = NormalizeExpression & "sqr"
                xk = TokenKind.[Function]
            End If
            GoTo br
普通左括号:
            ' Example: "2(3)" becomes "2#(3)".
            If xk = TokenKind.Num Or xk = TokenKind.Bian Or xk = TokenKind.Other Then
                NormalizeExpression = NormalizeExpression & "#"
            End If
            ' This method never lowers MaxBracketDepth; it only raises it to the deepest nesting
            ' reached.
            nn = nn + 1
            If MaxBracketDepth < nn Then
                MaxBracketDepth = nn
            End If
            NormalizeExpression = NormalizeExpression & "("
            xk = TokenKind.Bracket
            GoTo br
普通右括号:
            ' A ")" needs an open bracket and an operand before it, so "()" and "(2+)" fail; the
            ' closed group counts as Other, so a following digit or name gets "#".
            If nn > 0 Then
                If xk = TokenKind.[Operator] Or xk = TokenKind.[Function] Or xk = TokenKind.Bracket Then
                    GoTo err
                Else
                    NormalizeExpression = NormalizeExpression & ")"
                    nn = nn - 1
                    xk = TokenKind.Other
                End If
            Else
                GoTo err
            End If
            GoTo br
普通阶乘或百分数:
            ' Postfix "!" and "%" need an operand before them and leave an operand behind.
            If xk = TokenKind.[Operator] Or xk = TokenKind.[Function] Or xk = TokenKind.Bracket Then
                GoTo err
            Else
                NormalizeExpression = NormalizeExpression & x
            End If
            xk = TokenKind.Other
            GoTo br
普通绝对值或Ans:
            ' All words starting with "a" are tested here. The three-letter names and asin, acos
            ' and atan are functions, which may not follow another function, while Ans is a value;
            ' anything else starting with "a" fails.
            If Mid(s, i, 3) = "abs" Or Mid(s, i, 3) = "ahs" Or Mid(s, i, 3) = "ahc" Or Mid(s, i, 3) = "aht" Then
                If xk = TokenKind.Num Or xk = TokenKind.Bian Or xk = TokenKind.Other Then
                    NormalizeExpression = NormalizeExpression & "#"
                ElseIf xk = TokenKind.[Function] Then
                    GoTo err
                End If
                NormalizeExpression = NormalizeExpression & Mid(s, i, 3)
                i = i + 2
                xk = TokenKind.[Function]
            ElseIf Mid(s, i, 4) = "asin" Or Mid(s, i, 4) = "acos" Or Mid(s, i, 4) = "atan" Then
                If xk = TokenKind.Num Or xk = TokenKind.Bian Or xk = TokenKind.Other Then
                    NormalizeExpression = NormalizeExpression & "#"
                ElseIf xk = TokenKind.[Function] Then
                    GoTo err
                End If
                NormalizeExpression = NormalizeExpression & Mid(s, i, 4)
                i = i + 3
                xk = TokenKind.[Function]
            ElseIf Mid(s, i, 3) = "Ans" Or Mid(s, i, 3) = "ans" Then '如果是单个的ans函数
                If xk = TokenKind.Other Or xk = TokenKind.Num Or xk = TokenKind.Bian Then
                    NormalizeExpression = NormalizeExpression & "#"
                End If
                NormalizeExpression = NormalizeExpression & "Ans"
                i = i + 2
                xk = TokenKind.Bian
            Else
                GoTo err
            End If
            GoTo br
普通指数:
            ' Exponent notation needs a digit before it and an explicit sign, so "1E+5" is copied
            ' as "1E+" and then "5", while "1E5" or a bare "e" yields "Errh"; the full-width "ｅ"
            ' is the constant.
            If Mid(s, i + 1, 1) = "+" Or Mid(s, i + 1, 1) = "-" Then
                If xk = TokenKind.Num Then
                    NormalizeExpression = NormalizeExpression & Mid(s, i, 2)
                    i = i + 1
                    xk = TokenKind.Num
                Else
                    GoTo err
                End If
            ElseIf Mid(s, i, 3) = "Exp" Or Mid(s, i, 3) = "exp" Or Mid(s, i, 3) = "Eｘp" Or Mid(s, i, 3) = "eｘp" Then
                ' Exp may not follow an operand, so "2exp" is rejected. Every spelling, the callers'
                ' mapped "eｘp" too, is written out as the constant "ｅ", which then counts as an
                ' operand.
                If xk = TokenKind.Num Or xk = TokenKind.Bian Or xk = TokenKind.Other Then
                    GoTo err
                End If
                If xk = TokenKind.Num Then
                    NormalizeExpression = NormalizeExpression & "#"
                End If
                NormalizeExpression = NormalizeExpression & "ｅ"
                i = i + 2
                xk = TokenKind.Bian
            Else
                GoTo err
            End If
            GoTo br
复数:
            ' These constants and variables all count as Bian, so "2xπ" becomes "2#x#π".
            If xk = TokenKind.Other Or xk = TokenKind.Num Or xk = TokenKind.Bian Then
                NormalizeExpression = NormalizeExpression & "#"
            End If
            NormalizeExpression = NormalizeExpression & x
            xk = TokenKind.Bian
            GoTo br
斜体rad:
            ' Rnd behaves as a value, like Ans, while rad and rd are functions; any other word
            ' starting with r or R fails.
            If Mid(s, i, 3) = "Rnd" Or Mid(s, i, 3) = "rnd" Then
                If xk = TokenKind.Other Or xk = TokenKind.Num Or xk = TokenKind.Bian Then
                    NormalizeExpression = NormalizeExpression & "#"
                End If
                NormalizeExpression = NormalizeExpression & "Rnd"
                i = i + 2
                xk = TokenKind.Bian
            ElseIf Mid(s, i, 3) = "rad" Then
                If xk = TokenKind.Num Or xk = TokenKind.Bian Or xk = TokenKind.Other Then
                    NormalizeExpression = NormalizeExpression & "#"
                ElseIf xk = TokenKind.[Function] Then
                    GoTo err
                End If
                NormalizeExpression = NormalizeExpression & Mid(s, i, 3)
                i = i + 2
                xk = TokenKind.[Function]
            ElseIf Mid(s, i, 2) = "rd" Then
                If xk = TokenKind.Num Or xk = TokenKind.Bian Or xk = TokenKind.Other Then
                    NormalizeExpression = NormalizeExpression & "#"
                ElseIf xk = TokenKind.[Function] Then
                    GoTo err
                End If
                NormalizeExpression = NormalizeExpression & Mid(s, i, 2)
                i = i + 1
                xk = TokenKind.[Function]
            Else
                GoTo err
            End If
            GoTo br
无穷大:
            ' Only the four-character words "正无穷大" and "负无穷大" are accepted, and they are copied as
            ' one value.
            If Mid(s, i + 1, 3) = "无穷大" Then
                If xk = TokenKind.Other Or xk = TokenKind.Num Or xk = TokenKind.Bian Then
                    NormalizeExpression = NormalizeExpression & "#"
                End If
                NormalizeExpression = NormalizeExpression & Mid(s, i, 4)
                i = i + 3
                xk = TokenKind.Bian
            Else
                GoTo err
            End If
            GoTo br
多项式:
            ' The names fa to fh are accepted only when z is False; with z True they are rejected,
            ' as are ∑, ∏, ∫ and the limit markers.
            If (Mid(s, i, 2) = "fa" Or Mid(s, i, 2) = "fb" Or Mid(s, i, 2) = "fc" Or Mid(s, i, 2) = "fd" Or Mid(s, i, 2) = "fe" Or Mid(s, i, 2) = "ff" Or Mid(s, i, 2) = "fg" Or Mid(s, i, 2) = "fh") And z = False Then
                If xk = TokenKind.Num Or xk = TokenKind.Bian Or xk = TokenKind.Other Then
                    NormalizeExpression = NormalizeExpression & "#"
                ElseIf xk = TokenKind.[Function] Then
                    GoTo err
                End If
                NormalizeExpression = NormalizeExpression & Mid(s, i, 2)
                i = i + 1
                xk = TokenKind.[Function]
            Else
                GoTo err
            End If
            GoTo br
开始求和:
            ' Starting a construct moves everything emitted so far, including any "#", into zs and
            ' empties the output so the construct can be collected alone; xia is cleared and the
            ' step defaults to "1".
            If xk = TokenKind.Num Or xk = TokenKind.Bian Or xk = TokenKind.Other Then
                NormalizeExpression = NormalizeExpression & "#"
            ElseIf xk = TokenKind.[Function] Then
                GoTo err
            End If
            If z = False Then
                sumstate = Sumnum.Sum
                sumx = SumXian.LowerLimit
                xia = ""
                xs = "1"
                zs = zs & NormalizeExpression
                NormalizeExpression = ""
            Else
                GoTo err
            End If
            GoTo br
开始求积:
            ' Same as the sum start, but it marks a product.
            If xk = TokenKind.Num Or xk = TokenKind.Bian Or xk = TokenKind.Other Then
                NormalizeExpression = NormalizeExpression & "#"
            ElseIf xk = TokenKind.[Function] Then
                GoTo err
            End If
            If z = False Then
                sumstate = Sumnum.Product
                sumx = SumXian.LowerLimit
                xia = ""
                xs = "1"
                zs = zs & NormalizeExpression
                NormalizeExpression = ""
            Else
                GoTo err
            End If
            GoTo br
积分:
            ' An integral defaults its step text to "100" and, unlike the other two constructs,
            ' stays open after "]" until "dx" follows.
            If xk = TokenKind.Num Or xk = TokenKind.Bian Or xk = TokenKind.Other Then
                NormalizeExpression = NormalizeExpression & "#"
            ElseIf xk = TokenKind.[Function] Then
                GoTo err
            End If
            If z = False Then
                sumstate = Sumnum.Integral
                sumx = SumXian.LowerLimit
                xia = ""
                xs = "100"
                zs = zs & NormalizeExpression
                NormalizeExpression = ""
            Else
                GoTo err
            End If
            GoTo br
求和上标:
            ' "→" switches digits and signs to the upper limit and discards any earlier upper
            ' limit.
            If z = False And sumstate <> Sumnum.None Then
                sumx = SumXian.UpperLimit
                shang = ""
            Else
                GoTo err
            End If
            GoTo br
求和下标:
            ' "|" switches digits to the step and replaces the default step.
            If z = False And sumstate <> Sumnum.None Then
                sumx = SumXian.StepSize
                xs = ""
            Else
                GoTo err
            End If
            GoTo br
求和定义域开始:
            ' "[" starts the body. Anything that reached the output while the limits were read,
            ' such as letters, is discarded, and Lek records the depth so that "]" knows which
            ' brackets belong to the body.
            If z = False And sumstate <> Sumnum.None And sumx <> SumXian.Expression Then
                sumx = SumXian.Expression
                NormalizeExpression = ""
                Lek = nn
                xk = TokenKind.Bracket
            Else
                GoTo err
            End If
            GoTo br
求和定义域结束:
            ' A body that closes brackets opened before "[" leaves nn below Lek and fails;
            ' brackets the body left open are closed both in the output and in the caller's s.
            If Lek > nn Then
                GoTo err
            End If
            For y = nn To Lek + 1 Step -1
                s = s & ")"
                NormalizeExpression = NormalizeExpression & ")"
                nn = nn - 1
            Next
            ' Example: "3∑1→5|2[x]" stores "3#" in zs, collects xia "1", shang "5", xs "2" and
            ' body "x", then appends Sum("x","1","5","2") to zs. A later digit gets "#" because xk
            ' becomes Other.
            If sumstate = Sumnum.Sum Then
                zs = zs & Sum(NormalizeExpression, xia, shang, xs)
                NormalizeExpression = ""
                sumstate = Sumnum.None
            ElseIf sumstate = Sumnum.Product Then
                zs = zs & ProductRange(NormalizeExpression, xia, shang, xs)
                NormalizeExpression = ""
                sumstate = Sumnum.None
            ElseIf sumstate = Sumnum.Integral Then
                zs = zs & Integrate(NormalizeExpression, xia, shang, xs)
                NormalizeExpression = ""
            Else
                GoTo err
            End If
            xk = TokenKind.Other
            GoTo br
求和自变量:
            ' "deg" is a function; "dx", "dX" or "dｘ" only closes an integral, emits nothing and
            ' skips its second character.
            If Mid(s, i, 3) = "deg" Then
                If xk = TokenKind.Num Or xk = TokenKind.Bian Or xk = TokenKind.Other Then
                    NormalizeExpression = NormalizeExpression & "#"
                ElseIf xk = TokenKind.[Function] Then
                    GoTo err
                End If
                NormalizeExpression = NormalizeExpression & Mid(s, i, 3)
                i = i + 2
                xk = TokenKind.[Function]
            ElseIf Mid(s, i, 2) = "dｘ" Or Mid(s, i, 2) = "dx" Or Mid(s, i, 2) = "dX" Then
                If sumstate = Sumnum.Integral Then
                    sumstate = Sumnum.None
                Else
                    GoTo err
                End If
                i = i + 1
            Else
                GoTo err
            End If
            GoTo br
空格:
            ' Spaces are dropped and leave xk unchanged, so "2 3" becomes "23".
            GoTo br
其它函数:
            ' hsin, hcos and htan are tested before the three-letter names; any character that no
            ' handler recognizes ends in "Errh".
            If Mid(s, i, 4) = "hsin" Or Mid(s, i, 4) = "hcos" Or Mid(s, i, 4) = "htan" Then
                If xk = TokenKind.Num Or xk = TokenKind.Bian Or xk = TokenKind.Other Then
                    NormalizeExpression = NormalizeExpression & "#"
                ElseIf xk = TokenKind.[Function] Then
                    GoTo err
                End If
                NormalizeExpression = NormalizeExpression & Mid(s, i, 4)
                i = i + 3
                xk = TokenKind.[Function]
            ElseIf Mid(s, i, 3) = "sin" Or Mid(s, i, 3) = "cos" Or Mid(s, i, 3) = "tan" Or Mid(s, i, 3) = "sqr" Or Mid(s, i, 3) = "sgn" Then
                If xk = TokenKind.Num Or xk = TokenKind.Bian Or xk = TokenKind.Other Then
                    NormalizeExpression = NormalizeExpression & "#"
                ElseIf xk = TokenKind.[Function] Then
                    GoTo err
                End If
                NormalizeExpression = NormalizeExpression & Mid(s, i, 3)
                i = i + 2
                xk = TokenKind.[Function]
            ElseIf Mid(s, i, 2) = "ln" Or Mid(s, i, 2) = "lg" Then
                If xk = TokenKind.Num Or xk = TokenKind.Bian Or xk = TokenKind.Other Then
                    NormalizeExpression = NormalizeExpression & "#"
                ElseIf xk = TokenKind.[Function] Then
                    GoTo err
                End If
                NormalizeExpression = NormalizeExpression & Mid(s, i, 2)
                i = i + 1
                xk = TokenKind.[Function]
            Else
                GoTo err
            End If
br:
        Next
        ' An unfinished construct fails the whole input, whether it lacks "]" or, for an integral,
        ' lacks "dx".
        If sumstate <> Sumnum.None Then
            GoTo err
        End If
        ' Unclosed brackets are closed automatically: "2(3+4" returns "2#(3+4)", and s itself
        ' becomes "2(3+4)".
        For y = 1 To nn
            s = s & ")"
            NormalizeExpression = NormalizeExpression & ")"
        Next
        ' Finished sum, product and integral results come before whatever followed the last
        ' construct.
        NormalizeExpression = zs & NormalizeExpression
        Exit Function
err:
        NormalizeExpression = "Errh"
    End Function

    ''' <summary>
    ''' Maps a point inside the given ranges to a 200-by-200 pixel area offset by 27, with y flipped
    ''' so that ymax is at the top. For example, xmin maps to 27, xmax maps to 227, and the midpoint
    ''' of both ranges maps to (127,127). Points outside either range give (0,0), which no in-range
    ''' point can produce. Both ranges need nonzero width, because each coordinate is divided by it.
    ''' </summary>
    Function MapToScreen(ByVal x As Double, ByVal y As Double, ByVal xmin As Double, ByVal xmax As Double, ByVal ymin As Double, ByVal ymax As Double) As Point
        If x >= xmin And x <= xmax And y >= ymin And y <= ymax Then
            MapToScreen.X = CInt((x - xmin) / (xmax - xmin) * 200) + 27
            MapToScreen.Y = CInt((ymax - y) / (ymax - ymin) * 200) + 27
        Else
            MapToScreen.X = 0
            MapToScreen.Y = 0
        End If
    End Function
    ''' <summary>
    ''' Each part is parsed with CDbl and the result is formatted back with CStr, both using the
    ''' current culture, so a part that cannot be parsed throws.
    ''' </summary>
    Function AddComplex(ByVal fs1 As fushu, ByVal fs2 As fushu) As fushu
        AddComplex.RealPart = CStr(CDbl(fs1.RealPart) + CDbl(fs2.RealPart))
        AddComplex.ImaginaryPart = CStr(CDbl(fs1.ImaginaryPart) + CDbl(fs2.ImaginaryPart))
    End Function
    ''' <summary>
    ''' Subtracts part by part: (5+2i) − (1+3i) gives real "4" and imaginary "-1".
    ''' </summary>
    Function SubtractComplex(ByVal fs1 As fushu, ByVal fs2 As fushu) As fushu
        SubtractComplex.RealPart = CStr(CDbl(fs1.RealPart) - CDbl(fs2.RealPart))
        SubtractComplex.ImaginaryPart = CStr(CDbl(fs1.ImaginaryPart) - CDbl(fs2.ImaginaryPart))
    End Function
    ''' <summary>
    ''' Uses (a+bi)(c+di) = (ac−bd) + (ad+bc)i; for (1+2i)(3+4i) the real part is 3−8 = −5 and the
    ''' imaginary part is 4+6 = 10.
    ''' </summary>
    Function MultiplyComplex(ByVal fs1 As fushu, ByVal fs2 As fushu) As fushu
        MultiplyComplex.RealPart = CStr(CDbl(fs1.RealPart) * CDbl(fs2.RealPart) - CDbl(fs1.ImaginaryPart) * CDbl(fs2.ImaginaryPart))
        MultiplyComplex.ImaginaryPart = CStr(CDbl(fs1.RealPart) * CDbl(fs2.ImaginaryPart) + CDbl(fs1.ImaginaryPart) * CDbl(fs2.RealPart))
    End Function

End Class
