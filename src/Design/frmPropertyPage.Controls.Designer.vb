Namespace Design
Partial Public Class frmPropertyPage
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdCaptionBackFillStartColor As Button

    Public WithEvents Label110 As Label

    Friend WithEvents Label105 As Label

    Friend WithEvents vscCaptionShadowWidth As NumericUpDown

    Friend WithEvents GroupBox8 As GroupBox

    Friend WithEvents Label114 As Label

    Friend WithEvents vscCaptionBorderColorAlpha As NumericUpDown

    Public WithEvents cmdCaptionBorderColor As Button

    Public WithEvents Label106 As Label

    Friend WithEvents Label107 As Label

    Friend WithEvents vscCaptionBorderWidth As NumericUpDown

    Friend WithEvents cmbCaptionStyle As ComboBox

    Public WithEvents Label122 As Label

    Public WithEvents cmdCaptionColor As Button

    Friend WithEvents Label33 As Label

    Friend WithEvents lstCaptionCollection As ListBox

    Friend WithEvents cmdCaptionRemove As Button

    Friend WithEvents cmbEffect As ComboBox

    Public WithEvents Label129 As Label

    Friend WithEvents GroupBox5 As GroupBox

    Friend WithEvents cmbBackGradientMode As ComboBox

    Public WithEvents Label89 As Label

    Public WithEvents cmdBackPicture As Button

    Public WithEvents cmdBackFillEndColor As Button

    Public WithEvents Label90 As Label

    Public WithEvents cmdBackFillStartColor As Button

    Public WithEvents Label91 As Label

    Public WithEvents cmbGraphicSmooth As ComboBox

    Public WithEvents Label34 As Label

    Public WithEvents Frame1 As GroupBox

    Friend WithEvents cmbBorderMode As ComboBox

    Public WithEvents Label93 As Label

    Friend WithEvents cmbBorderShape As ComboBox

    Public WithEvents Label92 As Label

    Friend WithEvents cmbBorderGradientMode As ComboBox

    Public WithEvents Label9 As Label

    Friend WithEvents vscBorderWidth As NumericUpDown

    Friend WithEvents vscInLineWidth As NumericUpDown

    Friend WithEvents vscOutLineWidth As NumericUpDown

    Public WithEvents cmdBorderColor As Button

    Public WithEvents cmdBorderShadow As Button

    Public WithEvents cmdBorderLight As Button

    Public WithEvents cmbInlineStyle As ComboBox

    Public WithEvents cmbOutLineStyle As ComboBox

    Public WithEvents Label4 As Label

    Public WithEvents Label3 As Label

    Public WithEvents Label1 As Label

    Public WithEvents Label2 As Label

    Public WithEvents Label8 As Label

    Public WithEvents Label7 As Label

    Public WithEvents Label6 As Label

    Public WithEvents Label5 As Label

    Public WithEvents Label35 As Label

    Public WithEvents cmbDecimalShape As ComboBox

    Public WithEvents Label36 As Label

    Friend WithEvents Label38 As Label

    Friend WithEvents vscOffColorAlpha As NumericUpDown

    Friend WithEvents Label37 As Label

    Friend WithEvents vscOnColorAlpha As NumericUpDown

    Friend WithEvents cmdCancel As Button

    Public WithEvents cmdOK As Button

    Friend WithEvents chkBackTransparent As CheckBox

    Friend WithEvents cmbCaptionBorderStyle As ComboBox

    Public WithEvents Label40 As Label

    Friend WithEvents cmdCaptionAdd As Button
End Class
End Namespace
