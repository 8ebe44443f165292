Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBfus As System.Windows.Forms.TextBox
    Friend WithEvents LabelFs10 As System.Windows.Forms.Label
    Friend WithEvents LabelFs13 As System.Windows.Forms.Label
    Friend WithEvents LabelFs02 As System.Windows.Forms.Label
    Friend WithEvents ComplexArgumentBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ComplexArgumentBox As System.Windows.Forms.TextBox
    Friend WithEvents ComplexImaginaryBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelFs03 As System.Windows.Forms.Label
    Friend WithEvents LabelFs01 As System.Windows.Forms.Label
    Friend WithEvents TBfur As System.Windows.Forms.TextBox
    Friend WithEvents LabelFs11 As System.Windows.Forms.Label
    Friend WithEvents LabelFs06 As System.Windows.Forms.Label
    Friend WithEvents LabelFs05 As System.Windows.Forms.Label
    Friend WithEvents LabelFs04 As System.Windows.Forms.Label
    Friend WithEvents LabelFs07 As System.Windows.Forms.Label
    Friend WithEvents LabelFs08 As System.Windows.Forms.Label
    Friend WithEvents ComplexArgumentBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TBfur1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelFs12 As System.Windows.Forms.Label
    Friend WithEvents LabelFs09 As System.Windows.Forms.Label
    Friend WithEvents PiCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Tab_jsq As System.Windows.Forms.TabControl
    Friend WithEvents TabPShuxue As System.Windows.Forms.TabPage
    Friend WithEvents GroupFushu As System.Windows.Forms.GroupBox
    Friend WithEvents TabPMain As System.Windows.Forms.TabPage
    Friend WithEvents PrecisionUpDown As System.Windows.Forms.NumericUpDown
    Public WithEvents ModuloButton As System.Windows.Forms.PictureBox
    Public WithEvents ExponentButton As System.Windows.Forms.PictureBox
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents Optionfu As System.Windows.Forms.RadioButton
    Public WithEvents Optionshi As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Option2 As System.Windows.Forms.RadioButton
    Public WithEvents Option1 As System.Windows.Forms.RadioButton
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents Com_sum As System.Windows.Forms.PictureBox
    Public WithEvents Comdeng As System.Windows.Forms.PictureBox
    Public WithEvents PiButton As System.Windows.Forms.PictureBox
    Public WithEvents FunctionFaButton As System.Windows.Forms.PictureBox
    Public WithEvents Com_atan As System.Windows.Forms.PictureBox
    Public WithEvents Com_acos As System.Windows.Forms.PictureBox
    Public WithEvents Com_asin As System.Windows.Forms.PictureBox
    Public WithEvents Com_abs As System.Windows.Forms.PictureBox
    Public WithEvents Com_tan As System.Windows.Forms.PictureBox
    Public WithEvents Com_cos As System.Windows.Forms.PictureBox
    Public WithEvents Com_sin As System.Windows.Forms.PictureBox
    Public WithEvents RandomButton As System.Windows.Forms.PictureBox
    Public WithEvents Com_jiecheng As System.Windows.Forms.PictureBox
    Public WithEvents Com_Sums As System.Windows.Forms.PictureBox

End Class
