' Holds part of a Windows Forms form: public event-bound text boxes and labels, running numeric
' accumulators, string arrays of unit names grouped by physical quantity, arrays of period names,
' and a 256-by-256 bitmap. The constructor only calls InitializeComponent, so the controls are
' created there rather than in these declarations. Dispose releases the components container and
' then hands off to the base form.
Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的

    Public WithEvents Text9 As System.Windows.Forms.TextBox
    Public WithEvents Text_jiao1 As System.Windows.Forms.TextBox
    Public WithEvents Text_jiao2 As System.Windows.Forms.TextBox
    Public WithEvents Text_jiao3 As System.Windows.Forms.TextBox
    Public WithEvents Text_jiao4 As System.Windows.Forms.TextBox
    Public WithEvents LabelJD01 As System.Windows.Forms.Label
    Public WithEvents LabelJD02 As System.Windows.Forms.Label
    Public WithEvents LabelJD03 As System.Windows.Forms.Label
    Public WithEvents LabelHelp As System.Windows.Forms.Label

    Dim IsEnters As Boolean = False
    ''' <summary>
    ''' The sum-style accumulators start at 0, the identity for addition, so the first added value
    ''' becomes the total.
    ''' </summary>
    Dim _sum As Double = 0
    Dim _reciprocalSum As Double = 0
    Dim _squareSum As Double = 0
    ''' <summary>
    ''' The product starts at 1 instead, so the first multiplication yields the value itself: 1 × 5
    ''' = 5.
    ''' </summary>
    Dim _product As Double = 1
    Dim _deviationSum As Double = 0
    Dim _squaredDeviationSum As Double = 0
    ''' <summary>
    ''' A VB bound of 0 means one element, at index 0.
    ''' </summary>
    Dim num(0) As Double


    ''' <summary>
    ''' Each unit array gives a Chinese unit name, with the symbol in full-width parentheses where
    ''' one exists; the array order fixes each unit's index.
    ''' </summary>
    Dim changdu() As String = New String() {"千米（km）", "米（m）", "分米（dm）", "厘米（cm）", "毫米（mm）", "丝米（dmm）", "忽米（cmm）", "微米（μm）", "纳米（nm）", "埃（A）", "光年", "里", "引", "丈", "尺", "寸", "分", "厘", "毫", "海里（nmi）", "英里（mi）", "弗隆（fur）", "英寻（fa）", "竿（rd）", "码（yd）", "英尺（ft）", "英寸（in）"}
    Dim mianji() As String = New String() {"平方千米（sq km）", "公顷（ha）", "公亩（a）", "平方米（sq m）", "平方分米（sq dm）", "平方厘米（sq cm）", "平方毫米（sq mm）", "平方里", "平方丈", "平方尺", "平方寸", "平方分", "平方厘", "平方毫", "市顷", "市亩", "英亩", "平方英里（sq mi）", "平方竿（sq rd）", "平方码（sq yd）", "平方英尺（sq ft）", "平方英寸（sq in）", "靶恩（b）"}
    Dim _volumeUnits() As String = New String() {"立方米（cu m）", "立方分米（cu dm）", "立方厘米（cu cm）", "立方毫米（cu mm）", "石", "斗", "升（l）", "合", "勺", "撮", "毫升（ml）", "立方码（cu yd）", "立方英尺（cu ft）", "立方英寸（cu in）", "英桶（barrel）", "英蒲式耳（bu）", "英配克（pk）", "英加伦（gal）", "英夸脱（qt）", "英品脱（pt）", "英及耳（gi）", "英液量盎司（fl oz）", "英液量打兰（fl dr）", "美干量蒲式耳（bu）", "美干量配克（pk）", "美干量夸脱（qt）", "美干量品脱（pt）", "美桶（barrel）", "美液量蒲式耳（bu）", "美加伦（gal）", "美液量夸脱（qt）", "美液量品脱（pt）", "美及耳（gi）", "美液量盎司（fl oz）", "美液量打兰（fl dr）", "杯（cup）", "汤勺（tbs）", "调羹（tsp）", "美汤勺（tbs）", "美调羹（tsp）", "美杯（cup）"}
    Dim zhiliang() As String = New String() {"砘（t）", "千克（kg）", "克（g）", "毫克（mg）", "担", "斤", "两", "钱", "磅（lb）", "长吨（lt）", "短吨（sht）", "英担（cwt）", "盎司（oz）", "打兰（dr）", "格令（gr）"}
    Dim wendu() As String = New String() {"摄氏度（℃）", "华氏度（°F）", "开尔文（K）"}
    Dim _pressureUnits() As String = New String() {"千帕（kPa）", "帕（Pa）", "标准大气压（atm）", "工程大气压（at）", "毫米汞柱（mmHg）", "毫米水柱（mmH2O）", "巴（bar）", "托（Torr）", "达因每平方厘米（dyn/sq cm）", "千克力每平方米（kgf/sq m）"}
    Dim regong() As String = New String() {"焦耳（J）", "千焦（kJ）", "尔格（erg）", "大卡", "卡（cal）", "千瓦时（kW·h）", "千克力米（kgf·m）"}
    Dim _forceUnits() As String = New String() {"牛顿（N）", "千克力（kgf）", "克力（gf）", "磅力（lbf）", "达因（dyn）", "磅达（pdl）", "斯钦（sn）", "盎司力（ozf）"}
    Dim shudu() As String = New String() {"千米每小时（km/h）", "米每秒（m/s）", "节（kn）"}
    Dim gonglv() As String = New String() {"瓦特（W）", "千瓦（kW）", "马力（ps）", "英马力（hp）", "卡每秒（cal/s）", "千克力米/秒（kgf·m/s）"}
    ''' <summary>
    ''' Both Short fields start at 0.
    ''' </summary>
    Dim _depositTerm As Short = 0
    Dim _periodCount As Short = 0
    ''' <summary>
    ''' There are six fixed-term periods; the next three arrays hold three, two and three entries.
    ''' </summary>
    Dim FixedTermPeriods() As String = New String() {"三月", "半年", "一年", "二年", "三年", "五年"}
    Dim RecurringPeriods() As String = New String() {"一年", "三年", "五年"}
    Dim NoticePeriods() As String = New String() {"一天", "七天"}
    Dim EducationPeriods() As String = New String() {"一年", "三年", "六年"}
    ''' <summary>
    ''' Field initializers run before the constructor body, so this bitmap exists before
    ''' InitializeComponent is called.
    ''' </summary>
    Dim hanbmp As New System.Drawing.Bitmap(256, 256)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' AndAlso skips components.Dispose when components is Nothing, and also when Disposing is
        ' False.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the base form always releases its own resources.
        MyBase.Dispose(Disposing)
    End Sub
End Class
