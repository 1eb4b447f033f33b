Option Explicit On
Option Strict On

Imports TALSALIA.Win.NumberLedComponent.Design
Imports System.ComponentModel.Design.Serialization
Imports System.CodeDom

Partial Public Class NumberLed
    Inherits System.Windows.Forms.UserControl


#Region "Protected Declare"

    Private Structure LEDSEGMENT
        '****
        '* define elements of segment as a triangle
        '*
        <VBFixedArray(5)> Dim Pt() As Point
        '****
        '* if you like to add more elements to a segment
        '* you have to change the Point() Array
        Public Sub Initialize()
            ' Upper bound 5 gives six points; Pt stays Nothing until Initialize runs.
            ReDim Pt(5)
        End Sub

    End Structure

    Private Structure LED
        '****
        '* area of the 7-segment-character
        Dim rc As Rectangle
        Dim Alpha As String

    End Structure


#End Region

    ''' <exclude />
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)

        If Me.DesignMode Or (Me.BackColor = Color.Transparent) Then
            MyBase.OnPaintBackground(e)

        End If

        ' Skipped when the cache bitmap does not exist yet.
        If m_BackTransparent AndAlso (mi_StaticImage IsNot Nothing) Then
            Dim g_ As Graphics = Graphics.FromImage(mi_StaticImage)
            Dim Hde_ As IntPtr = e.Graphics.GetHdc()
            Dim Hdc_ As IntPtr = g_.GetHdc()
            ' Copies from the paint surface into the cached bitmap, so destination comes
            ' first; the copy covers Width by Height from the top-left corner.
            BitBlt(Hdc_, 0, 0, Width, Height, Hde_, 0, 0, SRCCOPY)
            ' Each handle must be released before its Graphics is used again or disposed.
            e.Graphics.ReleaseHdc(Hde_)
            g_.ReleaseHdc(Hdc_)
            g_.Dispose()
            g_ = Nothing
        End If

    End Sub

End Class
