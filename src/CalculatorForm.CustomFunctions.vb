' Evaluates a piecewise custom function string by splitting it into threshold and expression
' segments, then handing the first matching segment's expression to Evaluate.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Microsoft.Win32

Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    Function EvaluateCustomFunction(ByVal fs As String, ByVal num As Double) As Double
        On Error GoTo err
        Dim lun As Boolean = False, szNum As Integer = -1, szqd(), bflh() As String, szDy() As Boolean
        ' The leading digit is the highest segment index, so "2" sizes the arrays for three
        ' segments; any extra segment raises an error.
        ReDim szqd(Val(Microsoft.VisualBasic.Left(fs, 1))), szDy(Val(Microsoft.VisualBasic.Left(fs, 1))), bflh(Val(Microsoft.VisualBasic.Left(fs, 1)))
        For i As Integer = 0 To Microsoft.VisualBasic.Left(fs, 1)
            szqd(i) = "" : bflh(i) = ""
        Next i
        For gs As Integer = 2 To fs.Length
            Select Case Mid(fs, gs, 1)
                Case "<"
                    szNum += 1 : szDy(szNum) = False : lun = True
                Case "="
                    szNum += 1 : szDy(szNum) = True : lun = True
                Case "$"
                    lun = False
                Case Else
                    If lun Then
                        szqd(szNum) &= Mid(fs, gs, 1)
                    Else
                        bflh(szNum) &= Mid(fs, gs, 1)
                    End If
            End Select
        Next gs
        For i As Integer = 0 To szNum
            ' The first match wins: for "2<0$-x=∞$x", num -3 selects "-x", and num 5 reaches "∞"
            ' and selects "x".
            If szqd(i) = "∞" Or num < Val(szqd(i)) Or (szDy(i) And num = Val(szqd(i))) Then Return Evaluate(bflh(i), num)
        Next i
        ' When no segment matches, the function returns 0.
        Exit Function
err:
        MsgBox("自定义函数错误！", vbExclamation)
    End Function
End Class
