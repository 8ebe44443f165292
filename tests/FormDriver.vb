<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the forms as the program joins them: the My.Forms default instances, and the controls'
''' own protected On... methods, so that each Handles clause runs as a user's input would run it.
''' </summary>
Friend Module FormDriver
    Private started As Boolean

    ''' <summary>Each run keeps its settings (user.config) in a folder of its own.</summary>
    Sub New()
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", IO.Path.Combine(IO.Path.GetTempPath(), "calculator-tests-" & Guid.NewGuid().ToString("N")))
    End Sub

    ''' <summary>
    ''' A fresh default CalculatorForm, shown so that its Load handler has run, behind My.Application's
    ''' Startup as the program's start raises it.
    ''' </summary>
    Function NewForm() As CalculatorForm
        If Not started Then
            started = True
            Raise(App.MyProject.Application, "OnStartup", New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)({})))
        End If
        App.MyProject.Forms.CalculatorForm = Nothing
        Dim f = App.MyProject.Forms.CalculatorForm
        ' A message box or dialog that no test answers is closed after a few seconds, so that the
        ' test goes on to fail instead of waiting for a user.
        Dim seen As New Dictionary(Of Form, Date)
        Dim watchdog As New Timer With {.Interval = 500}
        AddHandler watchdog.Tick, Sub()
                                      For Each w In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                          If Not seen.ContainsKey(w) Then seen(w) = Now
                                          If Now - seen(w) > TimeSpan.FromSeconds(3) Then w.Close()
                                      Next
                                  End Sub
        AddHandler f.Disposed, Sub() watchdog.Dispose()
        watchdog.Start()
        f.Show()
        Return f
    End Function

    ''' <summary>The program's start: My.Application's Run, as the compiler's Sub Main calls it.</summary>
    Sub StartProgram()
        App.MyProject.Application.Run(New String() {})
    End Sub

    Sub Raise(target As Object, method As String, ParamArray args As Object())
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Sub

    Sub Press(key As Control)
        Raise(key, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    ''' <summary>Types the expression into Text1 and presses the "=" key; returns what Text2 shows.</summary>
    Function Calc(f As CalculatorForm, expression As String) As String
        f.Text1.Text = expression
        Press(f.Comdeng)
        Return f.Text2.Text
    End Function

    Sub Type(target As Control, keys As String)
        For Each c In keys
            Raise(target, "OnKeyPress", New KeyPressEventArgs(c))
        Next
    End Sub

    ''' <summary>Brings the button's tab to the front, as a user must, and clicks it.</summary>
    Sub Click(button As Button)
        Dim page = button.Parent
        Do Until TypeOf page Is TabPage
            page = page.Parent
        Loop
        DirectCast(page.Parent, TabControl).SelectedTab = DirectCast(page, TabPage)
        button.PerformClick()
    End Sub

    ''' <summary>Clicks the button of a dialog that shows this text, as a user would.</summary>
    Sub Choose(dialog As Form, text As String)
        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Sub

    ''' <summary>Runs open, which shows a modal window, and hands that window to inside once it is up.</summary>
    Sub OnModal(open As Action, inside As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        Dim failure As Exception = Nothing
        AddHandler t.Tick, Sub()
                               Dim top = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(w) w.Modal)
                               If top Is Nothing Then Return
                               t.Stop()
                               Try
                                   inside(top)
                               Catch ex As Exception
                                   failure = ex
                                   top.Close()
                               End Try
                           End Sub
        t.Start()
        Try
            open()
        Finally
            t.Dispose()
        End Try
        If failure IsNot Nothing Then Throw New Exception("in the modal window", failure)
    End Sub
End Module
