Option Strict Off
Option Explicit On 

Imports System.Runtime.InteropServices

<ComponentModel.Designer(GetType(Design.NumberLedDesigner)), _
ComponentModel.Editor(GetType(Design.NumberLedComponentEditor), GetType(ComponentModel.ComponentEditor)), _
ComponentModel.LicenseProvider(GetType(PRIDENEXLicenseProvider)), _
ComponentModel.DefaultProperty("Value")> _
Partial Public Class NumberLed
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer

    Dim m_Image As System.Drawing.Bitmap
    Dim mi_StaticImage As System.Drawing.Bitmap
    Dim mi_Leds() As LED
    Dim mi_Segs() As LEDSEGMENT
    Dim mi_PlusSeg As LEDSEGMENT

    ''' <summary>
    ''' Raster operation code for a plain source-to-destination copy, as passed to BitBlt.
    ''' </summary>
    Private Const SRCCOPY As Integer = &HCC0020

    ''' <summary>
    ''' SetLastError lets Marshal.GetLastWin32Error report why a failed copy returned False.
    ''' </summary>
    <DllImport("GDI32.DLL", EntryPoint:="BitBlt", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function BitBlt(ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
    End Function

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Validate throws a LicenseException when no valid licence is granted, so construction
        ' stops before any setup. The licence it returns is kept until Dispose.
        _license = ComponentModel.LicenseManager.Validate(GetType(NumberLed), Me)
        Call CstCtrl_Init()
    End Sub

    'Disposes the object and marks the license as released
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            Call CstCtrl_Terminate()
            If Not (components Is Nothing) Then components.Dispose()
        End If
        ' The licence is released on both dispose paths, including the finalizer path where
        ' disposing is False.
        If Not _license Is Nothing Then
            _license.Dispose()
            _license = Nothing
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'cstNumberLed
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "cstNumberLed"
        Me.ResumeLayout(False)

    End Sub

    Dim _license As System.ComponentModel.License = Nothing

    'Show AboutBox
    Public Sub cstShowAbout()
        frmAbout.DefInstance.ShowDialog()
    End Sub

    Public Sub cstRedraw()
        Call DrawGraph()
    End Sub

    ''' <summary>
    ''' Rebuilds only the lit digits and the effect, on top of the static image kept from the
    ''' last full draw. Use it after changing Value or AlphaText alone. Changes to the
    ''' background, captions, layout or off colour need cstRedraw, because the static image
    ''' still holds the old ones.
    ''' </summary>
    Public Sub cstRedrawDynamic()
        On Error Resume Next
        Dim objGraph As Graphics
        If (m_Image Is Nothing) Then Exit Sub
        If (mi_StaticImage Is Nothing) Then Exit Sub

        objGraph = Graphics.FromImage(m_Image)
        Call SetGraphicSmooth(objGraph, True)
        objGraph.DrawImage(mi_StaticImage, 0, 0)
        Call DrawLedsOn(objGraph)
        If (m_Effect > 0) Then Call DrawBackGlassEffect(objGraph)
        objGraph.Dispose()
        objGraph = Nothing

        objGraph = Me.CreateGraphics
        objGraph.DrawImage(m_Image, 0, 0)
        objGraph.Dispose()
        objGraph = Nothing
    End Sub

    Const m_def_BackTransparent = False
    Dim m_BackTransparent As Boolean
    <ComponentModel.DefaultValue(m_def_BackTransparent)> Public Property BackTransparent() As Boolean
        Get
            Return m_BackTransparent
        End Get
        Set(ByVal Value As Boolean)
            If (m_BackTransparent = Value) Then Exit Property
            m_BackTransparent = Value
            If (m_BackTransparent) Then
                Me.BackColor = Color.Transparent
            Else
                Me.BackColor = SystemColors.Control
            End If
            Me.Refresh()
        End Set
    End Property

    Const m_def_GraphicSmooth = 2
    Dim m_GraphicSmooth As Integer
    <ComponentModel.DefaultValue(m_def_GraphicSmooth)> Public Property GraphicSmooth() As Integer
        Get
            Return m_GraphicSmooth
        End Get
        Set(ByVal Value As Integer)
            If (m_GraphicSmooth = Value) Then Exit Property
            ' Out-of-range values are ignored without an error, and the previous setting
            ' stays. The other numeric properties follow the same rule with their own limits.
            If (Value < 0) Or (Value > 2) Then Exit Property
            m_GraphicSmooth = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Const m_def_Effect = 0
    Dim m_Effect As Integer
    <ComponentModel.DefaultValue(m_def_Effect)> Public Property Effect() As Integer
        Get
            Return m_Effect
        End Get
        Set(ByVal Value As Integer)
            If (m_Effect = Value) Then Exit Property
            If (Value < 0) Or (Value > 1) Then Exit Property
            m_Effect = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Const m_def_AutoRedraw = True
    Dim m_AutoRedraw As Boolean
    <ComponentModel.DefaultValue(m_def_AutoRedraw)> Public Property AutoRedraw() As Boolean
        Get
            Return m_AutoRedraw
        End Get
        Set(ByVal Value As Boolean)
            If (Value = m_AutoRedraw) Then Exit Property
            m_AutoRedraw = Value
            ' Turning AutoRedraw off does not repaint. Turning it on repaints once to show
            ' changes made while it was off.
            If (Value = True) Then Call Me.Refresh()
        End Set
    End Property

    Const m_def_BorderGradientMode = 4
    Dim m_BorderGradientMode As Integer
    <ComponentModel.DefaultValue(m_def_BorderGradientMode)> Public Property BorderGradientMode() As Integer
        Get
            Return m_BorderGradientMode
        End Get
        Set(ByVal Value As Integer)
            If (m_BorderGradientMode = Value) Then Exit Property
            If (Value < 0) Or (Value > 7) Then Exit Property
            m_BorderGradientMode = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Const m_def_BorderShape = 0
    Dim m_BorderShape As Integer
    <ComponentModel.DefaultValue(m_def_BorderShape)> Public Property BorderShape() As Integer
        Get
            Return m_BorderShape
        End Get
        Set(ByVal Value As Integer)
            If (Value = m_BorderShape) Then Exit Property
            If (Value < 0) Or (Value > 2) Then Exit Property
            m_BorderShape = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Const m_def_BorderMode = 2
    Dim m_BorderMode As Integer
    <ComponentModel.DefaultValue(m_def_BorderMode)> Public Property BorderMode() As Integer
        Get
            Return m_BorderMode
        End Get
        Set(ByVal Value As Integer)
            If (m_BorderMode = Value) Then Exit Property
            If (Value < 0) Or (Value > 2) Then Exit Property
            m_BorderMode = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' Color is a structure and cannot be a Const, so the colour defaults are instance fields.
    ''' </summary>
    Dim m_def_BorderColor As Color = Color.DarkGray
    Dim m_BorderColor As Color
    Public Property BorderColor() As Color
        Get
            Return m_BorderColor
        End Get
        Set(ByVal Value As Color)
            If (m_BorderColor = Value) Then Exit Property
            m_BorderColor = Value
            If (m_AutoRedraw) Then Call Me.Refresh()
        End Set
    End Property

    Dim m_def_BorderLight As Color = Color.LightGray
    Dim m_BorderLight As Color
    Public Property BorderLight() As Color
        Get
            Return m_BorderLight
        End Get
        Set(ByVal Value As Color)
            If (m_BorderLight = Value) Then Exit Property
            m_BorderLight = Value
            If (m_AutoRedraw) Then Call Me.Refresh()
        End Set
    End Property

    Dim m_def_BorderShadow As Color = Color.Black
    Dim m_BorderShadow As Color
    Public Property BorderShadow() As Color
        Get
            Return m_BorderShadow
        End Get
        Set(ByVal Value As Color)
            If (m_BorderShadow = Value) Then Exit Property
            m_BorderShadow = Value
            If (m_AutoRedraw) Then Call Me.Refresh()
        End Set
    End Property

    Const m_def_BorderWidth = 0
    Dim m_BorderWidth As Integer
    <ComponentModel.DefaultValue(m_def_BorderWidth)> Public Property BorderWidth() As Integer
        Get
            Return m_BorderWidth
        End Get
        Set(ByVal Value As Integer)
            If (m_BorderWidth = Value) Then Exit Property
            If (Value < 0) Or (Value > 1000) Then Exit Property
            m_BorderWidth = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Const m_def_OutLineStyle = 1
    Dim m_OutLineStyle As Integer
    <ComponentModel.DefaultValue(m_def_OutLineStyle)> Public Property OutLineStyle() As Integer
        Get
            Return m_OutLineStyle
        End Get
        Set(ByVal Value As Integer)
            If (m_OutLineStyle = Value) Then Exit Property
            If (Value < 1) Or (Value > 2) Then Exit Property
            m_OutLineStyle = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Const m_def_InLineStyle = 2
    Dim m_InLineStyle As Integer
    <ComponentModel.DefaultValue(m_def_InLineStyle)> Public Property InLineStyle() As Integer
        Get
            Return Me.m_InLineStyle
        End Get
        Set(ByVal Value As Integer)
            If (m_InLineStyle = Value) Then Exit Property
            If (Value < 1) Or (Value > 2) Then Exit Property
            m_InLineStyle = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Const m_def_OutLineWidth = 12
    Dim m_OutLineWidth As Integer
    <ComponentModel.DefaultValue(m_def_OutLineWidth)> Public Property OutLineWidth() As Integer
        Get
            Return m_OutLineWidth
        End Get
        Set(ByVal Value As Integer)
            If (m_OutLineWidth = Value) Then Exit Property
            If (Value < 0) Or (Value > 1000) Then Exit Property
            m_OutLineWidth = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Const m_def_InLineWidth = 8
    Dim m_InLineWidth As Integer
    <ComponentModel.DefaultValue(m_def_InLineWidth)> Public Property InLineWidth() As Integer
        Get
            Return m_InLineWidth
        End Get
        Set(ByVal Value As Integer)
            If (m_InLineWidth = Value) Then Exit Property
            If (Value < 0) Or (Value > 1000) Then Exit Property
            m_InLineWidth = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Public Overrides Property BackColor() As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(ByVal Value As Color)
            MyBase.BackColor() = Value
        End Set
    End Property

    ''' <summary>
    ''' These shadow the inherited members instead of overriding them. The property grid hides
    ''' them, reads return Nothing, and writes are ignored. Code using a Control reference still
    ''' reaches the base property.
    ''' </summary>
    <ComponentModel.Browsable(False)> Public Overloads Property BackgroundImage() As System.Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal Value As System.Drawing.Image)
        End Set
    End Property

    <ComponentModel.Browsable(False)> Public Overloads Property ForeColor() As System.Drawing.Color
        Get
            Return Nothing
        End Get
        Set(ByVal Value As System.Drawing.Color)
        End Set
    End Property

    <ComponentModel.Browsable(False)> Public Overloads Property Font() As Font
        Get
            Return Nothing
        End Get
        Set(ByVal Value As Font)
        End Set
    End Property

    ''' <summary>
    ''' Returns the internal composite buffer itself. It changes on every redraw and is disposed
    ''' with the control.
    ''' </summary>
    <ComponentModel.Browsable(False)> Public Overloads ReadOnly Property Image() As Image
        Get
            Return m_Image
        End Get
    End Property

    Dim m_BackPicture As Image
    <ComponentModel.DefaultValue(CType(Nothing, String)), ComponentModel.Browsable(True)> Public Overloads Property BackPicture() As Image
        Get
            Return Me.m_BackPicture
        End Get
        Set(ByVal Value As Image)
            m_BackPicture = Value
            If (m_AutoRedraw) Then Call Me.Refresh()
        End Set
    End Property

    Dim m_def_BackFillStartColor As Color = Color.Gray
    Dim m_BackFillStartColor As Color
    Public Property BackFillStartColor() As Color
        Get
            Return m_BackFillStartColor
        End Get
        Set(ByVal Value As Color)
            If (m_BackFillStartColor = Value) Then Exit Property
            m_BackFillStartColor = Value
            If (m_AutoRedraw) Then Call Me.Refresh()
        End Set
    End Property

    Dim m_def_BackFillEndColor As Color = Color.Black
    Dim m_BackFillEndColor As Color
    Public Property BackFillEndColor() As Color
        Get
            Return m_BackFillEndColor
        End Get
        Set(ByVal Value As Color)
            If (m_BackFillEndColor = Value) Then Exit Property
            m_BackFillEndColor = Value
            If (m_AutoRedraw) Then Call Me.Refresh()
        End Set
    End Property

    Const m_def_BackGradientMode = 4
    Dim m_BackGradientMode As Integer
    <ComponentModel.DefaultValue(m_def_BackGradientMode)> Public Property BackGradientMode() As Integer
        Get
            Return m_BackGradientMode
        End Get
        Set(ByVal Value As Integer)
            If (m_BackGradientMode = Value) Then Exit Property
            If (Value < 0) Or (Value > 7) Then Exit Property
            m_BackGradientMode = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_LedOnColor As Color = Color.Yellow
    Public Property LedOnColor() As Color
        Get
            Return m_LedOnColor
        End Get
        Set(ByVal Value As Color)
            If (m_LedOnColor = Value) Then Exit Property
            m_LedOnColor = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_LedOffColor As Color = Color.Blue
    Public Property LedOffColor() As Color
        Get
            Return m_LedOffColor
        End Get
        Set(ByVal Value As Color)
            If (m_LedOffColor = Value) Then Exit Property
            m_LedOffColor = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_LedType As Integer = 1
    <ComponentModel.DefaultValue(1)> Property LedType() As Integer
        Get
            LedType = m_LedType
        End Get
        Set(ByVal Value As Integer)
            If (m_LedType = Value) Then Exit Property
            If (Value < 0) Or (Value > 2) Then Exit Property
            m_LedType = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_Mode As Integer = 1
    <ComponentModel.DefaultValue(1)> Property Mode() As Integer
        Get
            Mode = m_Mode
        End Get
        Set(ByVal Value As Integer)
            If (m_Mode = Value) Then Exit Property
            If (Value < 0) Or (Value > 1) Then Exit Property
            m_Mode = Value
            ' Mode changes the layout only when the sign slot is in use, because LocateLed
            ' reserves that slot in numeric mode only.
            If (m_PlusMinusMode = 2) Then Call LocateLed()
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_LeadingZeros As Boolean = False
    <ComponentModel.DefaultValue(False)> Property LeadingZeros() As Boolean
        Get
            LeadingZeros = m_LeadingZeros
        End Get
        Set(ByVal Value As Boolean)
            If (m_LeadingZeros = Value) Then Exit Property
            m_LeadingZeros = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_PlusMinusMode As Integer = 0
    <ComponentModel.DefaultValue(0)> Property PlusMinusMode() As Integer
        Get
            PlusMinusMode = m_PlusMinusMode
        End Get
        Set(ByVal Value As Integer)
            If (m_PlusMinusMode = Value) Then Exit Property
            If (Value < 0) Or (Value > 2) Then Exit Property
            m_PlusMinusMode = Value
            Call LocateLed()
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_AdjustMode As Integer = 1
    <ComponentModel.DefaultValue(1)> Property AdjustMode() As Integer
        Get
            AdjustMode = m_AdjustMode
        End Get
        Set(ByVal Value As Integer)
            If (Value < 0) Or (Value > 1) Then Exit Property
            If (m_AdjustMode = Value) Then Exit Property
            m_AdjustMode = Value
            Call LocateLed()
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_ItalicAngle As Integer = 90
    <ComponentModel.DefaultValue(90)> Property ItalicAngle() As Integer
        Get
            ItalicAngle = m_ItalicAngle
        End Get
        Set(ByVal Value As Integer)
            If (m_ItalicAngle = Value) Then Exit Property
            If (Value < 70) Or (Value > 110) Then Exit Property
            m_ItalicAngle = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_LedHeight As Integer = 50
    <ComponentModel.DefaultValue(50)> Property LedHeight() As Integer
        Get
            LedHeight = m_LedHeight
        End Get
        Set(ByVal Value As Integer)
            If (m_LedHeight = Value) Then Exit Property
            If (Value < 1) Or (Value > 10000) Then Exit Property
            ' With AdjustMode 0, LocateLed replaces this value with the fitted height at once.
            ' LedWidth behaves the same way.
            m_LedHeight = Value
            Call LocateLed()
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_LedWidth As Integer = 30
    <ComponentModel.DefaultValue(30)> Property LedWidth() As Integer
        Get
            LedWidth = m_LedWidth
        End Get
        Set(ByVal Value As Integer)
            If (m_LedWidth = Value) Then Exit Property
            If (Value < 1) Or (Value > 10000) Then Exit Property
            m_LedWidth = Value
            Call LocateLed()
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_LedX As Integer = 20
    <ComponentModel.DefaultValue(20)> Property LedX() As Integer
        Get
            LedX = m_LedX
        End Get
        Set(ByVal Value As Integer)
            If (m_LedX = Value) Then Exit Property
            If (Value < 0) Or (Value > 10000) Then Exit Property
            m_LedX = Value
            Call LocateLed()
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_LedY As Integer = 20
    <ComponentModel.DefaultValue(20)> Property LedY() As Integer
        Get
            LedY = m_LedY
        End Get
        Set(ByVal Value As Integer)
            If (m_LedY = Value) Then Exit Property
            If (Value < 0) Or (Value > 10000) Then Exit Property
            m_LedY = Value
            Call LocateLed()
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_SegmentWidth As Integer = 4
    <ComponentModel.DefaultValue(4)> Property SegmentWidth() As Integer
        Get
            SegmentWidth = m_SegmentWidth
        End Get
        Set(ByVal Value As Integer)
            If (m_SegmentWidth = Value) Then Exit Property
            If (Value < 1) Or (Value > 200) Then Exit Property
            m_SegmentWidth = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_InSegmentWidth As Integer = 4
    <ComponentModel.DefaultValue(4)> Property InSegmentWidth() As Integer
        Get
            InSegmentWidth = m_InSegmentWidth
        End Get
        Set(ByVal Value As Integer)
            If (m_InSegmentWidth = Value) Then Exit Property
            If (Value < 1) Or (Value > 200) Then Exit Property
            m_InSegmentWidth = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_SegmentSeparation As Integer = 1
    <ComponentModel.DefaultValue(1)> Property SegmentSeparation() As Integer
        Get
            SegmentSeparation = m_SegmentSeparation
        End Get
        Set(ByVal Value As Integer)
            If (m_SegmentSeparation = Value) Then Exit Property
            If (Value < 1) Or (Value > 100) Then Exit Property
            m_SegmentSeparation = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_DecimalShape As Integer = 0
    <ComponentModel.DefaultValue(0)> Property DecimalShape() As Integer
        Get
            Return m_DecimalShape
        End Get
        Set(ByVal Value As Integer)
            If (m_DecimalShape = Value) Then Exit Property
            If (Value < 0) Or (Value > 1) Then Exit Property
            m_DecimalShape = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_DecimalSize As Integer = 4
    <ComponentModel.DefaultValue(4)> Property DecimalSize() As Integer
        Get
            DecimalSize = m_DecimalSize
        End Get
        Set(ByVal Value As Integer)
            If (m_DecimalSize = Value) Then Exit Property
            If (Value < 0) Or (Value > 100) Then Exit Property
            m_DecimalSize = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_DecimalXOffset As Integer = 0
    <ComponentModel.DefaultValue(0)> Property DecimalXOffset() As Integer
        Get
            DecimalXOffset = m_DecimalXOffset
        End Get
        Set(ByVal Value As Integer)
            If (m_DecimalXOffset = Value) Then Exit Property
            If (Math.Abs(Value) > 1000) Then Exit Property
            m_DecimalXOffset = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_DecimalYOffset As Integer = 0
    <ComponentModel.DefaultValue(0)> Property DecimalYOffset() As Integer
        Get
            DecimalYOffset = m_DecimalYOffset
        End Get
        Set(ByVal Value As Integer)
            If (m_DecimalYOffset = Value) Then Exit Property
            If (Math.Abs(Value) > 1000) Then Exit Property
            m_DecimalYOffset = Value
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_LedSeparation As Integer = 14
    <ComponentModel.DefaultValue(14)> Property LedSeparation() As Integer
        Get
            LedSeparation = m_LedSeparation
        End Get
        Set(ByVal Value As Integer)
            If (m_LedSeparation = Value) Then Exit Property
            If (Value < 0) Or (Value > 1000) Then Exit Property
            m_LedSeparation = Value
            Call LocateLed()
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_Decimals As Integer = 1
    <ComponentModel.DefaultValue(1)> Property Decimals() As Integer
        Get
            Decimals = m_Decimals
        End Get
        Set(ByVal Value As Integer)
            If (m_Decimals = Value) Then Exit Property
            If (Value < 0) Or (Value > 10) Then Exit Property
            ' Keeps at least one integer digit. For example, with 7 digits a request for 9
            ' decimals stores 6. Values outside 0 to 10 are ignored.
            If (Value >= m_LEDBitNum) Then Value = m_LEDBitNum - 1
            m_Decimals = Value
            ' Decimals only affect the numeric display, so text mode does not repaint.
            If (m_Mode = 0) And (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_LEDBitNum As Integer = 7
    <ComponentModel.DefaultValue(7)> Public Property LEDBitNum() As Integer
        Get
            LEDBitNum = m_LEDBitNum
        End Get
        Set(ByVal Value As Integer)
            If (m_LEDBitNum = Value) Then Exit Property
            If (Value < 1) Or (Value > 100) Then Exit Property
            m_LEDBitNum = Value
            ' Shrinking the digit count also pulls Decimals down. For example, going from 7 to
            ' 3 digits with 4 decimals leaves 2 decimals.
            If (m_Decimals >= m_LEDBitNum) Then m_Decimals = m_LEDBitNum - 1
            Call LocateLed()
            If (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_Value As Double = 0.0#
    <ComponentModel.DefaultValue(0.0)> Public Property Value() As Double
        Get
            Value = m_Value
        End Get
        Set(ByVal nValue As Double)
            If (m_Value = nValue) Then Exit Property
            m_Value = nValue
            ' In text mode the number is not shown, so a new Value is stored without
            ' repainting.
            If (m_Mode = 0) And (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_AlphaText As String = "ZALVAREX"
    <ComponentModel.DefaultValue("ZALVAREX")> Public Property AlphaText() As String
        Get
            Return m_AlphaText
        End Get
        Set(ByVal nString As String)
            If (m_AlphaText = nString) Then Exit Property
            m_AlphaText = nString
            If (m_Mode = 1) And (m_AutoRedraw) Then Me.Refresh()
        End Set
    End Property

    Dim m_Captions As CaptionItemCollection = New CaptionItemCollection
    <System.ComponentModel.Editor(GetType(System.ComponentModel.Design.CollectionEditor), GetType(System.Drawing.Design.UITypeEditor)), System.ComponentModel.Browsable(True), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> Public Property Captions() As CaptionItemCollection
        Get
            Return m_Captions
        End Get
        Set(ByVal Value As CaptionItemCollection)
            m_Captions = Value
            If (m_AutoRedraw = True) Then Call Me.Refresh()
        End Set
    End Property

    Private Sub CstCtrl_Init()
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.Selectable, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        ' SupportsTransparentBackColor must be set before BackColor becomes Color.Transparent.
        ' Without it, Windows Forms rejects a transparent back colour with an
        ' ArgumentException.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.UpdateStyles()

        m_BackTransparent = m_def_BackTransparent
        If (m_BackTransparent) Then
            Me.BackColor = Color.Transparent
        Else
            Me.BackColor = SystemColors.Control
        End If
        ' These start values must match the DefaultValue attributes. The designer compares
        ' against those attributes to decide what to serialize and what Reset restores.
        m_AutoRedraw = m_def_AutoRedraw
        m_BorderWidth = m_def_BorderWidth
        m_BorderColor = m_def_BorderColor
        m_BorderLight = m_def_BorderLight
        m_BorderShadow = m_def_BorderShadow
        m_InLineWidth = m_def_InLineWidth
        m_InLineStyle = m_def_InLineStyle
        m_OutLineWidth = m_def_OutLineWidth
        m_OutLineStyle = m_def_OutLineStyle
        m_BorderGradientMode = m_def_BorderGradientMode
        m_BorderShape = m_def_BorderShape
        m_BorderMode = m_def_BorderMode

        m_BackFillStartColor = m_def_BackFillStartColor
        m_BackFillEndColor = m_def_BackFillEndColor
        m_BackGradientMode = m_def_BackGradientMode

        m_GraphicSmooth = m_def_GraphicSmooth
        m_Effect = m_def_Effect

        ' Both buffers take the control size here; OnResize makes them anew at each new size.
        m_Image = New System.Drawing.Bitmap(Me.Width, Me.Height)
        mi_StaticImage = New System.Drawing.Bitmap(Me.Width, Me.Height)

        ' Must come after the fields above, because it reads the layout settings to size
        ' mi_Leds. The drawing code indexes into that array.
        Call LocateLed()
    End Sub

    Private Sub CstCtrl_Terminate()

        ' The captions are cleared and released only when there are any. An empty collection
        ' stays assigned.
        If (m_Captions.Count > 0) Then
            m_Captions.Clear()
            m_Captions = Nothing
        End If

        mi_Leds = Nothing
        mi_Segs = Nothing

        ' The picture given to BackPicture is disposed with the control. An image passed in
        ' must not be used elsewhere after that.
        If (Not m_BackPicture Is Nothing) Then
            m_BackPicture.Dispose()
            m_BackPicture = Nothing
        End If

        If (Not m_Image Is Nothing) Then
            m_Image.Dispose()
            m_Image = Nothing
        End If

        If (Not mi_StaticImage Is Nothing) Then
            mi_StaticImage.Dispose()
            mi_StaticImage = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Draws in two stages. mi_StaticImage receives the background, the captions and every
    ''' digit unlit. m_Image receives a copy of that, plus the lit segments and the glass
    ''' effect, and is then copied to the screen. With On Error Resume Next, a failing step is
    ''' skipped and the remaining steps still run.
    ''' </summary>
    Private Sub DrawGraph()
        On Error Resume Next
        Dim g, GraphStatic As Graphics
        If (m_Image Is Nothing) Then Exit Sub
        If (mi_StaticImage Is Nothing) Then Exit Sub
        GraphStatic = Graphics.FromImage(mi_StaticImage)
        Call SetGraphicSmooth(GraphStatic, True)
        ' With a transparent back colour, the static buffer is not cleared, so the new
        ' background is drawn over its earlier contents.
        If (m_BackTransparent) Then
        Else
            GraphStatic.Clear(Me.BackColor)
        End If
        Call DrawBackground(GraphStatic)
        If (m_Captions.Count >= 1) Then Call PrintCaption(GraphStatic)
        Call DrawLedsBack(GraphStatic)
        GraphStatic.Dispose()
        GraphStatic = Nothing

        g = Graphics.FromImage(m_Image)
        Call SetGraphicSmooth(g, True)
        g.DrawImage(mi_StaticImage, 0, 0)
        Call DrawLedsOn(g)
        If (m_Effect > 0) Then Call DrawBackGlassEffect(g)
        g.Dispose()
        g = Nothing

        g = Me.CreateGraphics
        g.DrawImage(m_Image, 0, 0)
        g.Dispose()
        g = Nothing
    End Sub

    Private Sub DrawLedsBack(ByVal g As Graphics)
        Dim X As Integer
        ' Every digit is drawn blank in the off colour, so the static image shows the unlit
        ' segments behind whatever is lit later.
        For X = 0 To UBound(mi_Leds)
            Call ShowLED(g, X, " ", False, m_LedOffColor)
        Next X
    End Sub

    Private Sub DrawLedsOn(ByVal g As Graphics)
        ' In numeric mode, the formatted value replaces m_AlphaText. The AlphaText property
        ' then reads back the last number drawn until it is set again.
        If (m_Mode = 0) Then m_AlphaText = GetDigitalStr()
        Call DrawLeds(g, m_AlphaText)
    End Sub

    ''' <summary>
    ''' Text is laid out from its last character backwards, so it is right-aligned. Digits that
    ''' have no character left become blanks, and when the text has more characters than digits,
    ''' the leftmost ones are dropped. For example, "12.5" on 7 digits puts '5' on digit 6, the
    ''' '.' on digit 5, '2' on digit 5, '1' on digit 4, and leaves digits 0 to 3 blank.
    ''' </summary>
    Private Sub DrawLeds(ByVal g As Graphics, ByVal nLedText As String)
        Dim X, Res As Integer, C As String
        Dim CharPos As Integer = Len(nLedText)
        X = 0
        Do While (X <= m_LEDBitNum - 1)
            If (CharPos >= 1) Then
                C = Mid(nLedText, CharPos, 1)
                ' A dot, colon or comma does not use up a digit position. It is drawn on the
                ' digit of the character to its left, which is the next one drawn, so "12.5"
                ' shows as three digits with a point.
                If (C = ".") Or (C = ":") Or (C = ",") Then
                    Call DrawColon(g, m_LEDBitNum - 1 - X, C)
                Else
                    Res = ShowLED(g, m_LEDBitNum - 1 - X, C, True, m_LedOnColor)
                    ' The digit index only advances when ShowLED returns 1. CharPos still moves
                    ' one character left on every pass, so a character that is not accepted is
                    ' skipped without taking a position.
                    If (Res = 1) Then
                        mi_Leds(m_LEDBitNum - 1 - X).Alpha = C
                        X += 1
                    End If
                End If
            Else
                ' The text is used up, so the remaining digits on the left are drawn as blanks
                ' with the lit colour. This also overwrites the Alpha stored for them by an
                ' earlier draw.
                C = " "
                Res = ShowLED(g, m_LEDBitNum - 1 - X, C, True, m_LedOnColor)
                If (Res = 1) Then
                    mi_Leds(m_LEDBitNum - 1 - X).Alpha = C
                    X += 1
                End If
            End If
            CharPos -= 1
        Loop
        ' The sign is drawn only in numeric mode, in the slot that LocateLed keeps free left
        ' of digit 0.
        If (m_PlusMinusMode = 2) AndAlso (m_Mode = 0) Then Call DrawPlusMinus(g)
    End Sub

    ''' <summary>
    ''' Builds the digit rectangles from the position, size and spacing settings. It must run
    ''' again after any change to digit count, size, spacing, origin, AdjustMode or
    ''' PlusMinusMode, and after Mode when PlusMinusMode is 2. Otherwise the drawing code works
    ''' with rectangles of the old layout.
    ''' </summary>
    Private Sub LocateLed()
        Dim X, LX, LY As Integer

        ' ReDim without Preserve drops every previous entry, including the stored Alpha
        ' characters, so each slot is rebuilt below.
        ReDim mi_Leds(m_LEDBitNum - 1)
        LX = m_LedX : LY = m_LedY

        With Me
            If (m_AdjustMode = 0) Then
                If (m_PlusMinusMode = 2) Then
                    ' With AdjustMode 0, the digit size is fitted to the control and
                    ' overwrites the LedWidth and LedHeight settings. For example, Width 300,
                    ' LedX 20, 7 digits and separation 14 give (300 - 40 - 84) / 7 = 25.1,
                    ' stored as 25. With PlusMinusMode 2, one extra slot is reserved for the
                    ' sign: (300 - 40 - 98) / 8 = 20.25, stored as 20.
                    m_LedWidth = (.Width - LX * 2 - m_LEDBitNum * m_LedSeparation) / (m_LEDBitNum + 1)
                Else
                    m_LedWidth = (.Width - LX * 2 - (m_LEDBitNum - 1) * m_LedSeparation) / m_LEDBitNum
                End If
                ' For example, Height 100 with LedY 20 gives a digit height of 60. LedY is
                ' used as the top and the bottom margin.
                m_LedHeight = .Height - 2 * LY
                ' These lower limits keep the digits drawable when the control is too small
                ' for the fitted size. The digits may then extend past the right or bottom
                ' edge.
                If (m_LedWidth < 6) Then m_LedWidth = 6
                If (m_LedHeight < 8) Then m_LedHeight = 8
            End If
        End With

        For X = 0 To m_LEDBitNum - 1
            With mi_Leds(X)
                .rc.Height = m_LedHeight
                .rc.Width = m_LedWidth
                .rc.Y = LY
                ' The sign slot only shifts the digits in numeric mode. For example, LedX 20,
                ' width 30 and separation 14 put digit 2 at 20 + 3 * 44 = 152 with the sign
                ' slot, and at 108 without it.
                If (m_Mode = 0) And (m_PlusMinusMode = 2) Then
                    .rc.X = LX + (X + 1) * (m_LedWidth + m_LedSeparation)
                Else
                    .rc.X = LX + X * (m_LedWidth + m_LedSeparation)
                End If
            End With
        Next X
    End Sub

End Class
