''' <summary>
''' One caption of a NumberLed: a text in a box at (X, Y, Width, Height), drawn by
''' NumberLed.PrintCaption. The property page's Caption tab edits every property.
''' </summary>
<Serializable()> Public Class CaptionItem

    ''' <summary>The text's place in its box: 0 TopLeft, 1 TopCenter, ... 8 BottomRight.</summary>
    Public Property AlignMode() As Integer = 0
    ''' <summary>Degrees, 0 to 360, counter-clockwise about the box's centre.</summary>
    Public Property Angle() As Integer = 0
    Public Property BackFillEndColor() As Color = Color.Transparent
    Public Property BackFillStartColor() As Color = Color.Transparent
    ''' <summary>0 to 7, as NumberLed.BackGradientMode.</summary>
    Public Property BackGradientMode() As Integer = 0
    ''' <summary>0 to 10 pixels: the box's shadow.</summary>
    Public Property BackShadowWidth() As Integer = 0
    Public Property BorderColor() As Color = Color.Black
    ''' <summary>0 Flat, 1 3D.</summary>
    Public Property BorderStyle() As Integer = 0
    ''' <summary>0 to 10 pixels.</summary>
    Public Property BorderWidth() As Integer = 0
    Public Property Color() As Color = Color.Black
    Public Property Font() As Font = New Font("Arial", 9.0!)
    Public Property Height() As Integer = 20
    ''' <summary>0 to 10 pixels: the text's shadow.</summary>
    Public Property ShadowWidth() As Integer = 0
    ''' <summary>0 Flat, 1 to 3 Raised by 1 to 3 pixels, 4 to 6 Lowed by 1 to 3 pixels.</summary>
    Public Property Style() As Integer = 0
    Public Property Text() As String = "Caption"
    Public Property Width() As Integer = 100
    Public Property X() As Integer = 0
    Public Property Y() As Integer = 0

    Public Overrides Function ToString() As String
        Return Text
    End Function

End Class
