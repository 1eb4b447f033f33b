' A modal editor for a numeric LED display control that works on copies. The constructor stores
' the control and copies its properties into the page controls, the user edits those copies, and
' OK writes them back with redraw held off. Each colour with transparency is split into an opaque
' button colour and a separate alpha box, and GetColor joins them again on write-back. The
' background picture and the caption list are held on the form until OK, so among the handlers
' shown only cmdOK_Click assigns the control's properties.
#Region "Option Statements"

Option Explicit On
Option Strict On

#End Region

#Region "Imports Statements"

Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Runtime.Versioning
Imports System.ComponentModel

#End Region

Namespace Design

    Partial Public Class frmPropertyPage
        Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

        ''' <summary>
        ''' The order matters. defMyControl is stored first, and AllPages_InitValues runs last
        ''' because it reads the control and writes into page controls that must already exist after
        ''' InitializeComponent.
        ''' </summary>
        Public Sub New(ByVal [component] As TALSALIA.Win.NumberLedComponent.NumberLed)
            MyBase.New()

            'Set the object we are currently editing
            defMyControl = component

            'This call is required by the Windows Form Designer.
            InitializeComponent()
            'Alle Seiten initialisieren
            AllPages_InitValues()

            'Add any initialization after the InitializeComponent() call

        End Sub

        'Form overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            ' Managed components are released only on an explicit Dispose. When disposing is
            ' False, only the base class cleanup runs.
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' WithEvents lets the Handles clauses below attach to these fields. If a field is assigned
        ''' another control, its handler moves with it.
        ''' </summary>
        Public WithEvents txtAlpha As System.Windows.Forms.TextBox
        Public WithEvents cmdOnColor As System.Windows.Forms.Button
        Public WithEvents cmdOffColor As System.Windows.Forms.Button
        Public WithEvents chkLeadingZeros As System.Windows.Forms.CheckBox
        Public WithEvents Label15 As System.Windows.Forms.Label
        Public WithEvents Label18 As System.Windows.Forms.Label
        Public WithEvents Label13 As System.Windows.Forms.Label
        Public WithEvents Label12 As System.Windows.Forms.Label
        Public WithEvents Label14 As System.Windows.Forms.Label
        Public WithEvents Label19 As System.Windows.Forms.Label
        Public WithEvents cmbLedType As System.Windows.Forms.ComboBox
        Public WithEvents cmbMode As System.Windows.Forms.ComboBox
        Public WithEvents cmbAdjustMode As System.Windows.Forms.ComboBox
        Public WithEvents cmbPlusMinusMode As System.Windows.Forms.ComboBox
        Public WithEvents lblLedType As System.Windows.Forms.Label
        Public WithEvents Label10 As System.Windows.Forms.Label
        Public WithEvents Label11 As System.Windows.Forms.Label
        Public WithEvents Label16 As System.Windows.Forms.Label
#End Region

#Region "Declarations"

        ''' <summary>
        ''' The control being edited. It is set once in the constructor and then read by the
        ''' initialisation, OK and Cancel code.
        ''' </summary>
        Dim defMyControl As TALSALIA.Win.NumberLedComponent.NumberLed

        ''' <summary>
        ''' AutoRedraw as it was when the page opened. cmdOK_Click restores this value after
        ''' writing, so a control that had redraw off keeps it off.
        ''' </summary>
        Private m_SaveAutoRedraw As Boolean

        ''' <summary>
        ''' These per-page flags decide which pages cmdOK_Click writes back. All of them start True,
        ''' so by default every page is written.
        ''' </summary>
        Private m_BackgroundInitFlag As Boolean = True
        Private m_GeneralInitFlag As Boolean = True
        Private m_LEDInitFlag As Boolean = True
        Private m_CaptionInitFlag As Boolean = True
#End Region

#Region "Page values"

        ''' <summary>The picture the Background page holds until OK gives it to the control.</summary>
        Private m_BackPicture As Image

        ''' <summary>
        ''' Fills every page from defMyControl. Each combo's index is the property's value (the
        ''' line styles start at 1, so their index is one less); an alpha box holds the alpha of
        ''' the colour beside it; the caption fields start from a new caption's defaults.
        ''' </summary>
        Private Sub AllPages_InitValues()
            ' This is captured before any property is written, so it holds the control's own
            ' setting and not the False that cmdOK_Click sets.
            m_SaveAutoRedraw = defMyControl.AutoRedraw
            With defMyControl
                cmbLedType.SelectedIndex = .LedType
                cmbMode.SelectedIndex = .Mode
                cmbAdjustMode.SelectedIndex = .AdjustMode
                cmbPlusMinusMode.SelectedIndex = .PlusMinusMode
                chkLeadingZeros.Checked = .LeadingZeros
                SetUpDown(vscLedBitNum, .LEDBitNum)
                SetUpDown(vscDecimals, .Decimals)
                SetUpDown(vscItalicAngle, .ItalicAngle)
                SetColor(cmdOnColor, vscOnColorAlpha, .LedOnColor)
                SetColor(cmdOffColor, vscOffColorAlpha, .LedOffColor)
                ' In Mode 0 the box shows the numeric Value formatted for the current culture, for
                ' example 12.5 as "12.5". In any other mode it shows AlphaText.
                If (.Mode = 0) Then
                    txtAlpha.Text = .Value.ToString()
                Else
                    txtAlpha.Text = .AlphaText
                End If

                cmbGraphicSmooth.SelectedIndex = .GraphicSmooth
                cmbEffect.SelectedIndex = .Effect
                chkBackTransparent.Checked = .BackTransparent
                cmbBackGradientMode.SelectedIndex = .BackGradientMode
                cmdBackFillStartColor.BackColor = .BackFillStartColor
                cmdBackFillEndColor.BackColor = .BackFillEndColor
                ' This holds the same Image reference as the control. cmdOK_Click and
                ' cmdCancel_Click compare by reference to tell whether a new picture was loaded.
                m_BackPicture = .BackPicture
                cmbBorderMode.SelectedIndex = .BorderMode
                cmbBorderShape.SelectedIndex = .BorderShape
                cmbBorderGradientMode.SelectedIndex = .BorderGradientMode
                cmbOutLineStyle.SelectedIndex = .OutLineStyle - 1
                cmbInlineStyle.SelectedIndex = .InLineStyle - 1
                SetUpDown(vscOutLineWidth, .OutLineWidth)
                SetUpDown(vscBorderWidth, .BorderWidth)
                SetUpDown(vscInLineWidth, .InLineWidth)
                cmdBorderColor.BackColor = .BorderColor
                cmdBorderLight.BackColor = .BorderLight
                cmdBorderShadow.BackColor = .BorderShadow

                SetUpDown(vscLedX, .LedX)
                SetUpDown(vscLedY, .LedY)
                SetUpDown(vscLedWidth, .LedWidth)
                SetUpDown(vscLedHeight, .LedHeight)
                SetUpDown(vscLedSeparation, .LedSeparation)
                cmbDecimalShape.SelectedIndex = .DecimalShape
                SetUpDown(vscDecimalSize, .DecimalSize)
                SetUpDown(vscDecimalXOffset, .DecimalXOffset)
                SetUpDown(vscDecimalYOffset, .DecimalYOffset)
                SetUpDown(vscSegmentWidth, .SegmentWidth)
                SetUpDown(vscSegmentSeparation, .SegmentSeparation)
                SetUpDown(vscInSegmentWidth, .InSegmentWidth)

                ' cmdOK_Click rebuilds Captions from this list, so captions added or removed here
                ' reach the control only on OK.
                For Each item As CaptionItem In .Captions
                    lstCaptionCollection.Items.Add(item)
                Next
            End With

            Dim newItem As New CaptionItem
            txtCaptionText.Text = newItem.Text
            SetUpDown(vscCaptionX, newItem.X)
            SetUpDown(vscCaptionY, newItem.Y)
            SetUpDown(vscCaptionWidth, newItem.Width)
            SetUpDown(vscCaptionHeight, newItem.Height)
            SetUpDown(vscCaptionAngle, newItem.Angle)
            cmbCaptionAlignMode.SelectedIndex = newItem.AlignMode
            ShowCaptionFont(newItem.Font)
            SetColor(cmdCaptionColor, vscCaptionColorAlpha, newItem.Color)
            cmbCaptionStyle.SelectedIndex = newItem.Style
            SetUpDown(vscCaptionShadowWidth, newItem.ShadowWidth)
            SetColor(cmdCaptionBackFillStartColor, vscCaptionBackFillStartColorAlpha, newItem.BackFillStartColor)
            SetColor(cmdCaptionBackFillEndColor, vscCaptionBackFillEndColorAlpha, newItem.BackFillEndColor)
            cmbCaptionBackGradientMode.SelectedIndex = newItem.BackGradientMode
            SetUpDown(vscCaptionBackShadowWidth, newItem.BackShadowWidth)
            SetColor(cmdCaptionBorderColor, vscCaptionBorderColorAlpha, newItem.BorderColor)
            SetUpDown(vscCaptionBorderWidth, newItem.BorderWidth)
            cmbCaptionBorderStyle.SelectedIndex = newItem.BorderStyle
        End Sub

        ''' <summary>The box shows nValue, held within the box's range.</summary>
        Private Shared Sub SetUpDown(ByVal vsc As NumericUpDown, ByVal nValue As Integer)
            ' NumericUpDown.Value throws when set outside Minimum..Maximum, so the value is
            ' clamped first. For example, with a range of 0..20, a value of 25 shows as 20 and -3
            ' shows as 0. The Integer widens to Decimal for the comparison.
            vsc.Value = Math.Min(Math.Max(nValue, vsc.Minimum), vsc.Maximum)
        End Sub

        ''' <summary>The button shows the colour opaque; its alpha box holds the alpha.</summary>
        Private Shared Sub SetColor(ByVal cmd As Button, ByVal vscAlpha As NumericUpDown, ByVal nColor As Color)
            ' For example, ARGB (128, 255, 0, 0) shows pure red on the button and puts 128 in the
            ' alpha box. GetColor joins the two parts again.
            cmd.BackColor = Color.FromArgb(255, nColor)
            vscAlpha.Value = nColor.A
        End Sub

        ''' <summary>The caption font is kept on its example label, which names it in it.</summary>
        Private Sub ShowCaptionFont(ByVal nFont As Font)
            lblCaptionFontExample.Font = nFont
            ' For example, a 9-point Arial font reads "Arial 9pt". SizeInPoints gives points even
            ' for a font created in another unit, and the number uses the current culture's
            ' format.
            lblCaptionFontExample.Text = nFont.Name & " " & nFont.SizeInPoints.ToString() & "pt"
        End Sub

        ''' <summary>
        ''' This is the inverse of SetColor: the alpha comes from the box and the RGB from the
        ''' button. For example, a box value of 128 with a red button gives (128, 255, 0, 0). The
        ''' button's own alpha is ignored.
        ''' </summary>
        Private Shared Function GetColor(ByVal cmd As Button, ByVal vscAlpha As NumericUpDown) As Color
            Return Color.FromArgb(CInt(vscAlpha.Value), cmd.BackColor)
        End Function

#End Region

#Region "Page events"

        ''' <summary>
        ''' One handler serves every colour button. The chosen colour is kept only in the button's
        ''' BackColor, which stays the page value until OK. ColorDialog has no alpha, so an alpha
        ''' kept in a paired box survives a new choice. The background and border colours have no
        ''' alpha box and are written straight from BackColor.
        ''' </summary>
        Private Sub cmdColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOnColor.Click, cmdOffColor.Click, _
                cmdBackFillStartColor.Click, cmdBackFillEndColor.Click, cmdBorderColor.Click, cmdBorderLight.Click, cmdBorderShadow.Click, _
                cmdCaptionColor.Click, cmdCaptionBackFillStartColor.Click, cmdCaptionBackFillEndColor.Click, cmdCaptionBorderColor.Click
            Dim cmd As Button = DirectCast(sender, Button)
            Using dlg As New ColorDialog
                dlg.Color = cmd.BackColor
                dlg.FullOpen = True
                If (dlg.ShowDialog(Me) = DialogResult.OK) Then cmd.BackColor = dlg.Color
            End Using
        End Sub

        Private Sub cmdBackPicture_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdBackPicture.Click
            Using dlg As New OpenFileDialog
                dlg.Filter = "Images|*.bmp;*.gif;*.jpg;*.jpeg;*.png;*.ico;*.emf;*.wmf|All files|*.*"
                ' Image.FromFile keeps the file locked while the image lives. The picture reaches
                ' the control only on OK, and Cancel disposes it if it was never given to the
                ' control.
                If (dlg.ShowDialog(Me) = DialogResult.OK) Then m_BackPicture = Image.FromFile(dlg.FileName)
            End Using
        End Sub

        Private Sub cmdCaptionFont_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCaptionFont.Click
            Using dlg As New FontDialog
                dlg.Font = lblCaptionFontExample.Font
                If (dlg.ShowDialog(Me) = DialogResult.OK) Then ShowCaptionFont(dlg.Font)
            End Using
        End Sub

        ''' <summary>
        ''' This builds a caption from the template fields and appends it. Nothing checks for empty
        ''' text or duplicates, so pressing Add twice gives two equal entries. CInt rounds any
        ''' fractional box value to the nearest even integer.
        ''' </summary>
        Private Sub cmdCaptionAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCaptionAdd.Click
            Dim item As New CaptionItem
            item.Text = txtCaptionText.Text
            item.X = CInt(vscCaptionX.Value)
            item.Y = CInt(vscCaptionY.Value)
            item.Width = CInt(vscCaptionWidth.Value)
            item.Height = CInt(vscCaptionHeight.Value)
            item.Angle = CInt(vscCaptionAngle.Value)
            item.AlignMode = cmbCaptionAlignMode.SelectedIndex
            ' Font is a reference type, so the caption and the example label share one Font object
            ' rather than copies.
            item.Font = lblCaptionFontExample.Font
            item.Color = GetColor(cmdCaptionColor, vscCaptionColorAlpha)
            item.Style = cmbCaptionStyle.SelectedIndex
            item.ShadowWidth = CInt(vscCaptionShadowWidth.Value)
            item.BackFillStartColor = GetColor(cmdCaptionBackFillStartColor, vscCaptionBackFillStartColorAlpha)
            item.BackFillEndColor = GetColor(cmdCaptionBackFillEndColor, vscCaptionBackFillEndColorAlpha)
            item.BackGradientMode = cmbCaptionBackGradientMode.SelectedIndex
            item.BackShadowWidth = CInt(vscCaptionBackShadowWidth.Value)
            item.BorderColor = GetColor(cmdCaptionBorderColor, vscCaptionBorderColorAlpha)
            item.BorderWidth = CInt(vscCaptionBorderWidth.Value)
            item.BorderStyle = cmbCaptionBorderStyle.SelectedIndex
            lstCaptionCollection.Items.Add(item)
        End Sub

        Private Sub cmdCaptionRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCaptionRemove.Click
            ' With nothing selected, SelectedIndex is -1 and the click does nothing.
            If (lstCaptionCollection.SelectedIndex >= 0) Then lstCaptionCollection.Items.RemoveAt(lstCaptionCollection.SelectedIndex)
        End Sub

        ''' <summary>
        ''' Writes every page whose init flag is set to the control with AutoRedraw off, then
        ''' restores AutoRedraw so that the control repaints once. AdjustMode is written before the
        ''' LED sizes and LEDBitNum before Decimals, which depend on them.
        ''' </summary>
        Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
            With defMyControl
                .AutoRedraw = False
                If (m_GeneralInitFlag) Then
                    .LedType = cmbLedType.SelectedIndex
                    .Mode = cmbMode.SelectedIndex
                    .AdjustMode = cmbAdjustMode.SelectedIndex
                    .PlusMinusMode = cmbPlusMinusMode.SelectedIndex
                    .LeadingZeros = chkLeadingZeros.Checked
                    .LEDBitNum = CInt(vscLedBitNum.Value)
                    .Decimals = CInt(vscDecimals.Value)
                    .ItalicAngle = CInt(vscItalicAngle.Value)
                    .LedOnColor = GetColor(cmdOnColor, vscOnColorAlpha)
                    .LedOffColor = GetColor(cmdOffColor, vscOffColorAlpha)
                    Dim dblValue As Double
                    ' In Mode 1 the text is taken as it stands. In other modes it must parse as a
                    ' Double under the current culture, and text that fails leaves Value
                    ' unchanged. For example, "abc" keeps the old Value, while "3.5" sets 3.5
                    ' where '.' is the decimal separator.
                    If (.Mode = 1) Then
                        .AlphaText = txtAlpha.Text
                    ElseIf (Double.TryParse(txtAlpha.Text, dblValue)) Then
                        .Value = dblValue
                    End If
                End If
                If (m_BackgroundInitFlag) Then
                    .GraphicSmooth = cmbGraphicSmooth.SelectedIndex
                    .Effect = cmbEffect.SelectedIndex
                    .BackTransparent = chkBackTransparent.Checked
                    .BackGradientMode = cmbBackGradientMode.SelectedIndex
                    .BackFillStartColor = cmdBackFillStartColor.BackColor
                    .BackFillEndColor = cmdBackFillEndColor.BackColor
                    ' The reference check skips the setter when no new picture was loaded, so an
                    ' unchanged picture is not assigned again.
                    If (Not m_BackPicture Is .BackPicture) Then .BackPicture = m_BackPicture
                    .BorderMode = cmbBorderMode.SelectedIndex
                    .BorderShape = cmbBorderShape.SelectedIndex
                    .BorderGradientMode = cmbBorderGradientMode.SelectedIndex
                    .OutLineStyle = cmbOutLineStyle.SelectedIndex + 1
                    .InLineStyle = cmbInlineStyle.SelectedIndex + 1
                    .OutLineWidth = CInt(vscOutLineWidth.Value)
                    .BorderWidth = CInt(vscBorderWidth.Value)
                    .InLineWidth = CInt(vscInLineWidth.Value)
                    .BorderColor = cmdBorderColor.BackColor
                    .BorderLight = cmdBorderLight.BackColor
                    .BorderShadow = cmdBorderShadow.BackColor
                End If
                If (m_LEDInitFlag) Then
                    .LedX = CInt(vscLedX.Value)
                    .LedY = CInt(vscLedY.Value)
                    .LedWidth = CInt(vscLedWidth.Value)
                    .LedHeight = CInt(vscLedHeight.Value)
                    .LedSeparation = CInt(vscLedSeparation.Value)
                    .DecimalShape = cmbDecimalShape.SelectedIndex
                    .DecimalSize = CInt(vscDecimalSize.Value)
                    .DecimalXOffset = CInt(vscDecimalXOffset.Value)
                    .DecimalYOffset = CInt(vscDecimalYOffset.Value)
                    .SegmentWidth = CInt(vscSegmentWidth.Value)
                    .SegmentSeparation = CInt(vscSegmentSeparation.Value)
                    .InSegmentWidth = CInt(vscInSegmentWidth.Value)
                End If
                If (m_CaptionInitFlag) Then
                    ' Clearing first and then re-adding in list order makes Captions match the
                    ' list exactly, including its order and any removals. An empty list leaves the
                    ' control with no captions.
                    .Captions.Clear()
                    For Each item As CaptionItem In lstCaptionCollection.Items
                        .Captions.Add(item)
                    Next
                End If
                .AutoRedraw = m_SaveAutoRedraw
            End With
        End Sub

        ''' <summary>Leaves the control as it was; a picture loaded on the page and not given to it is released.</summary>
        Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
            If (Not m_BackPicture Is Nothing) AndAlso (Not m_BackPicture Is defMyControl.BackPicture) Then m_BackPicture.Dispose()
            ' Pointing back at the control's picture stops m_BackPicture from referring to a
            ' disposed image. It also makes the reference check in cmdOK_Click treat the picture
            ' as unchanged.
            m_BackPicture = defMyControl.BackPicture
        End Sub

#End Region

    End Class

End Namespace
