''' <summary>
''' Edits the piecewise functions fa(x) to fh(x), each kept in My.Settings as one string. The string
''' holds a leading digit m (the highest segment index), then for each segment a marker '&lt;'
''' (boundary excluded) or '=' (boundary included), the right boundary, '$' and that segment's
''' expression. Picking a function in CombFx parses the string into the parallel arrays fbds, fdyy,
''' fdyydeng and fdyyfw. Picking a segment number in Combx sets l and shows that segment. The add
''' and delete buttons change the arrays in place, and only the save button writes them back along
''' with the description text.
''' </summary>
Public Class FunctionManagerForm
    Dim fbds() As String = New String(9) {} '分定义域公式
    Dim ffbds As String
    Dim fdyy() As String = New String(9) {} '分定义域区间分界值
    Dim fdyydeng() As Boolean = New Boolean(9) {} '分定义域区间分界值是否包括
    Dim fdyyfw() As String = New String(9) {} '分定义域各个区间范围
    ''' <summary>
    ''' n is the segment index while parsing, i is a loop counter shared by every method, m is the
    ''' highest segment index (m+1 segments, at most 10), and l is the index of the segment shown,
    ''' set by Combx and used by save, add and delete.
    ''' </summary>
    Dim n, i, m, l As Integer
    Dim xy As Boolean = False '判断变量定义域区间x,y段
    ''' <summary>
    ''' Any text other than the eight names gives an empty string, which parses to m = 0.
    ''' </summary>
    Private Function FG(ByVal s As String) As String
        Select Case s
            Case "fa(x)"
                Return My.Settings.CotangentFunction
            Case "fb(x)"
                Return My.Settings.SecantFunction
            Case "fc(x)"
                Return My.Settings.CosecantFunction
            Case "fd(x)"
                Return My.Settings.SignFunction
            Case "fe(x)"
                Return My.Settings.CustomFunctionE
            Case "ff(x)"
                Return My.Settings.CustomFunctionF
            Case "fg(x)"
                Return My.Settings.CustomFunctionG
            Case "fh(x)"
                Return My.Settings.CustomFunctionH
        End Select
        Return ""
    End Function
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub CombFx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CombFx.TextChanged, CombFx.SelectedIndexChanged
        ' n starts at -1 so that the first '<' or '=' moves it to segment 0; fdyydeng is not
        ' cleared here and is only overwritten by markers.
        n = -1
        For i = 0 To 9
            fbds(i) = ""
            fdyy(i) = ""
            fdyyfw(i) = ""
        Next
        ffbds = FG(CombFx.Text)
        ' Only the first character is read as m, so a single digit caps it at 9, matching the 10
        ' array slots.
        m = Val(Strings.Left(ffbds, 1))

        ' Starts after the leading digit. Example: '1<0$-1=∞$1' gives segment 0 ending before 0
        ' with expression -1, and segment 1 ending at ∞ inclusive with expression 1.
        For i = 2 To ffbds.Length
            If Mid(ffbds, i, 1) = "<" Then
                n = n + 1
                fdyydeng(n) = False
                xy = True
            ElseIf Mid(ffbds, i, 1) = "=" Then
                n = n + 1
                fdyydeng(n) = True
                xy = True
            ElseIf Mid(ffbds, i, 1) = "$" Then
                xy = False
            Else
                If xy = True Then
                    ' A ∞ replaces the boundary instead of being appended to it.
                    If Mid(ffbds, i, 1) = "∞" Then
                        fdyy(n) = "∞"
                    Else
                        fdyy(n) = fdyy(n) + Mid(ffbds, i, 1)
                    End If
                Else
                    ' After '$', characters build the current segment's expression.
                    fbds(n) = fbds(n) + Mid(ffbds, i, 1)
                End If
            End If
        Next
        Combx.Items.Clear()
        Combx.Text = ""
        For i = 0 To m
            Combx.Items.Add(CStr(i + 1))
            If i = 0 Then
                fdyyfw(i) = "(-∞," + fdyy(i) & IIf(fdyydeng(i), "]", ")")
            Else
                ' A segment opens with the opposite of the previous boundary's inclusion, so the
                ' example above shows (-∞,0) and [0,∞].
                fdyyfw(i) = IIf(fdyydeng(i - 1), "(", "[") & fdyy(i - 1) & "," & fdyy(i) & IIf(fdyydeng(i), "]", ")")
            End If
        Next
        ' Setting the text raises Combx_TextChanged, which shows segment 1.
        Combx.Text = "1"
        Select Case CombFx.Text
            Case "fa(x)"
                TextShuo.Text = My.Settings.CotangentFunctionName
            Case "fb(x)"
                TextShuo.Text = My.Settings.SecantFunctionName
            Case "fc(x)"
                TextShuo.Text = My.Settings.CosecantFunctionName
            Case "fd(x)"
                TextShuo.Text = My.Settings.SignFunctionName
            Case "fe(x)"
                TextShuo.Text = My.Settings.CustomFunctionEName
            Case "ff(x)"
                TextShuo.Text = My.Settings.CustomFunctionFName
            Case "fg(x)"
                TextShuo.Text = My.Settings.CustomFunctionGName
            Case "fh(x)"
                TextShuo.Text = My.Settings.CustomFunctionHName
        End Select
    End Sub '组合下拉框改变时的动作
    Private Sub Combx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combx.TextChanged, Combx.SelectedIndexChanged
        ' Converts the 1-based item text to index l; empty or non-numeric text gives -1, which is
        ' clamped to segment 0.
        l = Val(Combx.Text) - 1
        If l < 0 Then l = 0
        Labelxd.Text = fdyyfw(l)
        TextBds.Text = fbds(l)
    End Sub '下拉组合框引起的改变
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        ' Only segment l is taken from the text box; the other segments are saved from the arrays
        ' as they are.
        TextBds.Text = TextBds.Text.Replace("x", "X")
        TextBds.Text = TextBds.Text.Replace("ｘ", "X")
        fbds(l) = CalculatorForm.NormalizeExpression(TextBds.Text, True)
        ' An empty result or 'Errh' from NormalizeExpression stops the save before any setting
        ' changes.
        If fbds(l) = "" Or fbds(l) = "Errh" Then
            MsgBox("表达式不正确！", MsgBoxStyle.Exclamation)
            Return
        End If
        ' Rebuilds the same format that CombFx_TextChanged parses, starting with m as its digit.
        Dim saveBds As String = m

        For i = 0 To m
            saveBds &= IIf(fdyydeng(i), "=", "<") & fdyy(i) & "$" & fbds(i)
        Next
        Select Case CombFx.Text
            Case "fa(x)"
                My.Settings.CotangentFunction = saveBds
                My.Settings.CotangentFunctionName = TextShuo.Text
            Case "fb(x)"
                My.Settings.SecantFunction = saveBds
                My.Settings.SecantFunctionName = TextShuo.Text
            Case "fc(x)"
                My.Settings.CosecantFunction = saveBds
                My.Settings.CosecantFunctionName = TextShuo.Text
            Case "fd(x)"
                My.Settings.SignFunction = saveBds
                My.Settings.SignFunctionName = TextShuo.Text
            Case "fe(x)"
                My.Settings.CustomFunctionE = saveBds
                My.Settings.CustomFunctionEName = TextShuo.Text
            Case "ff(x)"
                My.Settings.CustomFunctionF = saveBds
                My.Settings.CustomFunctionFName = TextShuo.Text
            Case "fg(x)"
                My.Settings.CustomFunctionG = saveBds
                My.Settings.CustomFunctionGName = TextShuo.Text
            Case "fh(x)"
                My.Settings.CustomFunctionH = saveBds
                My.Settings.CustomFunctionHName = TextShuo.Text
        End Select
    End Sub '保存运算

    Private Sub ButtonJia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonJia.Click
        If m < 9 Then
            ' Rewrites the input as its numeric value so that the text comparison below can match
            ' boundaries stored the same way.
            BreakpointTextBox.Text = Val(BreakpointTextBox.Text)
            For i = 0 To m - 1
                ' Rejects a boundary equal to an existing one unless the existing one is excluded
                ' and the new one included; the last boundary is never compared here.
                If BreakpointTextBox.Text = fdyy(i) And (fdyydeng(i) Or Checkxj.Checked = False) Then
                    Exit Sub
                End If

                ' l becomes one past the last boundary below the new value, which is the slot
                ' where the new segment will be inserted.
                If Val(BreakpointTextBox.Text) > Val(fdyy(i)) Then
                    l = i + 1
                End If

            Next
            m = m + 1
            ' Shifts segments up from the top until the new value is not below the boundary to its
            ' left, then writes it there; the top slot is copied without a comparison. fbds at the
            ' inserted slot is left unchanged, so both halves keep the split segment's expression.
            ' Example: boundaries 0, ∞ and new value 5 give 0, 5, ∞ with l = 1.
            For i = m To 0 Step -1
                If i = m Then
                    fdyy(i) = fdyy(i - 1)
                    fdyydeng(i) = fdyydeng(i - 1)
                    fbds(i) = fbds(i - 1)
                ElseIf i > 0 Then
                    If Val(BreakpointTextBox.Text) < Val(fdyy(i - 1)) Then
                        fdyy(i) = fdyy(i - 1)
                        fdyydeng(i) = fdyydeng(i - 1)
                        fbds(i) = fbds(i - 1)
                    Else
                        fdyy(i) = Val(BreakpointTextBox.Text)
                        fdyydeng(i) = Checkxj.Checked
                        Exit For
                    End If
                Else
                    fdyy(i) = Val(BreakpointTextBox.Text)
                    fdyydeng(i) = Checkxj.Checked
                    Exit For
                End If
            Next

            ' Relabels every interval because the neighbours of the inserted boundary have
            ' changed.
            For i = 0 To m
                If i = 0 Then
                    fdyyfw(i) = "(-∞," + fdyy(i) & IIf(fdyydeng(i), "]", ")")
                Else
                    fdyyfw(i) = IIf(fdyydeng(i - 1), "(", "[") & fdyy(i - 1) & "," & fdyy(i) & IIf(fdyydeng(i), "]", ")")
                End If
            Next
            Combx.Items.Add(m + 1)
            ' Clearing first forces TextChanged even when l+1 equals the current text.
            Combx.Text = ""
            Combx.Text = l + 1
        End If
    End Sub '添加定义域

    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        ' The last segment cannot be deleted, so nothing happens when m = 0.
        If l < m Then
            Combx.Items.Clear()
            For i = 0 To m - 1
                ' Segment l takes the boundary, inclusion and expression of segment l+1, merging
                ' the two; labels below l stay valid.
                If i >= l Then
                    fdyy(i) = fdyy(i + 1)
                    fdyydeng(i) = fdyydeng(i + 1)
                    fbds(i) = fbds(i + 1)
                    If i = 0 Then
                        fdyyfw(i) = "(-∞," + fdyy(i) & IIf(fdyydeng(i), "]", ")")
                    Else
                        fdyyfw(i) = IIf(fdyydeng(i - 1), "(", "[") & fdyy(i - 1) & "," & fdyy(i) & IIf(fdyydeng(i), "]", ")")
                    End If
                End If
                ' The list is rebuilt with m entries, one fewer than before.
                Combx.Items.Add(i + 1)
            Next
            m = m - 1
            ' Refreshes the display so that the merged segment at l is shown.
            Combx.Text = ""
            Combx.Text = l + 1
        End If

    End Sub '删除定义域
End Class
