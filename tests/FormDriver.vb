<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the forms as the program joins them: the My.Forms default instances, and the controls'
''' own protected On... methods, so that each Handles clause runs as a user's input would run it.
''' </summary>
Friend Module FormDriver
    ''' <summary>A fresh default CalculatorForm, shown so that its Load handler has run.</summary>
    Function NewForm() As CalculatorForm
        App.MyProject.Forms.CalculatorForm = Nothing
        Dim f = App.MyProject.Forms.CalculatorForm
        f.Show()
        Return f
    End Function

    Sub Raise(target As Control, method As String, e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Sub Press(key As Control)
        Raise(key, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    Sub Type(target As Control, keys As String)
        For Each c In keys
            Raise(target, "OnKeyPress", New KeyPressEventArgs(c))
        Next
    End Sub

    ''' <summary>Runs open, which shows a modal window, and hands that window to inside once it is up.</summary>
    Sub OnModal(open As Action, inside As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim top = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(w) w.Modal)
                               If top IsNot Nothing Then t.Stop() : inside(top)
                           End Sub
        t.Start()
        Try
            open()
        Finally
            t.Dispose()
        End Try
    End Sub
End Module
