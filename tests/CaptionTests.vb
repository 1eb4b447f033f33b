''' <summary>
''' Checks captions drawn over a black face with blank digits. Each test adds CaptionItem boxes to
''' led.Captions, calls cstRedraw, and finds the captions in led.Image by exact-colour pixel counts
''' or by the bounding box of one colour. The colours used appear nowhere else in the image. A count
''' over the whole face therefore equals the count over one box only when none of that colour falls
''' outside it.
''' </summary>
Public Class CaptionTests

    ''' <summary>A black face, so that only the captions show colour.</summary>
    Private Shared Function NewFace() As NumberLed
        Dim led As NumberLed = Helpers.NewFace(300, 200)
        led.BackGradientMode = 0
        led.BackFillStartColor = Color.Black
        Return led
    End Function

    ''' <summary>
    ''' Copies the rectangle into X, Y, Width and Height, and gives every caption the same bold
    ''' 14-point Arial, so only text, box and colour differ between tests.
    ''' </summary>
    Private Shared Function NewCaption(ByVal text As String, ByVal rc As Rectangle, ByVal textColor As Color) As CaptionItem
        Dim item As New CaptionItem
        item.Text = text
        item.X = rc.X
        item.Y = rc.Y
        item.Width = rc.Width
        item.Height = rc.Height
        item.Color = textColor
        item.Font = New Font("Arial", 14, FontStyle.Bold)
        Return item
    End Function

    ''' <summary>The bounds of the pixels of colour c in img.</summary>
    Private Shared Function Bounds(ByVal img As Image, ByVal c As Color) As Rectangle
        Dim bmp As Bitmap = CType(img, Bitmap)
        ' Starting left and top at the far edges and right and bottom at -1 lets the first hit set
        ' all four. With no hit, this face gives FromLTRB(300, 200, 0, 0), a rectangle of negative
        ' size.
        Dim left As Integer = bmp.Width, top As Integer = bmp.Height, right As Integer = -1, bottom As Integer = -1
        For y As Integer = 0 To bmp.Height - 1
            For x As Integer = 0 To bmp.Width - 1
                ' ToArgb is compared because Color equality also weighs a colour's name, and a
                ' pixel read back carries none.
                If bmp.GetPixel(x, y).ToArgb() = c.ToArgb() Then
                    left = Math.Min(left, x) : right = Math.Max(right, x)
                    top = Math.Min(top, y) : bottom = Math.Max(bottom, y)
                End If
            Next
        Next
        ' Right and bottom hold the last matching pixels, while FromLTRB treats them as exclusive
        ' edges; hits from x 10 to 19 give a width of 10.
        Return Rectangle.FromLTRB(left, top, right + 1, bottom + 1)
    End Function

    <Fact>
    Public Sub EachCaptionDrawsItsBoxAndTextInsideItsBox()
        Using led As NumberLed = NewFace()
            Dim rc1 As New Rectangle(10, 10, 120, 40), rc2 As New Rectangle(150, 120, 120, 40)
            Dim first As CaptionItem = NewCaption("HH", rc1, Color.Red)
            first.BackFillStartColor = Color.Lime
            first.BackFillEndColor = Color.Lime
            Dim second As CaptionItem = NewCaption("HH", rc2, Color.Yellow)
            second.BackFillStartColor = Color.Blue
            second.BackFillEndColor = Color.Blue
            led.Captions.Add(first)
            led.Captions.Add(second)
            led.cstRedraw()
            For Each pair In {Tuple.Create(rc1, Color.Red), Tuple.Create(rc1, Color.Lime), Tuple.Create(rc2, Color.Yellow), Tuple.Create(rc2, Color.Blue)}
                Dim inside As Integer = CountColor(led.Image, pair.Item1, pair.Item2)
                Assert.True(inside > 0, pair.Item2.Name & " missing")
                Assert.Equal(inside, CountColor(led.Image, New Rectangle(0, 0, 300, 200), pair.Item2))
            Next

            led.Captions.Clear()
            led.cstRedraw()
            Assert.Equal(0, CountColor(led.Image, rc1, Color.Red))
            Assert.Equal(0, CountColor(led.Image, rc1, Color.Lime))
        End Using
    End Sub

    <Fact>
    Public Sub AlignModePlacesTheTextInItsBox()
        Using led As NumberLed = NewFace()
            Dim rc As New Rectangle(10, 10, 280, 40)
            Dim item As CaptionItem = NewCaption("HH", rc, Color.Red)
            led.Captions.Add(item)
            ' The box runs from x 10 to 290, so its middle is 150: AlignMode 3 must keep all red
            ' left of it, and 5 all red right of it.
            item.AlignMode = 3
            led.cstRedraw()
            Assert.True(Bounds(led.Image, Color.Red).Right < 150)
            item.AlignMode = 5
            led.cstRedraw()
            Assert.True(Bounds(led.Image, Color.Red).Left > 150)
        End Using
    End Sub

    <Fact>
    Public Sub AngleNinetyTurnsAWideTextUpright()
        Using led As NumberLed = NewFace()
            Dim item As CaptionItem = NewCaption("WWWWW", New Rectangle(100, 20, 100, 160), Color.Red)
            item.AlignMode = 4
            led.Captions.Add(item)
            led.cstRedraw()
            Dim flat As Rectangle = Bounds(led.Image, Color.Red)
            ' Unturned, five W's are more than twice as wide as tall. At 90 degrees the ratio must
            ' flip, and the turned text must still lie inside its box.
            Assert.True(flat.Width > 2 * flat.Height)
            item.Angle = 90
            led.cstRedraw()
            Dim upright As Rectangle = Bounds(led.Image, Color.Red)
            Assert.True(upright.Height > 2 * upright.Width)
            Assert.True(New Rectangle(100, 20, 100, 160).Contains(upright))
        End Using
    End Sub

End Class
