Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form
    Public WithEvents NaturalLogButton As System.Windows.Forms.PictureBox
    Public WithEvents FunctionFdButton As System.Windows.Forms.PictureBox
    Public WithEvents MemoryAddButton As System.Windows.Forms.PictureBox
    Public WithEvents DegreesButton As System.Windows.Forms.PictureBox
    Public WithEvents MemoryRecallButton As System.Windows.Forms.PictureBox
    Public WithEvents FunctionFcButton As System.Windows.Forms.PictureBox
    Public WithEvents Com_kailifang As System.Windows.Forms.PictureBox
    Public WithEvents FunctionManagerButton As System.Windows.Forms.PictureBox
    Public WithEvents Com_paste As System.Windows.Forms.PictureBox
    Public WithEvents RangeArrowButton As System.Windows.Forms.PictureBox
    Public WithEvents MemoryWButton As System.Windows.Forms.PictureBox
    Public WithEvents MemoryVButton As System.Windows.Forms.PictureBox
    Public WithEvents MemoryUButton As System.Windows.Forms.PictureBox
    Public WithEvents AnsButton As System.Windows.Forms.PictureBox
    Public WithEvents ImaginaryUnitButton As System.Windows.Forms.PictureBox
    Public WithEvents Com_dian As System.Windows.Forms.PictureBox
    Public WithEvents Digit0Button As System.Windows.Forms.PictureBox
    Public WithEvents Com_jian As System.Windows.Forms.PictureBox
    Public WithEvents AddButton As System.Windows.Forms.PictureBox
    Public WithEvents Digit3Button As System.Windows.Forms.PictureBox
    Public WithEvents Digit2Button As System.Windows.Forms.PictureBox
    Public WithEvents Digit1Button As System.Windows.Forms.PictureBox
    Public WithEvents DivideButton As System.Windows.Forms.PictureBox
    Public WithEvents Com_cheng As System.Windows.Forms.PictureBox
    Public WithEvents Digit6Button As System.Windows.Forms.PictureBox
    Public WithEvents Digit5Button As System.Windows.Forms.PictureBox
    Public WithEvents Digit4Button As System.Windows.Forms.PictureBox
    Public WithEvents Digit7Button As System.Windows.Forms.PictureBox
    Public WithEvents Digit8Button As System.Windows.Forms.PictureBox
    Public WithEvents Digit9Button As System.Windows.Forms.PictureBox
    Public WithEvents Com_chengfang As System.Windows.Forms.PictureBox
End Class
