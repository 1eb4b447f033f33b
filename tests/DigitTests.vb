Imports System.Globalization
Imports System.Threading

Public Class DigitTests

    ''' <summary>
    ''' Every LedType must light the same segments for 1 and for L, in yellow, the on colour NewLed
    ''' leaves.
    ''' </summary>
    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub NumberAndTextLightTheirSegments(ByVal ledType As Integer)
        Using led As NumberLed = NewLed()
            led.LedType = ledType
            led.Mode = 0
            led.Decimals = 0
            led.Value = 1
            led.cstRedraw()
            ' DigitRect(6) is (284, 20, 30, 50), the last of seven places, where a 1 with no
            ' decimals lands.
            Dim rc As Rectangle = DigitRect(6)
            ' "1" lights the upper and lower right-hand bars of the last digit, nothing on its
            ' left and nothing outside it.
            Assert.True(CountColor(led.Image, New Rectangle(rc.X + 20, rc.Y, 10, 25), Color.Yellow) > 20)
            Assert.True(CountColor(led.Image, New Rectangle(rc.X + 20, rc.Y + 25, 10, 25), Color.Yellow) > 20)
            Assert.Equal(0, CountColor(led.Image, New Rectangle(rc.X, rc.Y, 12, rc.Height), Color.Yellow))
            ' Grown by 3 on each side, the last digit's box must hold every yellow pixel of the
            ' 340 x 100 image; it is shrunk back for the L checks.
            rc.Inflate(3, 3)
            Assert.Equal(CountColor(led.Image, New Rectangle(0, 0, 340, 100), Color.Yellow), CountColor(led.Image, rc, Color.Yellow))
            rc.Inflate(-3, -3)

            led.Mode = 1
            led.AlphaText = "L"
            led.cstRedrawDynamic()
            ' "L" lights the left bar and the bottom, not the top right.
            Assert.True(CountColor(led.Image, New Rectangle(rc.X, rc.Y, 8, rc.Height), Color.Yellow) > 40)
            Assert.Equal(0, CountColor(led.Image, New Rectangle(rc.X + 18, rc.Y, 12, 20), Color.Yellow))
        End Using
    End Sub

    ''' <summary>
    ''' 2.25 is exact as a double, so the expected 2.3 shows that halves are not rounded to even.
    ''' PlusMinusMode 1 puts + before 0, and mode 2 drops the sign of -5. With leading zeros the
    ''' point rides on a digit, so -00004.2 fills seven places like 0000042, the sign taking one of
    ''' them.
    ''' </summary>
    <Theory>
    <InlineData(1234.567, 2, 0, False, "1234.57")>
    <InlineData(2.25, 1, 0, False, "2.3")>
    <InlineData(-3.14159, 1, 0, False, "-3.1")>
    <InlineData(0.0, 0, 1, False, "+0")>
    <InlineData(-5.0, 0, 2, False, "5")>
    <InlineData(42.0, 0, 0, True, "0000042")>
    <InlineData(-4.2, 1, 1, True, "-00004.2")>
    Public Sub DigitalModeShowsTheValueByItsRules(ByVal value As Double, ByVal decimals As Integer, ByVal plusMinusMode As Integer, ByVal leadingZeros As Boolean, ByVal expected As String)
        Using led As NumberLed = NewLed()
            led.Mode = 0
            led.Value = value
            led.Decimals = decimals
            led.PlusMinusMode = plusMinusMode
            led.LeadingZeros = leadingZeros
            led.cstRedraw()
            ' AlphaText reads back the last number drawn.
            Assert.Equal(expected, led.AlphaText)
        End Using
    End Sub

    <Fact>
    Public Sub ThePointIsADotWhateverTheCulture()
        Dim saved As CultureInfo = Thread.CurrentThread.CurrentCulture
        ' German formatting uses a comma as the decimal separator, yet a dot is expected; Finally
        ' restores the thread's culture for the tests that follow.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Try
            Using led As NumberLed = NewLed()
                led.Mode = 0
                led.Value = 1.5
                led.cstRedraw()
                Assert.Equal("1.5", led.AlphaText)
            End Using
        Finally
            Thread.CurrentThread.CurrentCulture = saved
        End Try
    End Sub

    <Fact>
    Public Sub SettersIgnoreOutOfRangeValuesAndKeepDecimalsBelowTheDigits()
        Using led As NumberLed = NewLed()
            led.LedType = 3
            led.ItalicAngle = 60
            ' The out-of-range LedType and ItalicAngle are dropped, leaving 1 and 90. Decimals is
            ' clamped instead, to one less than LEDBitNum: 5 with three digits becomes 2, and
            ' cutting to two digits pulls it down to 1.
            Assert.Equal(1, led.LedType)
            Assert.Equal(90, led.ItalicAngle)
            led.LEDBitNum = 3
            led.Decimals = 5
            Assert.Equal(2, led.Decimals)
            led.LEDBitNum = 2
            Assert.Equal(1, led.Decimals)
        End Using
    End Sub

    <Fact>
    Public Sub AResizedControlDrawsAtItsNewSize()
        Using led As NumberLed = NewLed()
            led.AdjustMode = 0
            ' A margin of 20 above and below, as in the default layout, leaves 160 - 40 = 120 for
            ' the digits.
            led.Size = New Size(500, 160)
            led.cstRedraw()
            Assert.Equal(New Size(500, 160), led.Image.Size)
            ' AdjustMode 0 fits the digits to the new size.
            Assert.Equal(160 - 2 * 20, led.LedHeight)
        End Using
    End Sub

    <Fact>
    Public Sub APropertyChangeRepaintsWhileAutoRedrawIsOn()
        Dim led As NumberLed = NewLed()
        Using frm As Form = ShowOnForm(led)
            ' No cstRedraw here: with AutoRedraw on, DoEvents lets the repaint run. 7 shows as 7.0
            ' because one decimal is drawn by default.
            led.Mode = 0
            led.Value = 7
            Application.DoEvents()
            Assert.Equal("7.0", led.AlphaText)

            ' While AutoRedraw is off, setting Value draws nothing, so the read-back AlphaText
            ' stays 7.0. Turning AutoRedraw on again paints the pending 8.
            led.AutoRedraw = False
            led.Value = 8
            Application.DoEvents()
            Assert.Equal("7.0", led.AlphaText)
            led.AutoRedraw = True
            Application.DoEvents()
            Assert.Equal("8.0", led.AlphaText)
        End Using
    End Sub

End Class
