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
        ''' Builds the dialog around the NumberLed to be edited. Order matters here: the controls
        ''' are created before AllPages_InitValues fills them. In Visual Basic, field initializers
        ''' run straight after MyBase.New, so all four init flags below are already True during both
        ''' calls.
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
            ' disposing is True only when Dispose is called from code, not from the finalizer.
            ' Managed objects are released only on that path, because during finalization they may
            ' already have been collected.
            If disposing Then
                ' components stays Nothing when the designer added no non-visual components, so
                ' this check is needed before disposing the container.
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
            ' This runs on both paths. The form's own handle and its child controls are released
            ' here whether or not disposing is True.
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' WithEvents lets handlers be wired with Handles clauses. If another control is assigned
        ''' to one of these fields, the handlers move to the new control and leave the old one. The
        ''' Public fields can be reached from outside the assembly, so renaming or removing them can
        ''' break outside callers. The Friend fields below are limited to this assembly.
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
        ''' This is the NumberLed passed to the constructor. The dialog only holds the reference and
        ''' does not own it. Dispose above never releases it, so the control outlives this form.
        ''' Declaring it with Dim at class level makes it Private.
        ''' </summary>
        Dim defMyControl As TALSALIA.Win.NumberLedComponent.NumberLed

        Private m_SaveAutoRedraw As Boolean

        ''' <summary>
        ''' All four flags start True and nothing in the constructor clears them. Any code that
        ''' checks them sees True until something else in the class sets them to False.
        ''' </summary>
        Private m_BackgroundInitFlag As Boolean = True
        Private m_GeneralInitFlag As Boolean = True
        Private m_LEDInitFlag As Boolean = True
        Private m_CaptionInitFlag As Boolean = True
#End Region

    End Class

End Namespace
