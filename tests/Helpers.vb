Imports TALSALIA.Win.PrideNex

Friend Module Helpers

    ''' <summary>
    ''' A NumberLed behind the licence switch, 340 x 100, with the default hand-made layout:
    ''' digit i at (20 + 44 i, 20), 30 x 50.
    ''' </summary>
    Function NewLed() As NumberLed
        PRIDENEXLicenseProvider.TestGrant = True
        Dim led As New NumberLed()
        led.Size = New Size(340, 100)
        Return led
    End Function

    ''' <summary>
    ''' A NumberLed of the given size with no border and blank digits in a transparent off colour,
    ''' so that only the face and what lies on it show colour.
    ''' </summary>
    Function NewFace(ByVal width As Integer, ByVal height As Integer) As NumberLed
        Dim led As NumberLed = NewLed()
        led.Size = New Size(width, height)
        led.BorderMode = 0
        led.Mode = 1
        led.AlphaText = ""
        led.LedOffColor = Color.Transparent
        Return led
    End Function

    Function DigitRect(ByVal index As Integer) As Rectangle
        Return New Rectangle(20 + 44 * index, 20, 30, 50)
    End Function

    ''' <summary>How many pixels of rc in img are exactly c.</summary>
    Function CountColor(ByVal img As Image, ByVal rc As Rectangle, ByVal c As Color) As Integer
        Dim bmp As Bitmap = CType(img, Bitmap)
        rc.Intersect(New Rectangle(0, 0, bmp.Width, bmp.Height))
        Dim n As Integer = 0
        For y As Integer = rc.Top To rc.Bottom - 1
            For x As Integer = rc.Left To rc.Right - 1
                If bmp.GetPixel(x, y).ToArgb() = c.ToArgb() Then n += 1
            Next
        Next
        Return n
    End Function

    Function Pixel(ByVal img As Image, ByVal x As Integer, ByVal y As Integer) As Color
        Return CType(img, Bitmap).GetPixel(x, y)
    End Function

    Sub AssertNear(ByVal expected As Color, ByVal actual As Color, Optional ByVal tolerance As Integer = 24)
        Dim close As Boolean = Math.Abs(CInt(expected.R) - actual.R) <= tolerance AndAlso Math.Abs(CInt(expected.G) - actual.G) <= tolerance AndAlso Math.Abs(CInt(expected.B) - actual.B) <= tolerance
        Assert.True(close, "expected near " & expected.ToString() & ", got " & actual.ToString())
    End Sub

    ''' <summary>
    ''' Runs action on the open form named formName once it is visible, from a timer, so that a
    ''' test can work a modal dialog that its own call opens.
    ''' </summary>
    Sub WhenShown(ByVal formName As String, ByVal action As Action(Of Form))
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Name = formName AndAlso f.Visible Then
                                       t.Stop()
                                       t.Dispose()
                                       action(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>A shown form holding led, so that its repaints run as on screen.</summary>
    Function ShowOnForm(ByVal led As NumberLed) As Form
        Dim frm As New Form With {.ClientSize = New Size(360, 120)}
        frm.Controls.Add(led)
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

End Module
