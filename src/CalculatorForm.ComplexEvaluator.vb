' Evaluates a calculator expression over complex numbers stored as fushu values with text parts,
' and DivideComplex and ComplexPower are two of the operators Evaluate applies. Evaluate reads the
' text one character at a time and builds the current operand in its own return variable. For each
' bracket depth it keeps four pending slots, from lowest to highest precedence: + and -, * and /,
' ^, and the # multiplier. An operator folds the slots of equal or higher precedence into the
' operand and parks the result in its own slot, so operators of one level chain left to right.
' Named values come from _answer, MemoryValue, MemoryU, MemoryV and MemoryW, and failures show a
' message box and return the marker "非数字" as the real part.
Partial Friend Class CalculatorForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Returns fs1 divided by fs2 by multiplying through by the conjugate: (a+bi)/(c+di) = ((ac+bd)
    ''' + (bc−ad)i)/(c²+d²), so (1+2i)/(1+i) gives 3/2 and 1/2, that is 1.5+0.5i. A zero divisor
    ''' makes the denominator 0, and Double division then yields infinity or NaN instead of raising.
    ''' </summary>
    Public Function DivideComplex(ByVal fs1 As fushu, ByVal fs2 As fushu) As fushu
        DivideComplex.RealPart = (CDbl(fs1.RealPart) * CDbl(fs2.RealPart) + CDbl(fs1.ImaginaryPart) * CDbl(fs2.ImaginaryPart)) / (CDbl(fs2.RealPart) ^ 2 + CDbl(fs2.ImaginaryPart) ^ 2)
        DivideComplex.ImaginaryPart = (CDbl(fs1.ImaginaryPart) * CDbl(fs2.RealPart) - CDbl(fs1.RealPart) * CDbl(fs2.ImaginaryPart)) / (CDbl(fs2.RealPart) ^ 2 + CDbl(fs2.ImaginaryPart) ^ 2)
    End Function
    ''' <summary>
    ''' Raises fs1 to the power fs2. Exponents 0 to 3 use exact Cartesian formulas, and other whole
    ''' exponents go through polar form.
    ''' </summary>
    Public Function ComplexPower(ByVal fs1 As fushu, ByVal fs2 As fushu) As fushu
        ComplexPower.RealPart = "0"
        ComplexPower.ImaginaryPart = "0"
        ' CLng rounds, so an exponent of 2.5 leaves 0.5 and falls through to the non-number
        ' branch, as does any exponent with an imaginary part.
        If Val(fs2.ImaginaryPart) = 0 And Val(fs2.RealPart) - CLng(fs2.RealPart) = 0 Then
            If CDbl(fs2.RealPart) = 0 Then
                ComplexPower.RealPart = "1"
                ComplexPower.ImaginaryPart = "0"
            ElseIf Val(fs2.RealPart) = 1 Then
                ComplexPower = fs1
            ElseIf Val(fs2.RealPart) = 2 Then
                ' (a+bi)² = a²−b² + 2abi, so 1+2i gives −3+4i.
                ComplexPower.RealPart = CDbl(fs1.RealPart) ^ 2 - CDbl(fs1.ImaginaryPart) ^ 2
                ComplexPower.ImaginaryPart = 2 * CDbl(fs1.RealPart) * CDbl(fs1.ImaginaryPart)
            ElseIf Val(fs2.RealPart) = 3 Then
                ' (a+bi)³ = a(a²−3b²) + b(3a²−b²)i, so 1+i gives −2+2i.
                ComplexPower.RealPart = CDbl(fs1.RealPart) * (CDbl(fs1.RealPart) ^ 2 - (CDbl(fs1.ImaginaryPart) ^ 2) * 3)
                ComplexPower.ImaginaryPart = CDbl(fs1.ImaginaryPart) * ((CDbl(fs1.RealPart) ^ 2) * 3 - CDbl(fs1.ImaginaryPart) ^ 2)
            Else
                ' De Moivre: the modulus is raised to n and the argument, stored as a multiple of
                ' π, is multiplied by n.
                fs1.ComputePolar()
                ComplexPower.Modulus = fs1.Modulus ^ CDbl(fs2.RealPart)
                ComplexPower.ArgumentOverPi = CDbl(fs2.RealPart) * fs1.ArgumentOverPi
                ' Pulls the scaled argument back by whole turns of 2. An argument of 0.5 with n =
                ' 4 gives 2, and 2 − 2·Fix(2/2) = 0.
                If ComplexPower.ArgumentOverPi < -1 Then
                    ComplexPower.ArgumentOverPi = ComplexPower.ArgumentOverPi + 2 * Fix(Math.Abs(ComplexPower.ArgumentOverPi) / 2)
                End If
                If ComplexPower.ArgumentOverPi > 1 Then
                    ComplexPower.ArgumentOverPi = ComplexPower.ArgumentOverPi - 2 * Fix(Math.Abs(ComplexPower.ArgumentOverPi) / 2)
                End If
                ComplexPower.ToCartesianOverPi()
            End If
        Else
            ComplexPower.RealPart = "非数字"
            ComplexPower.ImaginaryPart = "0"
        End If
    End Function
    ''' <summary>
    ''' s is ByRef because brackets left open are closed by appending ")" to it at the end, and the
    ''' caller sees that change.
    ''' </summary>
    Public Function Evaluate(ByRef s As String) As fushu
        On Error GoTo ErrorHandler
        Dim j, i As Integer
        ' The index is the bracket depth, from 0 to MaxBracketDepth. fs1 to fs4 hold the left
        ' operand waiting at each precedence level, and f1 to f4 hold the operator pending there.
        ' Nesting deeper than that bound raises an index error, which On Error routes to
        ' ErrorHandler.
        Dim fs1(MaxBracketDepth), fs2(MaxBracketDepth), fs3(MaxBracketDepth), fs4(MaxBracketDepth) As fushu
        Dim c As String
        Dim f1(MaxBracketDepth), f2(MaxBracketDepth), f3(MaxBracketDepth), f4(MaxBracketDepth) As String
        Dim fu As Integer
        ' The function's return variable is the operand being read. Digits are appended to
        ' RealPart as text, so "12" builds "012", which converts to 12 later.
        Evaluate.RealPart = "0"
        Evaluate.ImaginaryPart = "0"
        fs1(0).RealPart = "0"
        fs1(0).ImaginaryPart = "0"
        fs2(0).RealPart = "1"
        fs2(0).ImaginaryPart = "0"
        fs3(0).RealPart = "1"
        fs3(0).ImaginaryPart = "0"
        fs4(0).RealPart = "1"
        fs4(0).ImaginaryPart = "0"
        ' Every depth starts as 0 plus what follows, so a leading sign always has a left operand.
        f1(0) = "+"
        f2(0) = ""
        f3(0) = ""
        f4(0) = ""
        fu = 0
        For i = 1 To Len(s)
            c = Mid(s, i, 1)
            Select Case c
                Case "0", ".", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                    Evaluate.RealPart = Evaluate.RealPart + c
                Case "i"
                    ' A bare i with no digits read gives an imaginary part of 1. After digits, as
                    ' in 3i, the digit text moves from the real part to the imaginary part.
                    If Evaluate.RealPart = "0" Then
                        Evaluate.ImaginaryPart = 1
                        If i > 1 Then
                            If IsNumeric(Mid(s, i - 1, 1)) Then
                                Evaluate.ImaginaryPart = Evaluate.RealPart
                                Evaluate.RealPart = "0"
                            End If
                        End If
                    Else
                        Evaluate.ImaginaryPart = Evaluate.RealPart
                        Evaluate.RealPart = "0"
                    End If
                Case "+", "-"
                    ' A sign straight after *, / or ^ is the sign of the next operand, kept as a -1
                    ' or 1 multiplier the way # keeps one: "2*-3" gives -6.
                    If i > 1 AndAlso InStr("*/^", Mid(s, i - 1, 1)) > 0 Then
                        f4(fu) = "#"
                        fs4(fu).RealPart = c & "1"
                        fs4(fu).ImaginaryPart = "0"
                        Continue For
                    End If
                    ' Folds pending levels in the order #, ^, then * or /, then + or -. With
                    ' 2*3+1, this + passes 2 and 3 to MultiplyComplex, adds that result to fs1 =
                    ' 0, and parks it in fs1 with + pending.
                    If f4(fu) = "#" Then
                        Evaluate = Me.MultiplyComplex(fs4(fu), Evaluate)
                    End If
                    f4(fu) = ""
                    fs4(fu).RealPart = "1"
                    fs4(fu).ImaginaryPart = ""
                    If f3(fu) = "^" Then
                        Evaluate = Me.ComplexPower(fs3(fu), Evaluate)
                    End If
                    f3(fu) = ""
                    fs3(fu).RealPart = "1"
                    fs3(fu).ImaginaryPart = "0"
                    If f2(fu) = "*" Then
                        Evaluate = Me.MultiplyComplex(fs2(fu), Evaluate)
                    ElseIf f2(fu) = "/" Then
                        Evaluate = Me.DivideComplex(fs2(fu), Evaluate)
                    End If
                    f2(fu) = ""
                    fs2(fu).RealPart = "1"
                    fs2(fu).ImaginaryPart = "0"
                    If f1(fu) = "+" Then
                        Evaluate = Me.AddComplex(fs1(fu), Evaluate)
                    ElseIf f1(fu) = "-" Then
                        Evaluate = Me.SubtractComplex(fs1(fu), Evaluate)
                    End If
                    ' The folded value becomes the left operand of the new sign. A leading "-"
                    ' parks 0 here with "-" pending.
                    fs1(fu) = Evaluate
                    Evaluate.RealPart = "0"
                    Evaluate.ImaginaryPart = "0"
                    f1(fu) = c
                ' * and / fold only down to their own level and leave any pending + or -
                ' untouched, which gives them precedence over addition.
                Case "*", "/"
                    If f4(fu) = "#" Then
                        Evaluate = Me.MultiplyComplex(fs4(fu), Evaluate)
                    End If
                    f4(fu) = ""
                    fs4(fu).RealPart = "1"
                    fs4(fu).ImaginaryPart = ""
                    If f3(fu) = "^" Then
                        Evaluate = Me.ComplexPower(fs3(fu), Evaluate)
                    End If
                    f3(fu) = ""
                    fs3(fu).RealPart = "1"
                    fs3(fu).ImaginaryPart = "0"
                    If f2(fu) = "*" Then
                        Evaluate = Me.MultiplyComplex(fs2(fu), Evaluate)
                    ElseIf f2(fu) = "/" Then
                        Evaluate = Me.DivideComplex(fs2(fu), Evaluate)
                    End If
                    fs2(fu) = Evaluate
                    Evaluate.RealPart = "0"
                    Evaluate.ImaginaryPart = "0"
                    f2(fu) = c
                Case "^"
                    If f4(fu) = "#" Then
                        Evaluate = Me.MultiplyComplex(fs4(fu), Evaluate)
                    End If
                    f4(fu) = ""
                    fs4(fu).RealPart = "1"
                    fs4(fu).ImaginaryPart = ""
                    ' An earlier ^ is folded first, so powers chain left to right: 2^3^2 is
                    ' (2^3)^2 = 64.
                    If f3(fu) = "^" Then
                        Evaluate = Me.ComplexPower(fs3(fu), Evaluate)
                    End If
                    fs3(fu) = Evaluate
                    Evaluate.RealPart = "0"
                    Evaluate.ImaginaryPart = "0"
                    f3(fu) = c
                ' # is the highest level, folded before ^, and its operand is joined by
                ' multiplication.
                Case "#"
                    If f4(fu) = "#" Then
                        Evaluate = Me.MultiplyComplex(fs4(fu), Evaluate)
                    End If
                    fs4(fu) = Evaluate
                    Evaluate.RealPart = "0"
                    Evaluate.ImaginaryPart = "0"
                    f4(fu) = c
                ' Opens a new depth with the same fresh slots as level 0 and clears the operand
                ' read so far.
                Case "("
                    fu = fu + 1
                    fs1(fu).RealPart = "0"
                    fs1(fu).ImaginaryPart = "0"
                    fs2(fu).RealPart = "1"
                    fs2(fu).ImaginaryPart = "0"
                    fs3(fu).RealPart = "1"
                    fs3(fu).ImaginaryPart = "0"
                    fs4(fu).RealPart = "1"
                    fs4(fu).ImaginaryPart = "0"
                    f1(fu) = "+"
                    f2(fu) = ""
                    f3(fu) = ""
                    f4(fu) = ""
                    Evaluate.RealPart = "0"
                    Evaluate.ImaginaryPart = "0"
                Case ")"
                    ' Folds this depth completely and leaves its value in Evaluate as the operand
                    ' for the enclosing depth. The slots of this depth are reset only when a later
                    ' ( enters it again.
                    If fu > 0 Then
                        If f4(fu) = "#" Then
                            Evaluate = Me.MultiplyComplex(fs4(fu), Evaluate)
                        End If
                        If f3(fu) = "^" Then
                            Evaluate = Me.ComplexPower(fs3(fu), Evaluate)
                        End If
                        If f2(fu) = "*" Then
                            Evaluate = Me.MultiplyComplex(fs2(fu), Evaluate)
                        ElseIf f2(fu) = "/" Then
                            Evaluate = Me.DivideComplex(fs2(fu), Evaluate)
                        End If
                        If f1(fu) = "+" Then
                            Evaluate = Me.AddComplex(fs1(fu), Evaluate)
                        ElseIf f1(fu) = "-" Then
                            Evaluate = Me.SubtractComplex(fs1(fu), Evaluate)
                        End If
                        fu = fu - 1
                    Else
                        ' A ) at depth 0 has nothing to close, so the whole expression fails.
                        MsgBox("表达式中右括号太多！", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                        Evaluate.RealPart = "非数字"
                        Exit Function
                    End If
                Case "a", "A"
                    ' Any a loads the previous answer. When it is spelled ans, advancing i inside
                    ' the For loop skips the next two characters.
                    If Mid(s, i, 3) = "ans" Or Mid(s, i, 3) = "Ans" Then
                        Evaluate = _answer
                        i = i + 2
                    Else
                        Evaluate = _answer
                    End If
                Case "ａ"
                    Evaluate = _answer
                Case "e", "E"
                    ' e+ or e- after digits continues scientific notation as text, so 1e-5 becomes
                    ' "01e-5" for conversion. exp loads the constant e, and a lone e is an error.
                    If Mid(s, i, 2) = "e+" Or Mid(s, i, 2) = "E+" Or Mid(s, i, 2) = "e-" Or Mid(s, i, 2) = "E-" Then
                        Evaluate.RealPart = Evaluate.RealPart + Mid(s, i, 2)
                        i = i + 1
                    ElseIf Mid(s, i, 3) = "exp" Or Mid(s, i, 3) = "Exp" Then
                        Evaluate.RealPart = System.Math.E
                        i = i + 2
                    Else
                        GoTo ErrorHandler
                    End If
                Case "ｍ", "m", "M"
                    Evaluate = MemoryValue
                Case "p", "π", "P"
                    Evaluate.RealPart = System.Math.PI
                Case "ｅ"
                    Evaluate.RealPart = System.Math.E
                Case "ｒ"
                    ' Randomize reseeds from the system timer before Rnd, and the value is rounded
                    ' to three decimals.
                    Randomize()
                    Evaluate.RealPart = Math.Round(Rnd(), 3)
                Case "r", "R"
                    If Mid(s, i, 3) = "rnd" Or Mid(s, i, 3) = "Rnd" Then
                        Randomize()
                        Evaluate.RealPart = Math.Round(Rnd(), 3)
                        i = i + 2
                    Else
                        Randomize()
                        Evaluate.RealPart = Math.Round(Rnd(), 3)
                    End If
                Case "ｕ", "u", "U"
                    Evaluate = MemoryU
                Case "ｖ", "v", "V"
                    Evaluate = MemoryV
                Case "ｗ", "w", "W"
                    Evaluate = MemoryW
                ' Infinity travels as a text marker in RealPart. It is written either as ∞ or
                ' spelled out in four characters, and i then skips the last three.
                Case "∞"
                    Evaluate.RealPart = "正无穷大"
                Case "正"
                    If Mid(s, i, 4) = "正无穷大" Then
                        Evaluate.RealPart = "正无穷大"
                        i = i + 3
                    Else
                        GoTo ErrorHandler
                    End If
                Case "负"
                    If Mid(s, i, 4) = "负无穷大" Then
                        Evaluate.RealPart = "负无穷大"
                        i = i + 3
                    Else
                        GoTo ErrorHandler
                    End If
                ' Spaces are ignored, and any other character jumps to the error handler.
                Case " "
                Case Else
                    GoTo ErrorHandler
            End Select
        Next i
        ' At the end of the text, every open level is folded from the innermost outward, each
        ' result feeding the enclosing level. One ) is appended to s for each unclosed bracket, so
        ' "(1+2" comes back as "(1+2)".
        For j = fu To 0 Step -1
            If f4(j) = "#" Then
                Evaluate = Me.MultiplyComplex(fs4(j), Evaluate)
            End If
            If f3(j) = "^" Then
                Evaluate = Me.ComplexPower(fs3(j), Evaluate)
            End If
            If f2(j) = "*" Then
                Evaluate = Me.MultiplyComplex(fs2(j), Evaluate)
            ElseIf f2(j) = "/" Then
                Evaluate = Me.DivideComplex(fs2(j), Evaluate)
            End If
            If f1(j) = "+" Then
                Evaluate = Me.AddComplex(fs1(j), Evaluate)
            ElseIf f1(j) = "-" Then
                Evaluate = Me.SubtractComplex(fs1(j), Evaluate)
            End If
            If j > 0 Then
                s = s + ")"
            End If
        Next j
        Exit Function
ErrorHandler:
        ' Any runtime error, including a failed conversion of operand text, lands here and returns
        ' the non-number marker with a zero imaginary part.
        MsgBox("表达式有错误！", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
        Evaluate.RealPart = "非数字"
        Evaluate.ImaginaryPart = "0"
    End Function
End Class
