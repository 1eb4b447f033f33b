Option Explicit On 

Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports TALSALIA.Win.NumberLedComponent.Design
Imports System.Drawing.Printing

Partial Public Class NumberLed
  Inherits System.Windows.Forms.UserControl




#Region "Private functions"

  '-----------------------------------------------------------------
  'DrawSeg function
  'Purpose:   Draws a segment in the control based on whether it is
  '           in the value selected
  'Inputs:    NumberLed internal device context
  '           Segment enumerator
  '           Segment color
  '-----------------------------------------------------------------
  Private Sub DrawSeg(ByVal g As System.Drawing.Graphics, ByVal nSegment As Integer, ByVal nSegColor As Color)
    Dim aP As System.Drawing.Pen = New System.Drawing.Pen(nSegColor)
    Dim aBr As System.Drawing.SolidBrush

    aBr = New SolidBrush(nSegColor)

    ' Outside Alarm, any segment number above 6 draws the plus segment instead of indexing
    ' mi_Segs.
    If Me.m_LedType <> NumberLed_Types.Alarm Then
      If nSegment <= 6 Then
        g.DrawPolygon(aP, mi_Segs(nSegment).Pt)
        g.FillPolygon(aBr, mi_Segs(nSegment).Pt)
      Else
        g.DrawPolygon(aP, mi_PlusSeg.Pt)
        g.FillPolygon(aBr, mi_PlusSeg.Pt)
      End If
    Else
      ' Alarm indexes mi_Segs for every segment number, so nSegment must lie within the bounds
      ' of mi_Segs here.
      g.DrawPolygon(aP, mi_Segs(nSegment).Pt)
      g.FillPolygon(aBr, mi_Segs(nSegment).Pt)
    End If

    ' The pen and brush are created on every call and hold GDI+ handles, so both are released
    ' before returning.
    If Not aP Is Nothing Then
      aP.Dispose()
      aP = Nothing
    End If

    If Not aBr Is Nothing Then
      aBr.Dispose()
      aBr = Nothing
    End If
  End Sub

#End Region

End Class
