' Paints the sign and separator glyphs of the LED number display onto a caller-supplied Graphics.
' DrawPlusMinus places a plus and a lower minus bar from the first LED's rectangle, m_LedX/m_LedY
' and m_SegmentWidth, then lights the one matching the sign of m_Value. DrawColon draws a colon,
' comma or point to the right of a chosen LED, sized either from the first LED or from stored
' adjustment fields. Each method creates and disposes its own brushes.
#Region "Imports statements"

Imports System.Resources
Imports TALSALIA.Win.NumberLedComponent.Design

#End Region

Partial Public Class NumberLed
    Inherits System.Windows.Forms.UserControl

#Region "Variables And Storage"

#End Region

#Region "Private functions"

    Private Sub DrawPlusMinus(ByVal g As Graphics)

        Dim linebrush As SolidBrush
        Dim rc As Rectangle
        Dim rcHorizontal As Rectangle
        Dim rcVertical As Rectangle
        Dim nSize As Integer
        Dim nOffset As Integer

        ' Sizes scale with the first LED's height: for a height of 69, each bar is 23 pixels long
        ' and sits 3 pixels in from the top or bottom.
        nSize = CInt(mi_Leds(0).rc.Height / 3)
        nOffset = CInt(mi_Leds(0).rc.Height / 23)

        rcVertical.Height = nSize
        rcVertical.Width = m_SegmentWidth
        rcVertical.X = CInt(m_LedX + mi_Leds(0).rc.Width / 2 - m_SegmentWidth / 2)
        rcVertical.Y = m_LedY + nOffset + 1

        ' All three bars are first painted in the off color, so the unlit sign still shows in that
        ' color.
        linebrush = New SolidBrush(m_LedOffColor)

        g.FillRectangle(linebrush, rcVertical)

        rcHorizontal.Height = m_SegmentWidth
        rcHorizontal.Width = nSize
        ' Centering the horizontal bar on the vertical one makes them cross at their midpoints,
        ' forming the plus.
        rcHorizontal.X = CInt(rcVertical.Left + m_SegmentWidth / 2 - nSize / 2)
        rcHorizontal.Y = CInt(rcVertical.Top + nSize / 2 - m_SegmentWidth / 2)

        g.FillRectangle(linebrush, rcHorizontal)

        rc = rcHorizontal
        ' The minus reuses the horizontal bar's size but sits near the first LED's bottom edge
        ' instead of its top.
        rc.Y = CInt(mi_Leds(0).rc.Top + mi_Leds(0).rc.Height - nOffset - nSize / 2 - m_SegmentWidth / 2 + 2)

        g.FillRectangle(linebrush, rc)

        If (Not linebrush Is Nothing) Then
            linebrush.Dispose()
            linebrush = Nothing
        End If

        linebrush = New SolidBrush(m_LedOnColor)

        ' Zero counts as positive and lights the plus.
        If (m_Value >= 0) Then
            g.FillRectangle(linebrush, rcVertical)
            g.FillRectangle(linebrush, rcHorizontal)
        Else
            g.FillRectangle(linebrush, rc)
        End If

        If (Not linebrush Is Nothing) Then
            linebrush.Dispose()
            linebrush = Nothing
        End If

    End Sub

    Private Sub DrawColon(ByVal g As Graphics, ByVal nColonIndex As Integer, ByVal nAlpha As String)

        Dim brush As SolidBrush
        Dim rc As Rectangle
        Dim nDecimalSize As Integer
        Dim nStart As Integer
        Dim nStop As Integer
        Dim nTop As Integer
        Dim nBottom As Integer
        Dim nXOffset As Integer
        Dim nYOffset As Integer

        brush = New SolidBrush(m_LedOnColor)

        rc = Me.mi_Leds(0).rc

        ' Mode 0 derives the dot from the LED: size is a tenth of the height, at least 3, and the
        ' gap is 40% of the width. The size is saved to m_DecimalSize, so other modes start from
        ' it.
        If Me.m_AdjustMode = 0 Then
            nDecimalSize = CInt(rc.Height / 10)
            If nDecimalSize < 3 Then
                nDecimalSize = 3
            End If
            nStart = CInt(rc.Width * 0.4)
            nXOffset = 0
            nYOffset = 0
            m_DecimalSize = nDecimalSize
        Else
            nDecimalSize = m_DecimalSize
            nStart = m_LedSeparation
            nXOffset = m_DecimalXOffset
            nYOffset = m_DecimalYOffset
        End If

        If m_LedType = NumberLed_Types.Normal Then
            ' Centers the dot in the gap after LED nColonIndex: with right edge 100, gap 12 and
            ' size 5, nStart is CInt(103.5) = 104 and nStop is 109.
            nStart = CInt(Me.mi_Leds(nColonIndex).rc.Right + nStart / 2 - nDecimalSize / 2 + nXOffset)
        Else
            ' Other LED types pull the dot left by a twentieth of the LED width.
            nStart = CInt(Me.mi_Leds(nColonIndex).rc.Right + nStart / 2 - nDecimalSize / 2 - Me.mi_Leds(nColonIndex).rc.Width / 20 + nXOffset)
        End If
        nStop = nStart + nDecimalSize

        ' A colon puts dots at one and two thirds of the first LED's height. A comma or any other
        ' character puts one dot a tenth of the height above the bottom.
        If nAlpha = ":" Then
            nTop = CInt(rc.Top + rc.Height / 3 - nDecimalSize / 2 + nYOffset)
            nBottom = nTop + nDecimalSize
            If Me.m_DecimalShape = 0 Then
                g.FillRectangle(brush, nStart, nTop, nStop - nStart + 1, nBottom - nTop + 1)
            Else
                g.FillEllipse(brush, nStart, nTop, nStop - nStart + 1, nBottom - nTop + 1)
            End If

            nTop = CInt(rc.Top + rc.Height * 2 / 3 - nDecimalSize / 2 + nYOffset)
            nBottom = nTop + nDecimalSize

            If Me.m_DecimalShape = 0 Then
                g.FillRectangle(brush, nStart, nTop, nStop - nStart + 1, nBottom - nTop + 1)
            Else
                g.FillEllipse(brush, nStart, nTop, nStop - nStart + 1, nBottom - nTop + 1)
            End If
        ElseIf nAlpha = "," Then
            nTop = CInt(rc.Top + rc.Height - nDecimalSize / 2 - rc.Height / 10 + nYOffset)
            nBottom = nTop + nDecimalSize

            If Me.m_DecimalShape = 0 Then
                g.FillRectangle(brush, nStart, nTop, nStop - nStart + 1, nBottom - nTop + 1)
            Else
                g.FillEllipse(brush, nStart, nTop, nStop - nStart + 1, nBottom - nTop + 1)
            End If

            Dim nPenWidth As Integer
            ' Tail thickness is a sixth of the dot size, at least 2. It drops to 1 below size 5
            ' and to 0 below size 3.
            nPenWidth = CInt(nDecimalSize / 6)
            If nPenWidth < 2 Then
                nPenWidth = 2
            End If
            If nDecimalSize < 5 Then
                nPenWidth = 1
            End If
            If nDecimalSize < 3 Then
                nPenWidth = 0
            End If
            ' The comma tail is a vertical stroke below the dot's right edge plus a foot along its
            ' bottom.
            g.FillRectangle(brush, nStop - nPenWidth, nBottom, nPenWidth + 1, nDecimalSize + 1)
            g.FillRectangle(brush, nStart, nBottom + nDecimalSize - nPenWidth + 1, nStop - nStart + 1, nPenWidth + 1)
        Else
            nTop = CInt(rc.Top + rc.Height - nDecimalSize / 2 - rc.Height / 10 + nYOffset)
            nBottom = nTop + nDecimalSize

            If Me.m_DecimalShape = 0 Then
                g.FillRectangle(brush, nStart, nTop, nStop - nStart + 1, nBottom - nTop + 1)
            Else
                g.FillEllipse(brush, nStart, nTop, nStop - nStart + 1, nBottom - nTop + 1)
            End If
        End If

        If (Not brush Is Nothing) Then
            brush.Dispose()
            brush = Nothing
        End If
    End Sub

#End Region

End Class
