Imports System.Drawing.Drawing2D
Imports System.Globalization

''' <summary>
''' The values of NumberLed.LedType: Normal and Blossomed draw seven segments, Alarm sixteen.
''' </summary>
Public Enum NumberLed_Types
    Normal = 0
    Blossomed = 1
    Alarm = 2
End Enum

Partial Public Class NumberLed
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Returns a copy of nSeg turned about its first point by nAngle degrees, counter-clockwise
    ''' as seen on the screen (y grows downwards). The copy has its own Pt array.
    ''' </summary>
    Private Function RotateSeg(ByVal nSeg As LEDSEGMENT, ByVal nAngle As Double) As LEDSEGMENT
        Dim rv As New LEDSEGMENT
        Dim k As Integer, dx As Integer, dy As Integer
        Dim dblCos As Double = Math.Cos(nAngle / 180 * Math.PI)
        Dim dblSin As Double = Math.Sin(nAngle / 180 * Math.PI)
        rv.Initialize()
        For k = 0 To UBound(rv.Pt)
            dx = nSeg.Pt(k).X - nSeg.Pt(0).X
            dy = nSeg.Pt(k).Y - nSeg.Pt(0).Y
            rv.Pt(k).X = nSeg.Pt(0).X + dx * dblCos + dy * dblSin
            rv.Pt(k).Y = nSeg.Pt(0).Y - dx * dblSin + dy * dblCos
        Next
        Return rv
    End Function

    ''' <summary>
    ''' Returns a copy of nSeg moved by (nDX, nDY). The copy has its own Pt array.
    ''' </summary>
    Private Function ParallelSeg(ByVal nSeg As LEDSEGMENT, ByVal nDX As Integer, ByVal nDY As Integer) As LEDSEGMENT
        Dim rv As New LEDSEGMENT
        Dim k As Integer
        rv.Initialize()
        For k = 0 To UBound(rv.Pt)
            rv.Pt(k).X = nSeg.Pt(k).X + nDX
            rv.Pt(k).Y = nSeg.Pt(k).Y + nDY
        Next
        Return rv
    End Function

    ''' <summary>
    ''' The text that digital mode shows: Value rounded to Decimals places with "." as the point.
    ''' "-" goes before a negative number; PlusMinusMode 1 also puts "+" before zero and positive
    ''' numbers; PlusMinusMode 2 puts no sign in the text, since DrawPlusMinus draws it in its own
    ''' slot. LeadingZeros pads with "0" after the sign until sign and digits fill LEDBitNum
    ''' positions; the point takes no position.
    ''' </summary>
    Private Function GetDigitalStr() As String
        Dim dblValue As Double = Math.Round(m_Value, m_Decimals, MidpointRounding.AwayFromZero)
        Dim strDigits As String = Math.Abs(dblValue).ToString("F" & m_Decimals, CultureInfo.InvariantCulture)
        Dim strSign As String = ""
        If (m_PlusMinusMode <> 2) Then
            If (dblValue < 0) Then
                strSign = "-"
            ElseIf (m_PlusMinusMode = 1) Then
                strSign = "+"
            End If
        End If
        If (m_LeadingZeros) Then
            strDigits = New String("0"c, Math.Max(0, m_LEDBitNum - Len(strSign) - Len(strDigits.Replace(".", "")))) & strDigits
        End If
        Return strSign & strDigits
    End Function

    ''' <summary>
    ''' Sets g's smoothing from GraphicSmooth: 0 HighSpeed, 1 Default, 2 AntiAlias. With nFlag
    ''' False, g draws at high speed whatever GraphicSmooth says.
    ''' </summary>
    Private Sub SetGraphicSmooth(ByVal g As Graphics, ByVal nFlag As Boolean)
        Dim nMode As Integer = m_GraphicSmooth
        If (Not nFlag) Then nMode = 0
        Select Case nMode
            Case 0
                g.SmoothingMode = SmoothingMode.HighSpeed
            Case 1
                g.SmoothingMode = SmoothingMode.Default
            Case Else
                g.SmoothingMode = SmoothingMode.AntiAlias
        End Select
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        Call DrawGraph()
    End Sub

    ''' <summary>
    ''' Makes both buffers anew at the new size and lays the digits out again. Before
    ''' CstCtrl_Init has made the buffers, and after CstCtrl_Terminate, there is nothing to
    ''' resize.
    ''' </summary>
    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        If (Not m_Image Is Nothing) Then
            m_Image.Dispose()
            mi_StaticImage.Dispose()
            m_Image = New System.Drawing.Bitmap(Math.Max(Me.Width, 1), Math.Max(Me.Height, 1))
            mi_StaticImage = New System.Drawing.Bitmap(Math.Max(Me.Width, 1), Math.Max(Me.Height, 1))
            Call LocateLed()
        End If
        MyBase.OnResize(e)
    End Sub

End Class
