' Declares the form's picture boxes, text boxes, group box, radio buttons and label as public
' WithEvents fields, so Handles clauses in the class can bind to their events.
Partial Class CalculatorForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field stays Nothing until a control is assigned, and assigning a new control moves any
    ''' Handles bindings to it.
    ''' </summary>
    Public WithEvents Com_left As System.Windows.Forms.PictureBox
    Public WithEvents Com_right As System.Windows.Forms.PictureBox
    Public WithEvents Com_back As System.Windows.Forms.PictureBox
    Public WithEvents Com_ejian As System.Windows.Forms.PictureBox
    Public WithEvents Img_Ce As System.Windows.Forms.PictureBox
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents GroupJZ As System.Windows.Forms.GroupBox
    Public WithEvents Radio_jz2 As System.Windows.Forms.RadioButton
    Public WithEvents Radio_jz8 As System.Windows.Forms.RadioButton
    Public WithEvents Radio_jz10 As System.Windows.Forms.RadioButton
    Public WithEvents Radio_jz16 As System.Windows.Forms.RadioButton
    Public WithEvents Com_Copy As System.Windows.Forms.PictureBox
    Public WithEvents Text_jiao0 As System.Windows.Forms.TextBox
    Public WithEvents LabelJD04 As System.Windows.Forms.Label

End Class
