Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalculatorForm))
        Me.Text9 = New System.Windows.Forms.TextBox
        Me.Text_jiao1 = New System.Windows.Forms.TextBox
        Me.Text_jiao2 = New System.Windows.Forms.TextBox
        Me.Text_jiao3 = New System.Windows.Forms.TextBox
        Me.Text_jiao4 = New System.Windows.Forms.TextBox
        Me.LabelJD01 = New System.Windows.Forms.Label
        Me.LabelJD02 = New System.Windows.Forms.Label
        Me.LabelJD03 = New System.Windows.Forms.Label
        Me.LabelHelp = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.PiCheckBox = New System.Windows.Forms.CheckBox
        Me.LabelFs09 = New System.Windows.Forms.Label
        Me.LabelFs06 = New System.Windows.Forms.Label
        Me.LabelFs05 = New System.Windows.Forms.Label
        Me.LabelFs04 = New System.Windows.Forms.Label
        Me.LabelFs07 = New System.Windows.Forms.Label
        Me.LabelFs08 = New System.Windows.Forms.Label
        Me.LabelFs13 = New System.Windows.Forms.Label
        Me.LabelFs02 = New System.Windows.Forms.Label
        Me.ComplexArgumentBox2 = New System.Windows.Forms.TextBox
        Me.ComplexArgumentBox = New System.Windows.Forms.TextBox
        Me.ComplexImaginaryBox = New System.Windows.Forms.TextBox
        Me.LabelFs03 = New System.Windows.Forms.Label
        Me.LabelFs01 = New System.Windows.Forms.Label
        Me.TBfur = New System.Windows.Forms.TextBox
        Me.ComplexArgumentBox1 = New System.Windows.Forms.TextBox
        Me.TBfur1 = New System.Windows.Forms.TextBox
        Me.TBfus = New System.Windows.Forms.TextBox
        Me.LabelFs11 = New System.Windows.Forms.Label
        Me.LabelFs12 = New System.Windows.Forms.Label
        Me.LabelFs10 = New System.Windows.Forms.Label
        Me.Tab_jsq = New System.Windows.Forms.TabControl
        Me.TabPMain = New System.Windows.Forms.TabPage
        Me.CheckCun = New System.Windows.Forms.CheckBox
        Me.FunctionFbButton = New System.Windows.Forms.PictureBox
        Me.PrecisionUpDown = New System.Windows.Forms.NumericUpDown
        Me.PiButton = New System.Windows.Forms.PictureBox
        Me.ModuloButton = New System.Windows.Forms.PictureBox
        Me.ExponentButton = New System.Windows.Forms.PictureBox
        Me.Check1 = New System.Windows.Forms.CheckBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Optionfu = New System.Windows.Forms.RadioButton
        Me.Optionshi = New System.Windows.Forms.RadioButton
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Option2 = New System.Windows.Forms.RadioButton
        Me.Option1 = New System.Windows.Forms.RadioButton
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Com_sum = New System.Windows.Forms.PictureBox
        Me.Comdeng = New System.Windows.Forms.PictureBox
        Me.FunctionFaButton = New System.Windows.Forms.PictureBox
        Me.Com_atan = New System.Windows.Forms.PictureBox
        Me.Com_acos = New System.Windows.Forms.PictureBox
        Me.Com_asin = New System.Windows.Forms.PictureBox
        Me.Com_abs = New System.Windows.Forms.PictureBox
        Me.Com_tan = New System.Windows.Forms.PictureBox
        Me.Com_cos = New System.Windows.Forms.PictureBox
        Me.Com_sin = New System.Windows.Forms.PictureBox
        Me.RandomButton = New System.Windows.Forms.PictureBox
        Me.Com_jiecheng = New System.Windows.Forms.PictureBox
        Me.Com_Sums = New System.Windows.Forms.PictureBox
        Me.NaturalLogButton = New System.Windows.Forms.PictureBox
        Me.FunctionFdButton = New System.Windows.Forms.PictureBox
        Me.MemoryAddButton = New System.Windows.Forms.PictureBox
        Me.DegreesButton = New System.Windows.Forms.PictureBox
        Me.MemoryRecallButton = New System.Windows.Forms.PictureBox
        Me.FunctionFcButton = New System.Windows.Forms.PictureBox
        Me.Com_kailifang = New System.Windows.Forms.PictureBox
        Me.FunctionManagerButton = New System.Windows.Forms.PictureBox
        Me.Com_Copy = New System.Windows.Forms.PictureBox
        Me.Com_paste = New System.Windows.Forms.PictureBox
        Me.RangeArrowButton = New System.Windows.Forms.PictureBox
        Me.MemoryWButton = New System.Windows.Forms.PictureBox
        Me.MemoryVButton = New System.Windows.Forms.PictureBox
        Me.MemoryUButton = New System.Windows.Forms.PictureBox
        Me.AnsButton = New System.Windows.Forms.PictureBox
        Me.ImaginaryUnitButton = New System.Windows.Forms.PictureBox
        Me.Com_dian = New System.Windows.Forms.PictureBox
        Me.Digit0Button = New System.Windows.Forms.PictureBox
        Me.Com_jian = New System.Windows.Forms.PictureBox
        Me.AddButton = New System.Windows.Forms.PictureBox
        Me.Digit3Button = New System.Windows.Forms.PictureBox
        Me.Digit2Button = New System.Windows.Forms.PictureBox
        Me.Digit1Button = New System.Windows.Forms.PictureBox
        Me.DivideButton = New System.Windows.Forms.PictureBox
        Me.Com_cheng = New System.Windows.Forms.PictureBox
        Me.Digit6Button = New System.Windows.Forms.PictureBox
        Me.Digit5Button = New System.Windows.Forms.PictureBox
        Me.Digit4Button = New System.Windows.Forms.PictureBox
        Me.Digit7Button = New System.Windows.Forms.PictureBox
        Me.Digit8Button = New System.Windows.Forms.PictureBox
        Me.Digit9Button = New System.Windows.Forms.PictureBox
        Me.Com_chengfang = New System.Windows.Forms.PictureBox
        Me.Com_left = New System.Windows.Forms.PictureBox
        Me.Com_right = New System.Windows.Forms.PictureBox
        Me.Com_back = New System.Windows.Forms.PictureBox
        Me.Com_ejian = New System.Windows.Forms.PictureBox
        Me.Img_Ce = New System.Windows.Forms.PictureBox
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.CheckDuo = New System.Windows.Forms.CheckBox
        Me.TabPShuxue = New System.Windows.Forms.TabPage
        Me.GroupFen = New System.Windows.Forms.GroupBox
        Me.LabelFen3 = New System.Windows.Forms.Label
        Me.LabelFen4 = New System.Windows.Forms.Label
        Me.ButtonFenC = New System.Windows.Forms.Button
        Me.ButtonFen = New System.Windows.Forms.Button
        Me.PictureFen = New System.Windows.Forms.PictureBox
        Me.LabelFen2 = New System.Windows.Forms.Label
        Me.TextFM = New System.Windows.Forms.TextBox
        Me.TextFZ = New System.Windows.Forms.TextBox
        Me.TextFJ = New System.Windows.Forms.TextBox
        Me.TextFFXH = New System.Windows.Forms.TextBox
        Me.LabelFen1 = New System.Windows.Forms.Label
        Me.GroupJZ = New System.Windows.Forms.GroupBox
        Me.Text_jz = New System.Windows.Forms.TextBox
        Me.Radio_jz2 = New System.Windows.Forms.RadioButton
        Me.Radio_jz8 = New System.Windows.Forms.RadioButton
        Me.Radio_jz10 = New System.Windows.Forms.RadioButton
        Me.Radio_jz16 = New System.Windows.Forms.RadioButton
        Me.GroupFushu = New System.Windows.Forms.GroupBox
        Me.Button_fu = New System.Windows.Forms.Button
        Me.Button_fu2 = New System.Windows.Forms.Button
        Me.Button_fu1 = New System.Windows.Forms.Button
        Me.GroupJD = New System.Windows.Forms.GroupBox
        Me.Button_jiao2 = New System.Windows.Forms.Button
        Me.Button_jiao1 = New System.Windows.Forms.Button
        Me.Text_jiao0 = New System.Windows.Forms.TextBox
        Me.LabelJD04 = New System.Windows.Forms.Label
        Me.TabPTongji = New System.Windows.Forms.TabPage
        Me.Button_TjCopy = New System.Windows.Forms.Button
        Me.TextMinimum = New System.Windows.Forms.TextBox
        Me.TextMaximum = New System.Windows.Forms.TextBox
        Me.RadioTJZXZ = New System.Windows.Forms.RadioButton
        Me.RadioTJZDZ = New System.Windows.Forms.RadioButton
        Me.TextStdDeviation = New System.Windows.Forms.TextBox
        Me.TextMeanDeviation = New System.Windows.Forms.TextBox
        Me.TextGeometricMean = New System.Windows.Forms.TextBox
        Me.TextHarmonicMean = New System.Windows.Forms.TextBox
        Me.TextSquareMean = New System.Windows.Forms.TextBox
        Me.TextMean = New System.Windows.Forms.TextBox
        Me.TextSquareSum = New System.Windows.Forms.TextBox
        Me.TextTJZH = New System.Windows.Forms.TextBox
        Me.RadioTJBZC = New System.Windows.Forms.RadioButton
        Me.RadioTJPJC = New System.Windows.Forms.RadioButton
        Me.RadioGeometricMean = New System.Windows.Forms.RadioButton
        Me.RadioHarmonicMean = New System.Windows.Forms.RadioButton
        Me.RadioTJJFZ = New System.Windows.Forms.RadioButton
        Me.RadioMean = New System.Windows.Forms.RadioButton
        Me.RadioTJPFH = New System.Windows.Forms.RadioButton
        Me.RadioTJZH = New System.Windows.Forms.RadioButton
        Me.TextTJ = New System.Windows.Forms.TextBox
        Me.Buttonclear = New System.Windows.Forms.Button
        Me.Buttonshan = New System.Windows.Forms.Button
        Me.ListTJ = New System.Windows.Forms.ListBox
        Me.TabPDanwei = New System.Windows.Forms.TabPage
        Me.RBGonglv = New System.Windows.Forms.RadioButton
        Me.RBShudu = New System.Windows.Forms.RadioButton
        Me.ForceRadio = New System.Windows.Forms.RadioButton
        Me.HeatRadio = New System.Windows.Forms.RadioButton
        Me.PressureRadio = New System.Windows.Forms.RadioButton
        Me.RBwen = New System.Windows.Forms.RadioButton
        Me.MassRadio = New System.Windows.Forms.RadioButton
        Me.VolumeRadio = New System.Windows.Forms.RadioButton
        Me.RBmian = New System.Windows.Forms.RadioButton
        Me.RBchang = New System.Windows.Forms.RadioButton
        Me.GroupZH = New System.Windows.Forms.GroupBox
        Me.LabelDanwei = New System.Windows.Forms.Label
        Me.ComboZH2 = New System.Windows.Forms.ComboBox
        Me.TextZH2 = New System.Windows.Forms.TextBox
        Me.Button_ZH = New System.Windows.Forms.Button
        Me.ComboZH1 = New System.Windows.Forms.ComboBox
        Me.TextZH1 = New System.Windows.Forms.TextBox
        Me.TabPShijian = New System.Windows.Forms.TabPage
        Me.GroupTime2 = New System.Windows.Forms.GroupBox
        Me.ButtonT2 = New System.Windows.Forms.Button
        Me.ButtonT1 = New System.Windows.Forms.Button
        Me.CheckTmo = New System.Windows.Forms.CheckBox
        Me.CheckTShou = New System.Windows.Forms.CheckBox
        Me.LabelTJG = New System.Windows.Forms.Label
        Me.RadioYear = New System.Windows.Forms.RadioButton
        Me.RBquarter = New System.Windows.Forms.RadioButton
        Me.RBmonth = New System.Windows.Forms.RadioButton
        Me.RadioWeekday = New System.Windows.Forms.RadioButton
        Me.RBday = New System.Windows.Forms.RadioButton
        Me.TextTJG = New System.Windows.Forms.TextBox
        Me.ButtonTS = New System.Windows.Forms.Button
        Me.EndDatePicker = New System.Windows.Forms.DateTimePicker
        Me.StartDatePicker = New System.Windows.Forms.DateTimePicker
        Me.GroupTime1 = New System.Windows.Forms.GroupBox
        Me.ButtonWeek = New System.Windows.Forms.Button
        Me.TextTimeLi = New System.Windows.Forms.TextBox
        Me.ButtonTyang = New System.Windows.Forms.Button
        Me.ButtonTyin = New System.Windows.Forms.Button
        Me.ChRun = New System.Windows.Forms.CheckBox
        Me.LabelDay = New System.Windows.Forms.Label
        Me.LabelMonth = New System.Windows.Forms.Label
        Me.LabelYeah = New System.Windows.Forms.Label
        Me.CBday = New System.Windows.Forms.ComboBox
        Me.CBMonth = New System.Windows.Forms.ComboBox
        Me.YearComboBox = New System.Windows.Forms.ComboBox
        Me.TabPGeshui = New System.Windows.Forms.TabPage
        Me.ButtonShuiSave = New System.Windows.Forms.Button
        Me.RadioShui2 = New System.Windows.Forms.RadioButton
        Me.RadioShui1 = New System.Windows.Forms.RadioButton
        Me.ButtonSClear = New System.Windows.Forms.Button
        Me.ButtonShui = New System.Windows.Forms.Button
        Me.TextShuiHou = New System.Windows.Forms.TextBox
        Me.TextShui0 = New System.Windows.Forms.TextBox
        Me.TextShui9 = New System.Windows.Forms.TextBox
        Me.TextShui8 = New System.Windows.Forms.TextBox
        Me.TextShui7 = New System.Windows.Forms.TextBox
        Me.TextShui6 = New System.Windows.Forms.TextBox
        Me.LabelShui21 = New System.Windows.Forms.Label
        Me.LabelShui8 = New System.Windows.Forms.Label
        Me.LabelShui7 = New System.Windows.Forms.Label
        Me.LabelShui23 = New System.Windows.Forms.Label
        Me.LabelShui6 = New System.Windows.Forms.Label
        Me.LabelShui19 = New System.Windows.Forms.Label
        Me.LabelShui22 = New System.Windows.Forms.Label
        Me.LabelShui17 = New System.Windows.Forms.Label
        Me.LabelShui18 = New System.Windows.Forms.Label
        Me.LabelShui15 = New System.Windows.Forms.Label
        Me.TextShui2 = New System.Windows.Forms.TextBox
        Me.TextShui5 = New System.Windows.Forms.TextBox
        Me.TextShui4 = New System.Windows.Forms.TextBox
        Me.TextShui3 = New System.Windows.Forms.TextBox
        Me.TextShui1 = New System.Windows.Forms.TextBox
        Me.TextShui = New System.Windows.Forms.TextBox
        Me.LabelShui9 = New System.Windows.Forms.Label
        Me.LabelShui3 = New System.Windows.Forms.Label
        Me.LabelShui5 = New System.Windows.Forms.Label
        Me.LabelShui4 = New System.Windows.Forms.Label
        Me.LabelShui2 = New System.Windows.Forms.Label
        Me.LabelShui13 = New System.Windows.Forms.Label
        Me.LabelShui16 = New System.Windows.Forms.Label
        Me.LabelShui11 = New System.Windows.Forms.Label
        Me.LabelShui12 = New System.Windows.Forms.Label
        Me.LabelShui14 = New System.Windows.Forms.Label
        Me.LabelShui10 = New System.Windows.Forms.Label
        Me.LabelShui1 = New System.Windows.Forms.Label
        Me.TabPCunkuan = New System.Windows.Forms.TabPage
        Me.ButtonCunSave = New System.Windows.Forms.Button
        Me.ButtonCun = New System.Windows.Forms.Button
        Me.RadioCunHe = New System.Windows.Forms.RadioButton
        Me.RadioCunXiSui = New System.Windows.Forms.RadioButton
        Me.RadioCunLixiS = New System.Windows.Forms.RadioButton
        Me.RadioCunLixi = New System.Windows.Forms.RadioButton
        Me.TextCunJie = New System.Windows.Forms.TextBox
        Me.TextCunLei = New System.Windows.Forms.TextBox
        Me.TextCunHe = New System.Windows.Forms.TextBox
        Me.TextCunLixiS = New System.Windows.Forms.TextBox
        Me.TextCunXiSui = New System.Windows.Forms.TextBox
        Me.TextCunLixi = New System.Windows.Forms.TextBox
        Me.TextCunHL = New System.Windows.Forms.TextBox
        Me.LabelCunLei = New System.Windows.Forms.Label
        Me.LabelCunHL = New System.Windows.Forms.Label
        Me.TextCunE = New System.Windows.Forms.TextBox
        Me.LabelCunJie = New System.Windows.Forms.Label
        Me.LabelCunE = New System.Windows.Forms.Label
        Me.ComboCunN = New System.Windows.Forms.ComboBox
        Me.ComboCun = New System.Windows.Forms.ComboBox
        Me.TextCunLv = New System.Windows.Forms.TextBox
        Me.TextCunLilv = New System.Windows.Forms.TextBox
        Me.LabelCunZl = New System.Windows.Forms.Label
        Me.LabelCunLv = New System.Windows.Forms.Label
        Me.LabelCunLilv = New System.Windows.Forms.Label
        Me.WithdrawalDatePicker = New System.Windows.Forms.DateTimePicker
        Me.LabelCunzi = New System.Windows.Forms.Label
        Me.DepositDatePicker = New System.Windows.Forms.DateTimePicker
        Me.LabelCun = New System.Windows.Forms.Label
        Me.TabPDaikuan = New System.Windows.Forms.TabPage
        Me.ButtonDaiSave = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.RBGong = New System.Windows.Forms.RadioButton
        Me.RBShang = New System.Windows.Forms.RadioButton
        Me.LabelDailei = New System.Windows.Forms.Label
        Me.TBlilv = New System.Windows.Forms.TextBox
        Me.Numnian = New System.Windows.Forms.NumericUpDown
        Me.NumYue = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TBdaikuan = New System.Windows.Forms.TextBox
        Me.LabelDaiyue = New System.Windows.Forms.Label
        Me.LabelDailv = New System.Windows.Forms.Label
        Me.LabelDaiqi = New System.Windows.Forms.Label
        Me.LabelDaie = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.RBjin = New System.Windows.Forms.RadioButton
        Me.LabelDaifs = New System.Windows.Forms.Label
        Me.EqualInterestRadio = New System.Windows.Forms.RadioButton
        Me.Bqingchudai = New System.Windows.Forms.Button
        Me.Bjishuandai = New System.Windows.Forms.Button
        Me.MonthlyInterestTextBox = New System.Windows.Forms.TextBox
        Me.TotalRepaymentTextBox = New System.Windows.Forms.TextBox
        Me.MonthlyPrincipalTextBox = New System.Windows.Forms.TextBox
        Me.TotalInterestTextBox = New System.Windows.Forms.TextBox
        Me.MonthlyPaymentTextBox = New System.Windows.Forms.TextBox
        Me.MonthlyInterestRadio = New System.Windows.Forms.RadioButton
        Me.RBDaize = New System.Windows.Forms.RadioButton
        Me.RBDaiben = New System.Windows.Forms.RadioButton
        Me.RBDaixiz = New System.Windows.Forms.RadioButton
        Me.RBDaimei = New System.Windows.Forms.RadioButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.TabPO1 = New System.Windows.Forms.TabPage
        Me.GroupZi = New System.Windows.Forms.GroupBox
        Me.ButtonZi = New System.Windows.Forms.Button
        Me.TextZi = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ButtonJinE = New System.Windows.Forms.Button
        Me.TextJinEda = New System.Windows.Forms.TextBox
        Me.TextJinExiao = New System.Windows.Forms.TextBox
        Me.GroupYueBei = New System.Windows.Forms.GroupBox
        Me.ButtonGongBei = New System.Windows.Forms.Button
        Me.ButtonGongYue = New System.Windows.Forms.Button
        Me.TextYBnum = New System.Windows.Forms.TextBox
        Me.TextYBnum2 = New System.Windows.Forms.TextBox
        Me.TextYBnum1 = New System.Windows.Forms.TextBox
        Me.GroupPailei = New System.Windows.Forms.GroupBox
        Me.TextPailie = New System.Windows.Forms.TextBox
        Me.ButtonPailie = New System.Windows.Forms.Button
        Me.Option3 = New System.Windows.Forms.RadioButton
        Me.Option8 = New System.Windows.Forms.RadioButton
        Me.Textn = New System.Windows.Forms.TextBox
        Me.PermutationLabel = New System.Windows.Forms.Label
        Me.Textr = New System.Windows.Forms.TextBox
        Me.TabPImage = New System.Windows.Forms.TabPage
        Me.ButtonClearBds = New System.Windows.Forms.Button
        Me.ButtonHanZai = New System.Windows.Forms.Button
        Me.LabelHanColor = New System.Windows.Forms.Label
        Me.CheckHan = New System.Windows.Forms.CheckBox
        Me.ButtonHanColor = New System.Windows.Forms.Button
        Me.LabelHanY = New System.Windows.Forms.Label
        Me.LabelHanX = New System.Windows.Forms.Label
        Me.TextHanSY = New System.Windows.Forms.TextBox
        Me.TextHanSX = New System.Windows.Forms.TextBox
        Me.LabelHanS = New System.Windows.Forms.Label
        Me.ButtonHanC = New System.Windows.Forms.Button
        Me.ButtonHanS = New System.Windows.Forms.Button
        Me.ButtonHanTX = New System.Windows.Forms.Button
        Me.TextHanY2 = New System.Windows.Forms.TextBox
        Me.ButtonHanZB = New System.Windows.Forms.Button
        Me.TextHanX2 = New System.Windows.Forms.TextBox
        Me.TextHanY1 = New System.Windows.Forms.TextBox
        Me.TextHanX1 = New System.Windows.Forms.TextBox
        Me.TextHanX = New System.Windows.Forms.TextBox
        Me.LabelHan = New System.Windows.Forms.Label
        Me.PictureHan = New System.Windows.Forms.PictureBox
        Me.TabPAbout = New System.Windows.Forms.TabPage
        Me.ButtonHelp = New System.Windows.Forms.Button
        Me.LabelAbout = New System.Windows.Forms.Label
        Me.PictureAbout = New System.Windows.Forms.PictureBox
        Me.ColorHan = New System.Windows.Forms.ColorDialog
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog
        Me.BgWorker = New System.ComponentModel.BackgroundWorker
        Me.ButtonJinC = New System.Windows.Forms.Button
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_jsq.SuspendLayout()
        Me.TabPMain.SuspendLayout()
        CType(Me.FunctionFbButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrecisionUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PiButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModuloButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExponentButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.Com_sum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Comdeng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FunctionFaButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_atan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_acos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_asin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_abs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_tan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_cos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_sin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RandomButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_jiecheng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_Sums, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NaturalLogButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FunctionFdButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoryAddButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DegreesButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoryRecallButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FunctionFcButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_kailifang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FunctionManagerButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_Copy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_paste, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RangeArrowButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoryWButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoryVButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoryUButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AnsButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImaginaryUnitButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_dian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Digit0Button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_jian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Digit3Button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Digit2Button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Digit1Button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DivideButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_cheng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Digit6Button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Digit5Button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Digit4Button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Digit7Button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Digit8Button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Digit9Button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_chengfang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_left, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_right, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Com_ejian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Img_Ce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPShuxue.SuspendLayout()
        Me.GroupFen.SuspendLayout()
        CType(Me.PictureFen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupJZ.SuspendLayout()
        Me.GroupFushu.SuspendLayout()
        Me.GroupJD.SuspendLayout()
        Me.TabPTongji.SuspendLayout()
        Me.TabPDanwei.SuspendLayout()
        Me.GroupZH.SuspendLayout()
        Me.TabPShijian.SuspendLayout()
        Me.GroupTime2.SuspendLayout()
        Me.GroupTime1.SuspendLayout()
        Me.TabPGeshui.SuspendLayout()
        Me.TabPCunkuan.SuspendLayout()
        Me.TabPDaikuan.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Numnian, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumYue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TabPO1.SuspendLayout()
        Me.GroupZi.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupYueBei.SuspendLayout()
        Me.GroupPailei.SuspendLayout()
        Me.TabPImage.SuspendLayout()
        CType(Me.PictureHan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPAbout.SuspendLayout()
        CType(Me.PictureAbout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Text9
        '
        Me.Text9.AcceptsReturn = True
        Me.Text9.BackColor = System.Drawing.SystemColors.Window
        Me.Text9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text9.Location = New System.Drawing.Point(4, 298)
        Me.Text9.MaxLength = 0
        Me.Text9.Multiline = True
        Me.Text9.Name = "Text9"
        Me.Text9.ReadOnly = True
        Me.Text9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text9.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text9.Size = New System.Drawing.Size(535, 128)
        Me.Text9.TabIndex = 39
        Me.Text9.TabStop = False
        Me.Text9.Text = resources.GetString("Text9.Text")
        '
        'Text_jiao1
        '
        Me.Text_jiao1.AcceptsReturn = True
        Me.Text_jiao1.BackColor = System.Drawing.SystemColors.Window
        Me.Text_jiao1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text_jiao1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text_jiao1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text_jiao1.Location = New System.Drawing.Point(17, 25)
        Me.Text_jiao1.MaxLength = 6
        Me.Text_jiao1.Name = "Text_jiao1"
        Me.Text_jiao1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_jiao1.Size = New System.Drawing.Size(41, 14)
        Me.Text_jiao1.TabIndex = 23
        Me.Text_jiao1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Text_jiao2
        '
        Me.Text_jiao2.AcceptsReturn = True
        Me.Text_jiao2.BackColor = System.Drawing.SystemColors.Window
        Me.Text_jiao2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text_jiao2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text_jiao2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text_jiao2.Location = New System.Drawing.Point(77, 25)
        Me.Text_jiao2.MaxLength = 2
        Me.Text_jiao2.Name = "Text_jiao2"
        Me.Text_jiao2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_jiao2.Size = New System.Drawing.Size(17, 14)
        Me.Text_jiao2.TabIndex = 22
        Me.Text_jiao2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Text_jiao3
        '
        Me.Text_jiao3.AcceptsReturn = True
        Me.Text_jiao3.BackColor = System.Drawing.SystemColors.Window
        Me.Text_jiao3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text_jiao3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text_jiao3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text_jiao3.Location = New System.Drawing.Point(109, 25)
        Me.Text_jiao3.MaxLength = 2
        Me.Text_jiao3.Name = "Text_jiao3"
        Me.Text_jiao3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_jiao3.Size = New System.Drawing.Size(17, 14)
        Me.Text_jiao3.TabIndex = 21
        Me.Text_jiao3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Text_jiao4
        '
        Me.Text_jiao4.AcceptsReturn = True
        Me.Text_jiao4.BackColor = System.Drawing.SystemColors.Window
        Me.Text_jiao4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text_jiao4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text_jiao4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text_jiao4.Location = New System.Drawing.Point(143, 25)
        Me.Text_jiao4.MaxLength = 4
        Me.Text_jiao4.Name = "Text_jiao4"
        Me.Text_jiao4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text_jiao4.Size = New System.Drawing.Size(33, 14)
        Me.Text_jiao4.TabIndex = 20
        '
        'LabelJD01
        '
        Me.LabelJD01.BackColor = System.Drawing.Color.Transparent
        Me.LabelJD01.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelJD01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelJD01.Location = New System.Drawing.Point(63, 22)
        Me.LabelJD01.Name = "LabelJD01"
        Me.LabelJD01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelJD01.Size = New System.Drawing.Size(9, 17)
        Me.LabelJD01.TabIndex = 27
        Me.LabelJD01.Text = "°"
        '
        'LabelJD02
        '
        Me.LabelJD02.BackColor = System.Drawing.Color.Transparent
        Me.LabelJD02.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelJD02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelJD02.Location = New System.Drawing.Point(96, 22)
        Me.LabelJD02.Name = "LabelJD02"
        Me.LabelJD02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelJD02.Size = New System.Drawing.Size(9, 17)
        Me.LabelJD02.TabIndex = 26
        Me.LabelJD02.Text = "′"
        '
        'LabelJD03
        '
        Me.LabelJD03.BackColor = System.Drawing.Color.Transparent
        Me.LabelJD03.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelJD03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelJD03.Location = New System.Drawing.Point(129, 22)
        Me.LabelJD03.Name = "LabelJD03"
        Me.LabelJD03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelJD03.Size = New System.Drawing.Size(9, 17)
        Me.LabelJD03.TabIndex = 25
        Me.LabelJD03.Text = "″"
        '
        'LabelHelp
        '
        Me.LabelHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LabelHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelHelp.ForeColor = System.Drawing.Color.White
        Me.LabelHelp.Location = New System.Drawing.Point(4, 430)
        Me.LabelHelp.Name = "LabelHelp"
        Me.LabelHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelHelp.Size = New System.Drawing.Size(535, 13)
        Me.LabelHelp.TabIndex = 38
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(199, 189)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(34, 21)
        Me.NumericUpDown1.TabIndex = 95
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PiCheckBox
        '
        Me.PiCheckBox.AutoSize = True
        Me.PiCheckBox.Checked = True
        Me.PiCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PiCheckBox.Location = New System.Drawing.Point(302, 22)
        Me.PiCheckBox.Name = "PiCheckBox"
        Me.PiCheckBox.Size = New System.Drawing.Size(48, 16)
        Me.PiCheckBox.TabIndex = 7
        Me.PiCheckBox.Text = "有π"
        Me.PiCheckBox.UseVisualStyleBackColor = True
        '
        'LabelFs09
        '
        Me.LabelFs09.AutoSize = True
        Me.LabelFs09.Location = New System.Drawing.Point(158, 107)
        Me.LabelFs09.Name = "LabelFs09"
        Me.LabelFs09.Size = New System.Drawing.Size(17, 12)
        Me.LabelFs09.TabIndex = 5
        Me.LabelFs09.Text = "π"
        '
        'LabelFs06
        '
        Me.LabelFs06.AutoSize = True
        Me.LabelFs06.Location = New System.Drawing.Point(307, 62)
        Me.LabelFs06.Name = "LabelFs06"
        Me.LabelFs06.Size = New System.Drawing.Size(23, 12)
        Me.LabelFs06.TabIndex = 5
        Me.LabelFs06.Text = "π)"
        '
        'LabelFs05
        '
        Me.LabelFs05.AutoSize = True
        Me.LabelFs05.Location = New System.Drawing.Point(231, 62)
        Me.LabelFs05.Name = "LabelFs05"
        Me.LabelFs05.Size = New System.Drawing.Size(23, 12)
        Me.LabelFs05.TabIndex = 5
        Me.LabelFs05.Text = "sin"
        '
        'LabelFs04
        '
        Me.LabelFs04.AutoSize = True
        Me.LabelFs04.Location = New System.Drawing.Point(197, 63)
        Me.LabelFs04.Name = "LabelFs04"
        Me.LabelFs04.Size = New System.Drawing.Size(23, 12)
        Me.LabelFs04.TabIndex = 5
        Me.LabelFs04.Text = "π+"
        Me.LabelFs04.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelFs07
        '
        Me.LabelFs07.AutoSize = True
        Me.LabelFs07.Font = New System.Drawing.Font("Times New Roman", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFs07.Location = New System.Drawing.Point(78, 116)
        Me.LabelFs07.Name = "LabelFs07"
        Me.LabelFs07.Size = New System.Drawing.Size(19, 24)
        Me.LabelFs07.TabIndex = 4
        Me.LabelFs07.Text = "e"
        '
        'LabelFs08
        '
        Me.LabelFs08.AutoSize = True
        Me.LabelFs08.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFs08.Location = New System.Drawing.Point(97, 107)
        Me.LabelFs08.Name = "LabelFs08"
        Me.LabelFs08.Size = New System.Drawing.Size(11, 15)
        Me.LabelFs08.TabIndex = 4
        Me.LabelFs08.Text = "i"
        '
        'LabelFs13
        '
        Me.LabelFs13.AutoSize = True
        Me.LabelFs13.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFs13.Location = New System.Drawing.Point(221, 61)
        Me.LabelFs13.Name = "LabelFs13"
        Me.LabelFs13.Size = New System.Drawing.Size(11, 15)
        Me.LabelFs13.TabIndex = 4
        Me.LabelFs13.Text = "i"
        '
        'LabelFs02
        '
        Me.LabelFs02.AutoSize = True
        Me.LabelFs02.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFs02.Location = New System.Drawing.Point(189, 25)
        Me.LabelFs02.Name = "LabelFs02"
        Me.LabelFs02.Size = New System.Drawing.Size(11, 15)
        Me.LabelFs02.TabIndex = 4
        Me.LabelFs02.Text = "i"
        '
        'ComplexArgumentBox2
        '
        Me.ComplexArgumentBox2.BackColor = System.Drawing.SystemColors.Window
        Me.ComplexArgumentBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ComplexArgumentBox2.Location = New System.Drawing.Point(256, 61)
        Me.ComplexArgumentBox2.Name = "ComplexArgumentBox2"
        Me.ComplexArgumentBox2.ReadOnly = True
        Me.ComplexArgumentBox2.Size = New System.Drawing.Size(47, 14)
        Me.ComplexArgumentBox2.TabIndex = 3
        '
        'ComplexArgumentBox
        '
        Me.ComplexArgumentBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ComplexArgumentBox.Location = New System.Drawing.Point(146, 61)
        Me.ComplexArgumentBox.Name = "ComplexArgumentBox"
        Me.ComplexArgumentBox.Size = New System.Drawing.Size(47, 14)
        Me.ComplexArgumentBox.TabIndex = 3
        '
        'ComplexImaginaryBox
        '
        Me.ComplexImaginaryBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ComplexImaginaryBox.Location = New System.Drawing.Point(137, 25)
        Me.ComplexImaginaryBox.Name = "ComplexImaginaryBox"
        Me.ComplexImaginaryBox.Size = New System.Drawing.Size(47, 14)
        Me.ComplexImaginaryBox.TabIndex = 3
        '
        'LabelFs03
        '
        Me.LabelFs03.AutoSize = True
        Me.LabelFs03.Location = New System.Drawing.Point(115, 62)
        Me.LabelFs03.Name = "LabelFs03"
        Me.LabelFs03.Size = New System.Drawing.Size(29, 12)
        Me.LabelFs03.TabIndex = 2
        Me.LabelFs03.Text = "(cos"
        '
        'LabelFs01
        '
        Me.LabelFs01.AutoSize = True
        Me.LabelFs01.Location = New System.Drawing.Point(121, 26)
        Me.LabelFs01.Name = "LabelFs01"
        Me.LabelFs01.Size = New System.Drawing.Size(11, 12)
        Me.LabelFs01.TabIndex = 2
        Me.LabelFs01.Text = "+"
        '
        'TBfur
        '
        Me.TBfur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBfur.Location = New System.Drawing.Point(66, 61)
        Me.TBfur.Name = "TBfur"
        Me.TBfur.Size = New System.Drawing.Size(47, 14)
        Me.TBfur.TabIndex = 1
        Me.TBfur.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ComplexArgumentBox1
        '
        Me.ComplexArgumentBox1.BackColor = System.Drawing.SystemColors.Window
        Me.ComplexArgumentBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ComplexArgumentBox1.Location = New System.Drawing.Point(110, 107)
        Me.ComplexArgumentBox1.Name = "ComplexArgumentBox1"
        Me.ComplexArgumentBox1.ReadOnly = True
        Me.ComplexArgumentBox1.Size = New System.Drawing.Size(47, 14)
        Me.ComplexArgumentBox1.TabIndex = 1
        '
        'TBfur1
        '
        Me.TBfur1.BackColor = System.Drawing.SystemColors.Window
        Me.TBfur1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBfur1.Location = New System.Drawing.Point(31, 122)
        Me.TBfur1.Name = "TBfur1"
        Me.TBfur1.ReadOnly = True
        Me.TBfur1.Size = New System.Drawing.Size(47, 14)
        Me.TBfur1.TabIndex = 1
        Me.TBfur1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TBfus
        '
        Me.TBfus.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TBfus.Location = New System.Drawing.Point(69, 25)
        Me.TBfus.Name = "TBfus"
        Me.TBfus.Size = New System.Drawing.Size(47, 14)
        Me.TBfus.TabIndex = 1
        Me.TBfus.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelFs11
        '
        Me.LabelFs11.AutoSize = True
        Me.LabelFs11.Location = New System.Drawing.Point(6, 62)
        Me.LabelFs11.Name = "LabelFs11"
        Me.LabelFs11.Size = New System.Drawing.Size(65, 12)
        Me.LabelFs11.TabIndex = 0
        Me.LabelFs11.Text = "三角形式："
        '
        'LabelFs12
        '
        Me.LabelFs12.AutoSize = True
        Me.LabelFs12.Location = New System.Drawing.Point(6, 93)
        Me.LabelFs12.Name = "LabelFs12"
        Me.LabelFs12.Size = New System.Drawing.Size(65, 12)
        Me.LabelFs12.TabIndex = 0
        Me.LabelFs12.Text = "指数形式："
        '
        'LabelFs10
        '
        Me.LabelFs10.AutoSize = True
        Me.LabelFs10.Location = New System.Drawing.Point(6, 26)
        Me.LabelFs10.Name = "LabelFs10"
        Me.LabelFs10.Size = New System.Drawing.Size(65, 12)
        Me.LabelFs10.TabIndex = 0
        Me.LabelFs10.Text = "一般形式："
        '
        'Tab_jsq
        '
        Me.Tab_jsq.Controls.Add(Me.TabPMain)
        Me.Tab_jsq.Controls.Add(Me.TabPShuxue)
        Me.Tab_jsq.Controls.Add(Me.TabPTongji)
        Me.Tab_jsq.Controls.Add(Me.TabPDanwei)
        Me.Tab_jsq.Controls.Add(Me.TabPShijian)
        Me.Tab_jsq.Controls.Add(Me.TabPGeshui)
        Me.Tab_jsq.Controls.Add(Me.TabPCunkuan)
        Me.Tab_jsq.Controls.Add(Me.TabPDaikuan)
        Me.Tab_jsq.Controls.Add(Me.TabPO1)
        Me.Tab_jsq.Controls.Add(Me.TabPImage)
        Me.Tab_jsq.Controls.Add(Me.TabPAbout)
        Me.Tab_jsq.Location = New System.Drawing.Point(0, 1)
        Me.Tab_jsq.Name = "Tab_jsq"
        Me.Tab_jsq.SelectedIndex = 0
        Me.Tab_jsq.Size = New System.Drawing.Size(543, 294)
        Me.Tab_jsq.TabIndex = 1
        '
        'TabPMain
        '
        Me.TabPMain.BackColor = System.Drawing.SystemColors.Control
        Me.TabPMain.Controls.Add(Me.CheckCun)
        Me.TabPMain.Controls.Add(Me.FunctionFbButton)
        Me.TabPMain.Controls.Add(Me.PrecisionUpDown)
        Me.TabPMain.Controls.Add(Me.PiButton)
        Me.TabPMain.Controls.Add(Me.ModuloButton)
        Me.TabPMain.Controls.Add(Me.ExponentButton)
        Me.TabPMain.Controls.Add(Me.Check1)
        Me.TabPMain.Controls.Add(Me.Frame2)
        Me.TabPMain.Controls.Add(Me.Frame1)
        Me.TabPMain.Controls.Add(Me.Text2)
        Me.TabPMain.Controls.Add(Me.Com_sum)
        Me.TabPMain.Controls.Add(Me.Comdeng)
        Me.TabPMain.Controls.Add(Me.FunctionFaButton)
        Me.TabPMain.Controls.Add(Me.Com_atan)
        Me.TabPMain.Controls.Add(Me.Com_acos)
        Me.TabPMain.Controls.Add(Me.Com_asin)
        Me.TabPMain.Controls.Add(Me.Com_abs)
        Me.TabPMain.Controls.Add(Me.Com_tan)
        Me.TabPMain.Controls.Add(Me.Com_cos)
        Me.TabPMain.Controls.Add(Me.Com_sin)
        Me.TabPMain.Controls.Add(Me.RandomButton)
        Me.TabPMain.Controls.Add(Me.Com_jiecheng)
        Me.TabPMain.Controls.Add(Me.Com_Sums)
        Me.TabPMain.Controls.Add(Me.NaturalLogButton)
        Me.TabPMain.Controls.Add(Me.FunctionFdButton)
        Me.TabPMain.Controls.Add(Me.MemoryAddButton)
        Me.TabPMain.Controls.Add(Me.DegreesButton)
        Me.TabPMain.Controls.Add(Me.MemoryRecallButton)
        Me.TabPMain.Controls.Add(Me.FunctionFcButton)
        Me.TabPMain.Controls.Add(Me.Com_kailifang)
        Me.TabPMain.Controls.Add(Me.FunctionManagerButton)
        Me.TabPMain.Controls.Add(Me.Com_Copy)
        Me.TabPMain.Controls.Add(Me.Com_paste)
        Me.TabPMain.Controls.Add(Me.RangeArrowButton)
        Me.TabPMain.Controls.Add(Me.MemoryWButton)
        Me.TabPMain.Controls.Add(Me.MemoryVButton)
        Me.TabPMain.Controls.Add(Me.MemoryUButton)
        Me.TabPMain.Controls.Add(Me.AnsButton)
        Me.TabPMain.Controls.Add(Me.ImaginaryUnitButton)
        Me.TabPMain.Controls.Add(Me.Com_dian)
        Me.TabPMain.Controls.Add(Me.Digit0Button)
        Me.TabPMain.Controls.Add(Me.Com_jian)
        Me.TabPMain.Controls.Add(Me.AddButton)
        Me.TabPMain.Controls.Add(Me.Digit3Button)
        Me.TabPMain.Controls.Add(Me.Digit2Button)
        Me.TabPMain.Controls.Add(Me.Digit1Button)
        Me.TabPMain.Controls.Add(Me.DivideButton)
        Me.TabPMain.Controls.Add(Me.Com_cheng)
        Me.TabPMain.Controls.Add(Me.Digit6Button)
        Me.TabPMain.Controls.Add(Me.Digit5Button)
        Me.TabPMain.Controls.Add(Me.Digit4Button)
        Me.TabPMain.Controls.Add(Me.Digit7Button)
        Me.TabPMain.Controls.Add(Me.Digit8Button)
        Me.TabPMain.Controls.Add(Me.Digit9Button)
        Me.TabPMain.Controls.Add(Me.Com_chengfang)
        Me.TabPMain.Controls.Add(Me.Com_left)
        Me.TabPMain.Controls.Add(Me.Com_right)
        Me.TabPMain.Controls.Add(Me.Com_back)
        Me.TabPMain.Controls.Add(Me.Com_ejian)
        Me.TabPMain.Controls.Add(Me.Img_Ce)
        Me.TabPMain.Controls.Add(Me.Text1)
        Me.TabPMain.Controls.Add(Me.CheckDuo)
        Me.TabPMain.Location = New System.Drawing.Point(4, 21)
        Me.TabPMain.Name = "TabPMain"
        Me.TabPMain.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPMain.Size = New System.Drawing.Size(535, 269)
        Me.TabPMain.TabIndex = 0
        Me.TabPMain.Text = "计算器"
        '
        'CheckCun
        '
        Me.CheckCun.AutoSize = True
        Me.CheckCun.Location = New System.Drawing.Point(271, 82)
        Me.CheckCun.Name = "CheckCun"
        Me.CheckCun.Size = New System.Drawing.Size(36, 16)
        Me.CheckCun.TabIndex = 161
        Me.CheckCun.Text = "存"
        Me.CheckCun.UseVisualStyleBackColor = True
        '
        'FunctionFbButton
        '
        Me.FunctionFbButton.BackgroundImage = CType(resources.GetObject("Com_Fb.BackgroundImage"), System.Drawing.Image)
        Me.FunctionFbButton.Location = New System.Drawing.Point(55, 111)
        Me.FunctionFbButton.Name = "FunctionFbButton"
        Me.FunctionFbButton.Size = New System.Drawing.Size(41, 25)
        Me.FunctionFbButton.TabIndex = 160
        Me.FunctionFbButton.TabStop = False
        '
        'PrecisionUpDown
        '
        Me.PrecisionUpDown.Location = New System.Drawing.Point(200, 113)
        Me.PrecisionUpDown.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.PrecisionUpDown.Name = "PrecisionUpDown"
        Me.PrecisionUpDown.Size = New System.Drawing.Size(34, 21)
        Me.PrecisionUpDown.TabIndex = 10
        Me.PrecisionUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PiButton
        '
        Me.PiButton.BackgroundImage = My.Resources.Resources.Pi
        Me.PiButton.Location = New System.Drawing.Point(196, 175)
        Me.PiButton.Name = "PiButton"
        Me.PiButton.Size = New System.Drawing.Size(41, 25)
        Me.PiButton.TabIndex = 104
        Me.PiButton.TabStop = False
        '
        'ModuloButton
        '
        Me.ModuloButton.BackgroundImage = My.Resources.Resources.mo
        Me.ModuloButton.Location = New System.Drawing.Point(486, 175)
        Me.ModuloButton.Name = "ModuloButton"
        Me.ModuloButton.Size = New System.Drawing.Size(41, 25)
        Me.ModuloButton.TabIndex = 158
        Me.ModuloButton.TabStop = False
        '
        'ExponentButton
        '
        Me.ExponentButton.BackgroundImage = My.Resources.Resources.Ejia
        Me.ExponentButton.Location = New System.Drawing.Point(251, 111)
        Me.ExponentButton.Name = "ExponentButton"
        Me.ExponentButton.Size = New System.Drawing.Size(41, 25)
        Me.ExponentButton.TabIndex = 157
        Me.ExponentButton.TabStop = False
        '
        'Check1
        '
        Me.Check1.AutoSize = True
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(310, 82)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(36, 16)
        Me.Check1.TabIndex = 11
        Me.Check1.Text = "↑"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Optionfu)
        Me.Frame2.Controls.Add(Me.Optionshi)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 70)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(107, 33)
        Me.Frame2.TabIndex = 98
        Me.Frame2.TabStop = False
        '
        'Optionfu
        '
        Me.Optionfu.AutoSize = True
        Me.Optionfu.BackColor = System.Drawing.SystemColors.Control
        Me.Optionfu.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optionfu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optionfu.Location = New System.Drawing.Point(56, 12)
        Me.Optionfu.Name = "Optionfu"
        Me.Optionfu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optionfu.Size = New System.Drawing.Size(47, 16)
        Me.Optionfu.TabIndex = 7
        Me.Optionfu.TabStop = True
        Me.Optionfu.Text = "复数"
        Me.Optionfu.UseVisualStyleBackColor = False
        '
        'Optionshi
        '
        Me.Optionshi.AutoSize = True
        Me.Optionshi.BackColor = System.Drawing.SystemColors.Control
        Me.Optionshi.Checked = True
        Me.Optionshi.Cursor = System.Windows.Forms.Cursors.Default
        Me.Optionshi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Optionshi.Location = New System.Drawing.Point(7, 12)
        Me.Optionshi.Name = "Optionshi"
        Me.Optionshi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Optionshi.Size = New System.Drawing.Size(47, 16)
        Me.Optionshi.TabIndex = 6
        Me.Optionshi.TabStop = True
        Me.Optionshi.Text = "实数"
        Me.Optionshi.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Option2)
        Me.Frame1.Controls.Add(Me.Option1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(119, 70)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(107, 33)
        Me.Frame1.TabIndex = 97
        Me.Frame1.TabStop = False
        '
        'Option2
        '
        Me.Option2.AutoSize = True
        Me.Option2.BackColor = System.Drawing.SystemColors.Control
        Me.Option2.Checked = True
        Me.Option2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.Location = New System.Drawing.Point(56, 12)
        Me.Option2.Name = "Option2"
        Me.Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option2.Size = New System.Drawing.Size(47, 16)
        Me.Option2.TabIndex = 9
        Me.Option2.TabStop = True
        Me.Option2.Text = "弧度"
        Me.Option2.UseVisualStyleBackColor = False
        '
        'Option1
        '
        Me.Option1.AutoSize = True
        Me.Option1.BackColor = System.Drawing.SystemColors.Control
        Me.Option1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.Location = New System.Drawing.Point(8, 12)
        Me.Option1.Name = "Option1"
        Me.Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1.Size = New System.Drawing.Size(47, 16)
        Me.Option1.TabIndex = 8
        Me.Option1.Text = "角度"
        Me.Option1.UseVisualStyleBackColor = False
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Text2.Location = New System.Drawing.Point(348, 79)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(179, 21)
        Me.Text2.TabIndex = 99
        Me.Text2.TabStop = False
        Me.Text2.Text = "0"
        Me.Text2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Com_sum
        '
        Me.Com_sum.BackgroundImage = My.Resources.Resources.Sum
        Me.Com_sum.Location = New System.Drawing.Point(8, 207)
        Me.Com_sum.Name = "Com_sum"
        Me.Com_sum.Size = New System.Drawing.Size(41, 25)
        Me.Com_sum.TabIndex = 102
        Me.Com_sum.TabStop = False
        '
        'Comdeng
        '
        Me.Comdeng.BackgroundImage = CType(resources.GetObject("Comdeng.BackgroundImage"), System.Drawing.Image)
        Me.Comdeng.Location = New System.Drawing.Point(486, 239)
        Me.Comdeng.Name = "Comdeng"
        Me.Comdeng.Size = New System.Drawing.Size(41, 25)
        Me.Comdeng.TabIndex = 103
        Me.Comdeng.TabStop = False
        '
        'FunctionFaButton
        '
        Me.FunctionFaButton.BackgroundImage = CType(resources.GetObject("Com_Fa.BackgroundImage"), System.Drawing.Image)
        Me.FunctionFaButton.Location = New System.Drawing.Point(8, 111)
        Me.FunctionFaButton.Name = "FunctionFaButton"
        Me.FunctionFaButton.Size = New System.Drawing.Size(41, 25)
        Me.FunctionFaButton.TabIndex = 105
        Me.FunctionFaButton.TabStop = False
        '
        'Com_atan
        '
        Me.Com_atan.BackgroundImage = My.Resources.Resources.Atan
        Me.Com_atan.Location = New System.Drawing.Point(55, 207)
        Me.Com_atan.Name = "Com_atan"
        Me.Com_atan.Size = New System.Drawing.Size(41, 25)
        Me.Com_atan.TabIndex = 106
        Me.Com_atan.TabStop = False
        '
        'Com_acos
        '
        Me.Com_acos.BackgroundImage = My.Resources.Resources.Acos
        Me.Com_acos.Location = New System.Drawing.Point(55, 175)
        Me.Com_acos.Name = "Com_acos"
        Me.Com_acos.Size = New System.Drawing.Size(41, 25)
        Me.Com_acos.TabIndex = 107
        Me.Com_acos.TabStop = False
        '
        'Com_asin
        '
        Me.Com_asin.BackgroundImage = My.Resources.Resources.Asin
        Me.Com_asin.Location = New System.Drawing.Point(55, 143)
        Me.Com_asin.Name = "Com_asin"
        Me.Com_asin.Size = New System.Drawing.Size(41, 25)
        Me.Com_asin.TabIndex = 108
        Me.Com_asin.TabStop = False
        '
        'Com_abs
        '
        Me.Com_abs.BackgroundImage = My.Resources.Resources.Abs
        Me.Com_abs.Location = New System.Drawing.Point(149, 143)
        Me.Com_abs.Name = "Com_abs"
        Me.Com_abs.Size = New System.Drawing.Size(41, 25)
        InitializeMathStatisticsUnitTabs()
        InitializeDateMoneyTabs()
        InitializeToolTabs()
    End Sub

End Class
