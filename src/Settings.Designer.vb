<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"), _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
Partial Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End Region

    Public Shared ReadOnly Property [Default]() As MySettings
        Get
            If Not addedHandler Then
                SyncLock addedHandlerLockObject
                    If Not addedHandler Then
                        AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                        addedHandler = True
                    End If
                End SyncLock
            End If
            Return defaultInstance
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property RoundUpDigits() As Integer
        Get
            Return CType(Me("RoundUpDigits"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("RoundUpDigits") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0.72")> _
    Public Property InterestRateH() As Double
        Get
            Return CType(Me("InterestRateH"), Double)
        End Get
        Set(ByVal value As Double)
            Me("InterestRateH") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2000")> _
    Public Property TaxPeriod() As Double
        Get
            Return CType(Me("TaxPeriod"), Double)
        End Get
        Set(ByVal value As Double)
            Me("TaxPeriod") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3.15")> _
    Public Property DepositInterestRateB() As Double
        Get
            Return CType(Me("DepositInterestRateB"), Double)
        End Get
        Set(ByVal value As Double)
            Me("DepositInterestRateB") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3.78")> _
    Public Property DepositInterestRate() As Double
        Get
            Return CType(Me("DepositInterestRate"), Double)
        End Get
        Set(ByVal value As Double)
            Me("DepositInterestRate") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3.87")> _
    Public Property lilvd1() As Double
        Get
            Return CType(Me("lilvd1"), Double)
        End Get
        Set(ByVal value As Double)
            Me("lilvd1") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("4.68")> _
    Public Property lilvd2() As Double
        Get
            Return CType(Me("lilvd2"), Double)
        End Get
        Set(ByVal value As Double)
            Me("lilvd2") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5.13")> _
    Public Property lilvd3() As Double
        Get
            Return CType(Me("lilvd3"), Double)
        End Get
        Set(ByVal value As Double)
            Me("lilvd3") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5.58")> _
    Public Property lilvd5() As Double
        Get
            Return CType(Me("lilvd5"), Double)
        End Get
        Set(ByVal value As Double)
            Me("lilvd5") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3.33")> _
    Public Property lilvl1() As Double
        Get
            Return CType(Me("lilvl1"), Double)
        End Get
        Set(ByVal value As Double)
            Me("lilvl1") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("3.78")> _
    Public Property lilvl3() As Double
        Get
            Return CType(Me("lilvl3"), Double)
        End Get
        Set(ByVal value As Double)
            Me("lilvl3") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("4.14")> _
    Public Property lilvl5() As Double
        Get
            Return CType(Me("lilvl5"), Double)
        End Get
        Set(ByVal value As Double)
            Me("lilvl5") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1.17")> _
    Public Property lilvt1() As Double
        Get
            Return CType(Me("lilvt1"), Double)
        End Get
        Set(ByVal value As Double)
            Me("lilvt1") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1.71")> _
    Public Property lilvt7() As Double
        Get
            Return CType(Me("lilvt7"), Double)
        End Get
        Set(ByVal value As Double)
            Me("lilvt7") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("7.2")> _
    Public Property dailv1() As Double
        Get
            Return CType(Me("dailv1"), Double)
        End Get
        Set(ByVal value As Double)
            Me("dailv1") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("7.29")> _
    Public Property dailv3() As Double
        Get
            Return CType(Me("dailv3"), Double)
        End Get
        Set(ByVal value As Double)
            Me("dailv3") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("7.56")> _
    Public Property dailv5() As Double
        Get
            Return CType(Me("dailv5"), Double)
        End Get
        Set(ByVal value As Double)
            Me("dailv5") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("7.74")> _
    Public Property dailv5s() As Double
        Get
            Return CType(Me("dailv5s"), Double)
        End Get
        Set(ByVal value As Double)
            Me("dailv5s") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("4.32")> _
    Public Property DailyRateG5() As Double
        Get
            Return CType(Me("DailyRateG5"), Double)
        End Get
        Set(ByVal value As Double)
            Me("DailyRateG5") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("4.86")> _
    Public Property DailyRateG5s() As Double
        Get
            Return CType(Me("DailyRateG5s"), Double)
        End Get
        Set(ByVal value As Double)
            Me("DailyRateG5s") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property InterestSum() As Double
        Get
            Return CType(Me("InterestSum"), Double)
        End Get
        Set(ByVal value As Double)
            Me("InterestSum") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property Formula0() As String
        Get
            Return CType(Me("Formula0"), String)
        End Get
        Set(ByVal value As String)
            Me("Formula0") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property Formula1() As String
        Get
            Return CType(Me("Formula1"), String)
        End Get
        Set(ByVal value As String)
            Me("Formula1") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property Formula2() As String
        Get
            Return CType(Me("Formula2"), String)
        End Get
        Set(ByVal value As String)
            Me("Formula2") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property Formula3() As String
        Get
            Return CType(Me("Formula3"), String)
        End Get
        Set(ByVal value As String)
            Me("Formula3") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property Formula4() As String
        Get
            Return CType(Me("Formula4"), String)
        End Get
        Set(ByVal value As String)
            Me("Formula4") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property Formula5() As String
        Get
            Return CType(Me("Formula5"), String)
        End Get
        Set(ByVal value As String)
            Me("Formula5") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property Formula6() As String
        Get
            Return CType(Me("Formula6"), String)
        End Get
        Set(ByVal value As String)
            Me("Formula6") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property Formula7() As String
        Get
            Return CType(Me("Formula7"), String)
        End Get
        Set(ByVal value As String)
            Me("Formula7") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property Formula8() As String
        Get
            Return CType(Me("Formula8"), String)
        End Get
        Set(ByVal value As String)
            Me("Formula8") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property Formula9() As String
        Get
            Return CType(Me("Formula9"), String)
        End Get
        Set(ByVal value As String)
            Me("Formula9") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0<∞$1/tanX")> _
    Public Property CotangentFunction() As String
        Get
            Return CType(Me("CotangentFunction"), String)
        End Get
        Set(ByVal value As String)
            Me("CotangentFunction") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0<∞$1/cosX")> _
    Public Property SecantFunction() As String
        Get
            Return CType(Me("SecantFunction"), String)
        End Get
        Set(ByVal value As String)
            Me("SecantFunction") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0<∞$1/sinX")> _
    Public Property CosecantFunction() As String
        Get
            Return CType(Me("CosecantFunction"), String)
        End Get
        Set(ByVal value As String)
            Me("CosecantFunction") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2<0$-1=0$0<∞$1")> _
    Public Property SignFunction() As String
        Get
            Return CType(Me("SignFunction"), String)
        End Get
        Set(ByVal value As String)
            Me("SignFunction") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0<∞$0")> _
    Public Property CustomFunctionE() As String
        Get
            Return CType(Me("CustomFunctionE"), String)
        End Get
        Set(ByVal value As String)
            Me("CustomFunctionE") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0<∞$0")> _
    Public Property CustomFunctionF() As String
        Get
            Return CType(Me("CustomFunctionF"), String)
        End Get
        Set(ByVal value As String)
            Me("CustomFunctionF") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0<∞$0")> _
    Public Property CustomFunctionG() As String
        Get
            Return CType(Me("CustomFunctionG"), String)
        End Get
        Set(ByVal value As String)
            Me("CustomFunctionG") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0<∞$0")> _
    Public Property CustomFunctionH() As String
        Get
            Return CType(Me("CustomFunctionH"), String)
        End Get
        Set(ByVal value As String)
            Me("CustomFunctionH") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property UpperBoundS() As String
        Get
            Return CType(Me("UpperBoundS"), String)
        End Get
        Set(ByVal value As String)
            Me("UpperBoundS") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property UpperBoundX() As String
        Get
            Return CType(Me("UpperBoundX"), String)
        End Get
        Set(ByVal value As String)
            Me("UpperBoundX") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property WindowS() As String
        Get
            Return CType(Me("WindowS"), String)
        End Get
        Set(ByVal value As String)
            Me("WindowS") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property WindowX() As String
        Get
            Return CType(Me("WindowX"), String)
        End Get
        Set(ByVal value As String)
            Me("WindowX") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property ViewS() As String
        Get
            Return CType(Me("ViewS"), String)
        End Get
        Set(ByVal value As String)
            Me("ViewS") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property ViewX() As String
        Get
            Return CType(Me("ViewX"), String)
        End Get
        Set(ByVal value As String)
            Me("ViewX") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("自定义函数示例（1）余切函数")> _
    Public Property CotangentFunctionName() As String
        Get
            Return CType(Me("CotangentFunctionName"), String)
        End Get
        Set(ByVal value As String)
            Me("CotangentFunctionName") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("自定义函数示例（2）正割函数")> _
    Public Property SecantFunctionName() As String
        Get
            Return CType(Me("SecantFunctionName"), String)
        End Get
        Set(ByVal value As String)
            Me("SecantFunctionName") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("自定义函数示例（3）余割函数")> _
    Public Property CosecantFunctionName() As String
        Get
            Return CType(Me("CosecantFunctionName"), String)
        End Get
        Set(ByVal value As String)
            Me("CosecantFunctionName") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("自定义函数示例（4）符号函数")> _
    Public Property SignFunctionName() As String
        Get
            Return CType(Me("SignFunctionName"), String)
        End Get
        Set(ByVal value As String)
            Me("SignFunctionName") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("自定义函数fe(x)")> _
    Public Property CustomFunctionEName() As String
        Get
            Return CType(Me("CustomFunctionEName"), String)
        End Get
        Set(ByVal value As String)
            Me("CustomFunctionEName") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("自定义函数ff(x)")> _
    Public Property CustomFunctionFName() As String
        Get
            Return CType(Me("CustomFunctionFName"), String)
        End Get
        Set(ByVal value As String)
            Me("CustomFunctionFName") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("自定义函数fg(x)")> _
    Public Property CustomFunctionGName() As String
        Get
            Return CType(Me("CustomFunctionGName"), String)
        End Get
        Set(ByVal value As String)
            Me("CustomFunctionGName") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("自定义函数fh(x)")> _
    Public Property CustomFunctionHName() As String
        Get
            Return CType(Me("CustomFunctionHName"), String)
        End Get
        Set(ByVal value As String)
            Me("CustomFunctionHName") = value
        End Set
    End Property
End Class

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.奇幻计算器.MySettings
            Get
                Return Global.奇幻计算器.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
