Option Strict Off
Option Explicit On
Partial Friend Class CalculatorForm
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Single left-to-right pass. Each bracket level kh keeps its own pending state. Before an
	''' operator, that state folds into sm from tightest to loosest: # multiplier, then function,
	''' then power or root, then * / \, then + -. Any runtime error jumps to lbwz. The per-level
	''' arrays are sized by the length of s, which no bracket depth in s can exceed.
	''' </summary>
	Public Function Evaluate(ByVal s As String, Optional ByVal sumx As String = "0") As String
		'　 s为表达式代码，sumx存放 x 的取值 ,Evaluate为结果。(看我是不是很客气)
		On Error GoTo lbwz
		Dim sm As String
		Dim i As Integer
		Dim c As String
		Dim kh As Integer
		Dim sum(Len(s)), md(Len(s)), jc(Len(s)), kd(Len(s)) As Double
		Dim syf(Len(s)), mdf(Len(s)), jcf(Len(s)), hs(Len(s)), hsf(Len(s)) As String
		' Starting at "0" lets a leading minus work, since "-5" becomes 0 - 5. Digits are
		' appended, so "012" still parses as 12.
		sm = "0"
		sum(0) = 0 '和数组
		md(0) = 1 '乘除数组
		jc(0) = 1 '阶乘数组，其实是幂
		kd(0) = 1 '口袋数组
		syf(0) = "+" '加减符号
		mdf(0) = "" '乘除符号
		jcf(0) = "" '幂、根式符号
		hs(0) = "" '函数
		hsf(0) = "" '口袋标记
		For i = 1 To Len(s)
			c = Mid(s, i, 1)
			Select Case c
				Case ".", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
					sm = sm & c
				Case "+", "-" '加减统一处理
					' A sign straight after * / \ ^ or √ is the sign of the next operand, kept as a
					' -1 or 1 multiplier the way # keeps one: "2*-3" gives -6 and "2^-1" gives 0.5.
					If i > 1 AndAlso InStr("*/\^√", Mid(s, i - 1, 1)) > 0 Then
						hsf(kh) = "#"
						kd(kh) = CDbl(c & "1")
						Continue For
					End If
					If hsf(kh) = "#" Then '如有加法,处理口袋里的数!
						sm = CStr(kd(kh) * CDbl(sm))
					End If
					hsf(kh) = ""
					kd(kh) = 1
					If hs(kh) <> "" Then sm = CStr(ApplyFunction(hs(kh), sm))
					hs(kh) = ""
					If jcf(kh) = "^" Then sm = CStr(jc(kh) ^ CDbl(sm))
					If jcf(kh) = "√" Then sm = CStr(CDbl(sm) ^ (1 / jc(kh)))
					jcf(kh) = ""
					jc(kh) = 1
					If mdf(kh) = "*" Then sm = CStr(md(kh) * CDbl(sm)) '看看门牌上写的,处理前面的乘法
					If mdf(kh) = "/" Then sm = CStr(md(kh) / CDbl(sm))
					' Here \ is remainder, not integer division: 7\3 gives 1.
					If mdf(kh) = "\" Then sm = CStr(md(kh) Mod CDbl(sm))
					mdf(kh) = ""
					md(kh) = 1
					If syf(kh) = "+" Then sm = CStr(sum(kh) + CDbl(sm)) '处理前面的加减法
					If syf(kh) = "-" Then sm = CStr(sum(kh) - CDbl(sm))
					' sum(kh) now holds everything left of this sign at this level.
					sum(kh) = CDbl(sm) '处理完毕！
					sm = "0"
					syf(kh) = c '记住自己的符号！
				Case "*", "/", "\" '乘除统一处理
					If hsf(kh) = "#" Then '如有口袋里有数处理!
						sm = CStr(kd(kh) * CDbl(sm))
					End If
					hsf(kh) = ""
					kd(kh) = 1
					If hs(kh) <> "" Then sm = CStr(ApplyFunction(hs(kh), sm))
					hs(kh) = ""
					If jcf(kh) = "^" Then sm = CStr(jc(kh) ^ CDbl(sm))
					If jcf(kh) = "√" Then sm = CStr(CDbl(sm) ^ (1 / jc(kh)))
					jcf(kh) = ""
					jc(kh) = 1
					If mdf(kh) = "*" Then sm = CStr(md(kh) * CDbl(sm))
					If mdf(kh) = "/" Then sm = CStr(md(kh) / CDbl(sm))
					If mdf(kh) = "\" Then sm = CStr(md(kh) Mod CDbl(sm))
					mdf(kh) = c
					md(kh) = CDbl(sm)
					sm = "0"
				Case "^", "√" '幂运统一处理
					If hsf(kh) = "#" Then '如有口袋里有数处理!
						sm = CStr(kd(kh) * CDbl(sm))
					End If
					hsf(kh) = ""
					kd(kh) = 1
					' A function takes only the operand right after it, so "sin2^2" is (sin 2)^2.
					If hs(kh) <> "" Then sm = CStr(ApplyFunction(hs(kh), sm))
					hs(kh) = ""
					' Powers fold to the left: 2^3^2 gives 64.
					If jcf(kh) = "^" Then sm = CStr(jc(kh) ^ CDbl(sm))
					' The left operand is the root degree: "3√8" gives 8^(1/3) = 2.
					If jcf(kh) = "√" Then sm = CStr(CDbl(sm) ^ (1 / jc(kh)))
					jcf(kh) = c
					jc(kh) = CDbl(sm)
					sm = "0"
				' # multiplies its left value into the next operand, and repeated # chain:
				' "2#(3+1)" gives 8.
				Case "#" '口袋数,乘向左
					If hsf(kh) = "#" Then '如有口袋里有数处理!
						sm = CStr(kd(kh) * CDbl(sm))
					End If
					hsf(kh) = c
					kd(kh) = CDbl(sm) '放口袋里了！
					sm = "0"
				Case "(" '有括号，看门牌！
					' A number typed right before "(" is dropped here; put # between them to
					' multiply it by the bracket.
					kh = kh + 1
					hsf(kh) = ""
					jcf(kh) = ""
					mdf(kh) = ""
					syf(kh) = ""
					kd(kh) = 1
					jc(kh) = 1
					md(kh) = 1
					sum(kh) = 0
					hs(kh) = ""
					sm = "0"
				Case ")" '看过了门牌，处理一下户内成员先！
					If kh > 0 Then
						If hsf(kh) = "#" Then ' 如有口袋里有数处理!
							sm = CStr(kd(kh) * CDbl(sm))
						End If
						If hs(kh) <> "" Then sm = CStr(ApplyFunction(hs(kh), sm))
						If jcf(kh) = "^" Then sm = CStr(jc(kh) ^ CDbl(sm))
						If jcf(kh) = "√" Then sm = CStr(CDbl(sm) ^ (1 / jc(kh)))
						If mdf(kh) = "*" Then sm = CStr(md(kh) * CDbl(sm))
						If mdf(kh) = "/" Then sm = CStr(md(kh) / CDbl(sm))
						If mdf(kh) = "\" Then sm = CStr(md(kh) Mod CDbl(sm))
						If syf(kh) = "+" Then sm = CStr(sum(kh) + CDbl(sm))
						If syf(kh) = "-" Then sm = CStr(sum(kh) - CDbl(sm))
						' The closed level's value stays in sm and becomes an operand of the outer
						' level.
						kh = kh - 1 '有客人走啦！
					Else
						MsgBox("表达式中右括号太多！", MsgBoxStyle.Exclamation)
						Return "无结果"
					End If
				Case "!" '有阶乘！
					sm = CStr(JieCeng(CDbl(sm)))
				Case "%" '有百分比！
					sm = CStr(CDbl(sm) / 100)
				Case "a", "A" '有三角函数的或者符号变量的吗？可怜的 A
					If Mid(s, i, 3) = "abs" Or Mid(s, i, 3) = "ahs" Or Mid(s, i, 3) = "ahc" Or Mid(s, i, 3) = "aht" Then
						hs(kh) = Mid(s, i, 3)
						sm = "0"
						i = i + 2
					ElseIf Mid(s, i, 4) = "asin" Or Mid(s, i, 4) = "acos" Or Mid(s, i, 4) = "atan" Then
						hs(kh) = Mid(s, i, 4)
						sm = "0"
						i = i + 3
					ElseIf Mid(s, i, 3) = "Ans" Or Mid(s, i, 3) = "ans" Then
						sm = _answer.RealPart
						i = i + 2
					Else
						sm = _answer.RealPart
					End If
				Case "ａ" 's的变量，此乃全角变量，以下a都是小写的
					sm = _answer.RealPart
				Case "c" 'cos
					If Mid(s, i, 3) = "cos" Then
						hs(kh) = Mid(s, i, 3)
						sm = "0"
						i = i + 2
					Else
						GoTo lbwz
					End If
				Case "d" 'deg
					If Mid(s, i, 3) = "deg" Then
						hs(kh) = Mid(s, i, 3)
						sm = "0"
						i = i + 2
					Else
						GoTo lbwz
					End If
				Case "E", "e" 'E+ E- exp
					' Only an explicit sign makes E or e an exponent: "1E+3" gives 1000, while a
					' bare "E" is an error. The constant e arrives as "ｅ".
					If Mid(s, i + 1, 1) = "+" Or Mid(s, i + 1, 1) = "-" Then
						sm = sm & Mid(s, i, 2)
						i = i + 1
					ElseIf Mid(s, i, 3) = "Exp" Or Mid(s, i, 3) = "exp" Then
						' Exp yields the constant e; it is not a function.
						sm = CStr(Math.E)
						i = i + 2
					Else
						GoTo lbwz
					End If
				Case "ｅ" '有常数 e 啦！
					sm = CStr(Math.E)
				Case "f" '函数
					If Mid(s, i, 2) = "fa" Or Mid(s, i, 2) = "fb" Or Mid(s, i, 2) = "fc" Or Mid(s, i, 2) = "fd" Or Mid(s, i, 2) = "fe" Or Mid(s, i, 2) = "ff" Or Mid(s, i, 2) = "fg" Or Mid(s, i, 2) = "fh" Then
						hs(kh) = Mid(s, i, 2)
						sm = "0"
						i = i + 1
					Else
						GoTo lbwz
					End If
				Case "h" 'hsin hcos htan
					If Mid(s, i, 4) = "hsin" Or Mid(s, i, 4) = "hcos" Or Mid(s, i, 4) = "htan" Then
						hs(kh) = Mid(s, i, 4)
						sm = "0"
						i = i + 3
					Else
						GoTo lbwz
					End If
				Case "I", "i" 'x 的含义不变
					sm = sumx
				Case "l" 'lg ln 的函数处理
					If Mid(s, i, 2) = "ln" Or Mid(s, i, 2) = "lg" Then
						hs(kh) = Mid(s, i, 2)
						sm = "0"
						i = i + 1
					Else
						GoTo lbwz
					End If
				Case "ｍ", "M", "m" '拉氏常数 m
					sm = MemoryValue.RealPart
				Case "π", "P", "p" '有圆周率 P 啦！
					' Constants and variables replace sm rather than multiply it, so "2p" gives pi
					' alone.
					sm = CStr(Math.PI)
				Case "r", "R" 'Rnd rad rd 的处理
					If Mid(s, i, 3) = "Rnd" Or Mid(s, i, 3) = "rnd" Then
						Randomize()
						sm = CStr(Math.Round(Rnd(), 3))
						i = i + 2
					ElseIf Mid(s, i, 3) = "rad" Then
						hs(kh) = Mid(s, i, 3)
						sm = "0"
						i = i + 2
					ElseIf Mid(s, i, 2) = "rd" Then
						hs(kh) = "rd"
						sm = "0"
						i = i + 1
					Else
						Randomize()
						sm = CStr(Math.Round(Rnd(), 3))
					End If
				Case "ｒ" '有随机函数啦！
					Randomize()
					sm = CStr(Math.Round(Rnd(), 3))
				Case "s" 'sin sgn sqr 的处理
					If Mid(s, i, 3) = "sin" Or Mid(s, i, 3) = "sqr" Or Mid(s, i, 3) = "sgn" Then
						hs(kh) = Mid(s, i, 3)
						sm = "0"
						i = i + 2
					Else
						GoTo lbwz
					End If
				Case "t" 'tan
					If Mid(s, i, 3) = "tan" Then
						hs(kh) = "tan"
						sm = "0"
						i = i + 2
					Else
						GoTo lbwz
					End If
				Case "ｕ", "U", "u" '符号变量 U
					sm = MemoryU.RealPart 'MemoryU.s存储着我们需要的值。
				Case "ｖ", "V", "v" '符号变量 V
					sm = MemoryV.RealPart
				Case "ｗ", "W", "w" '符号变量 W
					sm = MemoryW.RealPart
				Case "ｘ", "X", "x" '无知变量 x
					sm = sumx
				Case "∞" '无穷大
					sm = "正无穷大"
				Case "正" '正无穷大
					If Mid(s, i, 4) = "正无穷大" Then
						sm = "正无穷大"
						i = i + 3
					Else
						GoTo lbwz
					End If
				Case "负" '负无穷大
					If Mid(s, i, 4) = "负无穷大" Then
						sm = "负无穷大"
						i = i + 3
					Else
						GoTo lbwz
					End If
				Case " " '忽略空格
				Case Else
					GoTo lbwz
			End Select '完成一次循环。
		Next i
		' Unclosed brackets are tolerated, because every open level is folded here down to level
		' 0.
		Do While kh >= 0
			If hsf(kh) = "#" Then '如有口袋里有数处理!
				sm = CStr(kd(kh) * CDbl(sm))
			End If
			If hs(kh) <> "" Then sm = CStr(ApplyFunction(hs(kh), sm))
			If jcf(kh) = "^" Then sm = CStr(jc(kh) ^ CDbl(sm))
			If jcf(kh) = "√" Then sm = CStr(CDbl(sm) ^ (1 / jc(kh)))
			If mdf(kh) = "*" Then sm = CStr(md(kh) * CDbl(sm))
			If mdf(kh) = "/" Then sm = CStr(md(kh) / CDbl(sm))
			If mdf(kh) = "\" Then sm = CStr(md(kh) Mod CDbl(sm))
			If syf(kh) = "+" Then sm = CStr(sum(kh) + CDbl(sm))
			If syf(kh) = "-" Then sm = CStr(sum(kh) - CDbl(sm))
			kh = kh - 1
		Loop
		Return sm
lbwz:
		MsgBox("表达式有错误！", MsgBoxStyle.Exclamation)
		Return "无结果"
	End Function
End Class
