''' <summary>
''' Checks how NumberLed paints its face, pixel by pixel. Each test takes a 200 x 100 face with no
''' border and blank digits, filled from red to blue, changes one fill, border, effect or picture
''' property, calls cstRedraw and samples led.Image. Most samples are compared within a per-channel
''' tolerance, since gradients and bevels blend. The last test shows the control on a form instead.
''' </summary>
Public Class BackgroundTests

    ''' <summary>A plain face filled from red to blue.</summary>
    Private Shared Function NewFace() As NumberLed
        ' Qualified by the module name, because this class's own parameterless NewFace hides the
        ' module function of the same name.
        Dim led As NumberLed = Helpers.NewFace(200, 100)
        led.BackFillStartColor = Color.Red
        led.BackFillEndColor = Color.Blue
        Return led
    End Function

    ''' <summary>
    ''' Each row is a mode, then a pixel that must be red and one that must be blue; mode 2, for
    ''' example, runs from red at (100, 0) to blue at (100, 99). An end X of -1 marks mode 0, which
    ''' fills with red alone, so the far corner is checked for red instead.
    ''' </summary>
    <Theory>
    <InlineData(0, 100, 50, -1, -1)>
    <InlineData(1, 0, 50, 199, 50)>
    <InlineData(2, 100, 0, 100, 99)>
    <InlineData(3, 100, 50, 0, 0)>
    <InlineData(4, 0, 0, 199, 99)>
    <InlineData(5, 199, 0, 0, 99)>
    <InlineData(6, 100, 50, 0, 50)>
    <InlineData(7, 100, 50, 100, 0)>
    Public Sub EachGradientModePutsItsColoursInPlace(ByVal mode As Integer, ByVal startX As Integer, ByVal startY As Integer, ByVal endX As Integer, ByVal endY As Integer)
        Using led As NumberLed = NewFace()
            led.BackGradientMode = mode
            led.cstRedraw()
            AssertNear(Color.Red, Pixel(led.Image, startX, startY))
            If (endX >= 0) Then
                AssertNear(Color.Blue, Pixel(led.Image, endX, endY))
            Else
                AssertNear(Color.Red, Pixel(led.Image, 199, 99))
            End If
        End Using
    End Sub

    <Fact>
    Public Sub BorderModesAndShapesDrawTheirRings()
        Using led As NumberLed = NewFace()
            led.BackGradientMode = 0
            led.BorderColor = Color.Lime
            led.BorderLight = Color.White
            led.BorderShadow = Color.Black
            led.BorderWidth = 4
            led.cstRedraw()
            AssertNear(Color.Red, Pixel(led.Image, 1, 50))

            led.BorderMode = 1
            led.cstRedraw()
            AssertNear(Color.Lime, Pixel(led.Image, 1, 50))
            ' Width 4 drew nothing while BorderMode was 0; the flat ring now covers x = 1 but ends
            ' before x = 6.
            AssertNear(Color.Red, Pixel(led.Image, 6, 50))

            ' Edged: a raised outer bevel lit from the top left, the flat ring, then a lowed
            ' inner bevel, shadowed at the top left.
            led.BorderMode = 2
            led.OutLineWidth = 6
            led.InLineWidth = 6
            led.cstRedraw()
            ' The bevel samples allow 40 per channel instead of the default 24. With a 6-pixel
            ' outer bevel, y = 7 lands in the Lime ring and (12, 12) in the inner bevel.
            AssertNear(Color.White, Pixel(led.Image, 1, 1), 40)
            AssertNear(Color.Black, Pixel(led.Image, 198, 98), 40)
            AssertNear(Color.Lime, Pixel(led.Image, 100, 7))
            AssertNear(Color.Black, Pixel(led.Image, 12, 12), 40)
            AssertNear(Color.Red, Pixel(led.Image, 100, 50))

            ' A circular face leaves its corners in the back colour.
            led.BorderShape = 1
            led.cstRedraw()
            AssertNear(led.BackColor, Pixel(led.Image, 2, 2))
            AssertNear(Color.Red, Pixel(led.Image, 100, 50))
        End Using
    End Sub

    <Fact>
    Public Sub GlassBrightensTheUpperHalfOnly()
        Using led As NumberLed = NewFace()
            led.BackGradientMode = 0
            led.cstRedraw()
            Dim upper As Color = Pixel(led.Image, 100, 20), lower As Color = Pixel(led.Image, 100, 80)
            led.Effect = 1
            led.cstRedraw()
            ' GetBrightness runs from 0 to 1, so the upper sample must gain more than a tenth,
            ' while the lower one must match exactly.
            Assert.True(Pixel(led.Image, 100, 20).GetBrightness() > upper.GetBrightness() + 0.1)
            Assert.Equal(lower, Pixel(led.Image, 100, 80))
        End Using
    End Sub

    <Fact>
    Public Sub TheBackPictureCoversTheFace()
        Using led As NumberLed = NewFace(), picture As New Bitmap(10, 10)
            Using g As Graphics = Graphics.FromImage(picture)
                g.Clear(Color.Green)
            End Using
            ' A clone is handed over, so disposing picture when the Using ends leaves the
            ' control's image alone.
            led.BackPicture = CType(picture.Clone(), Image)
            led.cstRedraw()
            AssertNear(Color.Green, Pixel(led.Image, 100, 50))
        End Using
    End Sub

    <Fact>
    Public Sub ATransparentFacePaintsWithoutAnException()
        Dim led As NumberLed = NewFace()
        Using frm As Form = ShowOnForm(led)
            led.BackTransparent = True
            ' Refresh paints at once, so OnPaintBackground runs with BackTransparent set before
            ' the check.
            led.Refresh()
            Application.DoEvents()
            Assert.Equal(Color.Transparent, led.BackColor)
        End Using
    End Sub

End Class
