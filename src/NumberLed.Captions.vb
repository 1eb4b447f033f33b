Partial Public Class NumberLed
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Draws every caption in its order: the box's shadow, the box filled from BackFillStartColor
    ''' to BackFillEndColor (nothing when both are fully transparent), its border, then the text at
    ''' AlignMode in the box, turned by Angle about the box's centre, with its shadow and Style.
    ''' </summary>
    Private Sub PrintCaption(ByVal g As Graphics)
        Dim item As CaptionItem
        For Each item In m_Captions
            Dim rc As New Rectangle(item.X, item.Y, item.Width, item.Height)
            If (rc.Width < 1) Or (rc.Height < 1) Then Continue For

            If (item.BackShadowWidth > 0) Then
                Dim rcShadow As Rectangle = rc
                rcShadow.Offset(item.BackShadowWidth, item.BackShadowWidth)
                Using br As New SolidBrush(Color.FromArgb(96, Color.Black))
                    g.FillRectangle(br, rcShadow)
                End Using
            End If
            If (item.BackFillStartColor.A > 0) Or (item.BackFillEndColor.A > 0) Then
                Using br As Brush = GetGradientBrush(rc, item.BackFillStartColor, item.BackFillEndColor, item.BackGradientMode)
                    g.FillRectangle(br, rc)
                End Using
            End If
            If (item.BorderWidth > 0) Then Call DrawCaptionBorder(g, rc, item)

            ' The text is placed at AlignMode in the box, then the whole is turned about the
            ' box's centre: column AlignMode Mod 3 and row AlignMode \ 3 of the box.
            Dim sz As SizeF = g.MeasureString(item.Text, item.Font)
            Dim x As Single = -rc.Width / 2.0F + (rc.Width - sz.Width) * (item.AlignMode Mod 3) / 2.0F
            Dim y As Single = -rc.Height / 2.0F + (rc.Height - sz.Height) * (item.AlignMode \ 3) / 2.0F
            Dim state As Drawing2D.GraphicsState = g.Save()
            g.TranslateTransform(rc.X + rc.Width / 2.0F, rc.Y + rc.Height / 2.0F)
            g.RotateTransform(-item.Angle)
            If (item.ShadowWidth > 0) Then
                Call DrawCaptionText(g, item, Color.FromArgb(item.Color.A \ 2, Color.Black), x + item.ShadowWidth, y + item.ShadowWidth)
            End If
            If (item.Style >= 1) And (item.Style <= 6) Then
                ' Raised: light above left, dark below right; Lowed the other way round.
                Dim nDepth As Integer = (item.Style - 1) Mod 3 + 1
                If (item.Style >= 4) Then nDepth = -nDepth
                Call DrawCaptionText(g, item, Color.FromArgb(item.Color.A, Color.White), x - nDepth, y - nDepth)
                Call DrawCaptionText(g, item, Color.FromArgb(item.Color.A, Color.DimGray), x + nDepth, y + nDepth)
            End If
            Call DrawCaptionText(g, item, item.Color, x, y)
            g.Restore(state)
        Next
    End Sub

    Private Sub DrawCaptionText(ByVal g As Graphics, ByVal item As CaptionItem, ByVal nColor As Color, ByVal x As Single, ByVal y As Single)
        Using br As New SolidBrush(nColor)
            g.DrawString(item.Text, item.Font, br, x, y)
        End Using
    End Sub

    ''' <summary>
    ''' BorderWidth pixels inside the box: flat in BorderColor, or 3D with the top and left edges
    ''' lighter and the bottom and right edges darker than BorderColor.
    ''' </summary>
    Private Sub DrawCaptionBorder(ByVal g As Graphics, ByVal rc As Rectangle, ByVal item As CaptionItem)
        Dim w As Integer = Math.Min(item.BorderWidth, Math.Min(rc.Width, rc.Height) \ 2)
        Dim cLight As Color = item.BorderColor, cDark As Color = item.BorderColor
        If (item.BorderStyle = 1) Then
            cLight = Color.FromArgb(item.BorderColor.A, ControlPaint.LightLight(item.BorderColor))
            cDark = Color.FromArgb(item.BorderColor.A, ControlPaint.Dark(item.BorderColor))
        End If
        Using brLight As New SolidBrush(cLight), brDark As New SolidBrush(cDark)
            g.FillRectangle(brLight, rc.X, rc.Y, rc.Width, w)
            g.FillRectangle(brLight, rc.X, rc.Y + w, w, rc.Height - w)
            g.FillRectangle(brDark, rc.X + w, rc.Bottom - w, rc.Width - w, w)
            g.FillRectangle(brDark, rc.Right - w, rc.Y + w, w, rc.Height - 2 * w)
        End Using
    End Sub

End Class
