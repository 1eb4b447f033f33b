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
            Dim gCache As Graphics = Graphics.FromImage(mi_StaticImage)
            Dim hdcPaint As IntPtr = e.Graphics.GetHdc()
            Dim hdcCache As IntPtr = gCache.GetHdc()
            ' Copies from the paint surface into the cached bitmap, so destination comes
            ' first; the copy covers Width by Height from the top-left corner.
            BitBlt(hdcCache, 0, 0, Width, Height, hdcPaint, 0, 0, SRCCOPY)
            ' Each handle must be released before its Graphics is used again or disposed.
            e.Graphics.ReleaseHdc(hdcPaint)
            gCache.ReleaseHdc(hdcCache)
            gCache.Dispose()
            gCache = Nothing
        End If

    End Sub

End Class
