' Declares the controls and shared working state of a tabbed calculator window; these declarations
' hold no logic of their own. Tab pages, group boxes, radio buttons, text boxes, buttons and a
' list box make up the layout, and a color dialog, a save-file dialog and a background worker sit
' beside them as helpers without a visible area. The fields below the controls keep values of type
' fushu, strings, numbers, a date and a Graphics object, which any member of the class can read
' and change between events.
Imports System.Math
Imports System.Threading.Thread
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class CalculatorForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring controls WithEvents lets methods attach to their events with a Handles clause
    ''' instead of AddHandler calls.
    ''' </summary>
    Friend WithEvents TabPTongji As System.Windows.Forms.TabPage
    Friend WithEvents GroupJD As System.Windows.Forms.GroupBox
    Friend WithEvents Button_jiao2 As System.Windows.Forms.Button
    Friend WithEvents Button_jiao1 As System.Windows.Forms.Button
    Friend WithEvents Text_jz As System.Windows.Forms.TextBox
    Friend WithEvents Button_fu2 As System.Windows.Forms.Button
    Friend WithEvents Button_fu1 As System.Windows.Forms.Button
    Friend WithEvents Button_fu As System.Windows.Forms.Button
    Friend WithEvents TabPDanwei As System.Windows.Forms.TabPage
    Friend WithEvents TextStdDeviation As System.Windows.Forms.TextBox
    Friend WithEvents TextMeanDeviation As System.Windows.Forms.TextBox
    Friend WithEvents TextGeometricMean As System.Windows.Forms.TextBox
    Friend WithEvents TextHarmonicMean As System.Windows.Forms.TextBox
    Friend WithEvents TextSquareMean As System.Windows.Forms.TextBox
    Friend WithEvents TextMean As System.Windows.Forms.TextBox
    Friend WithEvents TextSquareSum As System.Windows.Forms.TextBox
    Friend WithEvents TextTJZH As System.Windows.Forms.TextBox
    Friend WithEvents RadioTJBZC As System.Windows.Forms.RadioButton
    Friend WithEvents RadioTJPJC As System.Windows.Forms.RadioButton
    Friend WithEvents RadioGeometricMean As System.Windows.Forms.RadioButton
    Friend WithEvents RadioHarmonicMean As System.Windows.Forms.RadioButton
    Friend WithEvents RadioTJJFZ As System.Windows.Forms.RadioButton
    Friend WithEvents RadioMean As System.Windows.Forms.RadioButton
    Friend WithEvents RadioTJPFH As System.Windows.Forms.RadioButton
    Friend WithEvents RadioTJZH As System.Windows.Forms.RadioButton
    Friend WithEvents TextTJ As System.Windows.Forms.TextBox
    Friend WithEvents Buttonclear As System.Windows.Forms.Button
    Friend WithEvents Buttonshan As System.Windows.Forms.Button
    Friend WithEvents ListTJ As System.Windows.Forms.ListBox
    Friend WithEvents TextMinimum As System.Windows.Forms.TextBox
    Friend WithEvents TextMaximum As System.Windows.Forms.TextBox
    Friend WithEvents RadioTJZXZ As System.Windows.Forms.RadioButton
    Friend WithEvents RadioTJZDZ As System.Windows.Forms.RadioButton
    Friend WithEvents Button_TjCopy As System.Windows.Forms.Button
    Friend WithEvents TabPShijian As System.Windows.Forms.TabPage
    Friend WithEvents TabPGeshui As System.Windows.Forms.TabPage
    Friend WithEvents TabPCunkuan As System.Windows.Forms.TabPage
    Friend WithEvents TabPDaikuan As System.Windows.Forms.TabPage
    Friend WithEvents TabPAbout As System.Windows.Forms.TabPage
    Friend WithEvents ForceRadio As System.Windows.Forms.RadioButton
    Friend WithEvents HeatRadio As System.Windows.Forms.RadioButton
    Friend WithEvents PressureRadio As System.Windows.Forms.RadioButton
    Friend WithEvents RBwen As System.Windows.Forms.RadioButton
    Friend WithEvents MassRadio As System.Windows.Forms.RadioButton
    Friend WithEvents VolumeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents RBmian As System.Windows.Forms.RadioButton
    Friend WithEvents RBchang As System.Windows.Forms.RadioButton
    Friend WithEvents GroupZH As System.Windows.Forms.GroupBox
    Friend WithEvents ComboZH2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextHanX As TextBox
    Friend WithEvents ButtonHanC As Button
    Friend WithEvents ButtonHanS As Button
    Friend WithEvents ButtonHanTX As Button
    Friend WithEvents ButtonHanZB As Button
    Friend WithEvents TextHanSX As TextBox
    Friend WithEvents LabelHanS As Label
    Friend WithEvents LabelHanX As Label
    Friend WithEvents TextHanX2 As TextBox
    Friend WithEvents TextHanX1 As TextBox
    Friend WithEvents CheckCun As CheckBox
    Friend WithEvents ButtonHanColor As Button
    Friend WithEvents ColorHan As ColorDialog
    Friend WithEvents LabelHanY As Label
    Friend WithEvents TextHanY2 As TextBox
    Friend WithEvents TextHanY1 As TextBox
    Friend WithEvents TextHanSY As TextBox
    Friend WithEvents CheckHan As CheckBox
    Friend WithEvents LabelHanColor As Label
    Friend WithEvents SaveFile As SaveFileDialog
    Friend WithEvents ButtonHanZai As Button
    Friend WithEvents ButtonClearBds As Button
    Friend WithEvents ButtonT2 As Button
    Friend WithEvents ButtonT1 As Button
    Friend WithEvents ButtonWeek As Button
    ''' <summary>
    ''' A BackgroundWorker raises DoWork on a thread-pool thread, so code there must not touch these
    ''' controls directly and should report through ProgressChanged or RunWorkerCompleted instead.
    ''' </summary>
    Friend WithEvents BgWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents CheckDuo As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonJinC As System.Windows.Forms.Button

    ''' <summary>
    ''' In Visual Basic one As clause types every name in the list, so all four memory slots are
    ''' fushu.
    ''' </summary>
    Private MemoryU, MemoryV, MemoryW, MemoryValue As fushu
    Dim _expression As String
    Dim _baseValue As String
    Dim _baseValueA As String
    Dim jinzhiming As String
    Private _answer As fushu
    ''' <summary>
    ''' Public on a Friend class still keeps this field visible only within the same assembly.
    ''' </summary>
    Public Expression As String
    ''' <summary>
    ''' The two names here take different types: MaxBracketDepth is Integer and _average is Double.
    ''' </summary>
    Dim MaxBracketDepth As Integer, _average As Double
    Dim _index As Integer
    ''' <summary>
    ''' Because Visual Basic names ignore case, the fields max and min hide the Max and Min
    ''' functions imported from System.Math, so those functions must be called as Math.Max and
    ''' Math.Min inside this class.
    ''' </summary>
    Dim max As Double
    Dim min As Double
    Dim temp As String
    ''' <summary>
    ''' Both factors are Double and start at zero until assigned.
    ''' </summary>
    Dim Factor1, Factor2 As Double
    ''' <summary>
    ''' Both names are String and hold Nothing until assigned.
    ''' </summary>
    Dim tong1, tong2 As String
    Dim datei As String
    ''' <summary>
    ''' Holds the default Date value until a method assigns it.
    ''' </summary>
    Dim _maturityDate As Date
    ''' <summary>
    ''' Dim at class level makes this field Private.
    ''' </summary>
    Private _graphics As Graphics

End Class
