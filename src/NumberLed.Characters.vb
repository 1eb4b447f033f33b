' Turns a one-character string into lit and unlit segments on one LED of the NumberLed control,
' for either the seven-segment layout or the sixteen-segment layout chosen by m_LedType. The one
' method reads three pieces of control state (m_LedType, m_LedOffColor and the rectangle held in
' mi_Leds) and sends each segment to DrawSeg with the colour it should get. The LED's rectangle
' goes to GetSegsXY before any DrawSeg call, and DrawSeg itself is given only the Graphics, a
' segment index and a colour. The character table is a Select Case in which characters that share
' a shape are grouped in one Case; where the sixteen-segment shapes differ by letter case, an
' inner If picks the branch by the exact string. Most patterns are written out twice, once for the
' full repaint and once for the lit-only pass, so a change to a shape has to be made in both
' places.
#Region "Imports"

Imports System.Drawing.Drawing2D
Imports System.ComponentModel.Design
Imports System.ComponentModel.Design.Serialization


#End Region
Partial Public Class NumberLed
    Inherits System.Windows.Forms.UserControl

#Region " Private Functions "

    ''' <summary>
    ''' Draws one character into the LED at nLedIndex, one DrawSeg call per segment, and returns 1
    ''' if nAlpha is a character it knows or 0 if not. With nFlag False every segment the pattern
    ''' names is painted, lit ones in nOnColor and the rest in m_LedOffColor. With nFlag True only
    ''' the lit segments are painted, so unlit segments keep whatever is already on g. Any m_LedType
    ''' other than Alarm (sixteen segments) takes the seven-segment patterns. Those use segments 0 to 6. The
    ''' sixteen-segment patterns use 0 to 15.
    ''' </summary>
    Private Function ShowLED(ByVal g As Graphics, ByVal nLedIndex As Integer, ByVal nAlpha As String, ByVal nFlag As Boolean, ByVal nOnColor As Color) As Integer

        ' rv is the return value and starts at 1. Only Case Else sets it to 0, so any string
        ' listed in a Case returns 1 even when the call makes no DrawSeg call at all. Two examples
        ' are a blank under nFlag True and a symbol on a seven-segment LED. For instance, "#"
        ' falls to Case Else and returns 0, while "*" on a seven-segment LED returns 1 with
        ' nothing drawn.
        Dim rv As Integer = 1
        ' i is the one loop counter used by every For in every branch, and each loop sets it
        ' afresh, so no value carries from one branch to another. The LED's rectangle enters the
        ' method only through the GetSegsXY call below, which runs before the Select Case, so
        ' every later DrawSeg call receives just g, a segment index and a colour. nLedIndex must
        ' be a valid index into mi_Leds before anything is drawn.
        Dim i As Integer
        '//
        GetSegsXY(mi_Leds(nLedIndex).rc)
        '//
        Select Case nAlpha
            '//
            Case " " '空置
                ' Under nFlag True the blank makes no DrawSeg call, so the LED keeps what g
                ' already holds and 1 is still returned. Only the nFlag False path actually
                ' darkens the LED, painting every segment in m_LedOffColor and none in nOnColor.
                If nFlag = False Then
                    ' Seven-segment blank: indexes 0 to 6, seven calls, all in m_LedOffColor. This
                    ' is the same set of indexes that "8" lights.
                    If m_LedType <> NumberLed_Types.Alarm Then
                        For i = 0 To 6
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                    Else '16-Segment Numball
                        ' Sixteen-segment blank: the loop covers 0 to 11, then 12 alone, then 13
                        ' to 15, so 12 + 1 + 3 = 16 calls reach every index from 0 to 15 once,
                        ' each in m_LedOffColor. Splitting the range into three pieces gives the
                        ' same result as one loop from 0 to 15.
                        For i = 0 To 11
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        DrawSeg(g, 12, m_LedOffColor)
                        '
                        For i = 13 To 15
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                    End If
                End If
            ' Plus sign. On both layouts it is the minus sign with more segments lit. The
            ' seven-segment form adds 7 to the 6 that "-" lights. The sixteen-segment form adds 8
            ' and 9 to the 10 and 11 that "-" lights.
            Case "+"
                ' In the seven-segment branch, "+" is the only pattern in this method that passes
                ' index 7 to DrawSeg; every other seven-segment pattern stays within 0 to 6. The
                ' full repaint paints 0 to 5 off, then 6 and 7 lit, eight calls in all, while the
                ' lit-only pass makes two.
                If m_LedType <> NumberLed_Types.Alarm Then
                    ' Example of the two modes: drawing "+" with nFlag True over an LED that
                    ' showed "8" repaints only 6 and 7, so 0 to 5 stay lit from before and the
                    ' result is not a plus. With nFlag False, 0 to 5 are first painted off and the
                    ' plus comes out on its own.
                    If nFlag = False Then
                        ' 0 to 5 are every seven-segment index other than the 6 and 7 that follow
                        ' lit.
                        For i = 0 To 5
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 7, nOnColor)
                    Else
                        ' Lit-only pass: just 6 and 7, leaving 0 to 5 as they were on g.
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 7, nOnColor)
                    End If
                Else '16-Segment Numball
                    ' Sixteen-segment "+" lights 8 to 11, which is the pair "|" lights (8, 9)
                    ' joined with the pair "-" lights (10, 11). Indexes 0 to 7 and 12 to 15 are
                    ' painted off, so the full repaint makes 16 calls and the lit-only pass makes
                    ' four.
                    If nFlag = False Then
                        For i = 0 To 7
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        For i = 8 To 11
                            DrawSeg(g, i, nOnColor)
                        Next

                        DrawSeg(g, 12, m_LedOffColor)
                        '
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        '
                        For i = 8 To 11
                            DrawSeg(g, i, nOnColor)
                        Next
                    End If

                End If
            ' Minus sign. The seven-segment form lights 6 alone and the sixteen-segment form
            ' lights 10 and 11. Index 6 recurs in the seven-segment "+", and 10 and 11 recur in
            ' "+", "=", "E", "H", "o" and several other sixteen-segment patterns below.
            Case "-"
                If m_LedType <> NumberLed_Types.Alarm Then
                    ' Full repaint: 0 to 5 off and 6 lit, seven calls that cover 0 to 6 once each.
                    If nFlag = False Then
                        For i = 0 To 5
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        DrawSeg(g, 6, nOnColor)
                    Else
                        DrawSeg(g, 6, nOnColor)
                    End If
                Else '16-Segment Numball
                    ' Sixteen-segment "-": 0 to 9 off, 10 and 11 lit, then 12 to 15 off, 16 calls
                    ' in all. "=" further down lights these same two plus 3 and 4.
                    If nFlag = False Then
                        For i = 0 To 9
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        For i = 10 To 11
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 12, m_LedOffColor)
                        '
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        For i = 10 To 11
                            DrawSeg(g, i, nOnColor)
                        Next
                    End If
                End If
            ' Zero and both cases of O share one seven-segment shape, 0 to 5 lit and 6 off. The
            ' sixteen-segment branch tells the three strings apart by exact match: "O" first, then
            ' "o", with "0" left to the final Else.
            Case "0", "O", "o"
                If m_LedType <> NumberLed_Types.Alarm Then
                    ' Full repaint: 0 to 5 lit, then 6 in m_LedOffColor, seven calls in all.
                    If nFlag = False Then
                        For i = 0 To 5
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 6, m_LedOffColor)
                    Else
                        ' Lit-only pass for the seven-segment zero: 0 to 5, which leaves 6 as it
                        ' was on g.
                        For i = 0 To 5
                            DrawSeg(g, i, nOnColor)
                        Next
                    End If
                Else '16-Segment Numball
                    ' "O" lights 0 to 7 and leaves 8 to 15 off. The same eight indexes are "(" (0
                    ' to 3) joined with ")" (4 to 7), and both "Q" and "0" are built on this set.
                    If nAlpha = "O" Then
                        If nFlag = False Then
                            For i = 0 To 7
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            For i = 8 To 11
                                DrawSeg(g, i, m_LedOffColor)
                            Next
                            '
                            DrawSeg(g, 12, m_LedOffColor)
                            '
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            For i = 0 To 7
                                DrawSeg(g, i, nOnColor)
                            Next
                        End If
                    ElseIf nAlpha = "o" Then
                        ' "o" lights 2 to 5 and 10 to 11, which is "u" (2 to 5) with the "-" pair
                        ' added. The full repaint paints 0, 1, 6 to 9 and 12 to 15 off, giving ten
                        ' off and six lit.
                        If nFlag = False Then
                            '
                            For i = 0 To 1
                                DrawSeg(g, i, m_LedOffColor)
                            Next
                            '
                            For i = 2 To 5
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            For i = 6 To 9
                                DrawSeg(g, i, m_LedOffColor)
                            Next
                            '
                            For i = 10 To 11
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 12, m_LedOffColor)
                            '
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)

                        Else
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, nOnColor)
                            DrawSeg(g, 4, nOnColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                        End If
                    Else
                        ' Only "0" reaches here, because "O" and "o" were matched above. It lights
                        ' 0 to 7 like "O", plus 14 and 15 (the pair "/" lights), and paints 8 to
                        ' 13 off, giving ten lit and six off. Those two indexes are all that
                        ' separates a zero from a capital O on the sixteen-segment layout.
                        If nFlag = False Then
                            For i = 0 To 7
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            For i = 8 To 11
                                DrawSeg(g, i, m_LedOffColor)
                            Next
                            '
                            DrawSeg(g, 12, m_LedOffColor)
                            DrawSeg(g, 13, m_LedOffColor)
                            '
                            DrawSeg(g, 14, nOnColor)
                            DrawSeg(g, 15, nOnColor)
                        Else
                            For i = 0 To 7
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 14, nOnColor)
                            DrawSeg(g, 15, nOnColor)
                        End If
                    End If
                End If
            Case "1", "I", "i"
                If m_LedType <> NumberLed_Types.Alarm Then
                    ' Full repaint: 0 to 3 and 6 off, then 5 and 4 lit, which covers 0 to 6 once
                    ' each.
                    If nFlag = False Then
                        For i = 0 To 3
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        DrawSeg(g, 6, m_LedOffColor)
                        ' Step -1 runs i = 5, then i = 4, then stops. The two calls are the same
                        ' as a loop from 4 To 5, only in the other order.
                        For i = 5 To 4 Step -1
                            DrawSeg(g, i, nOnColor)
                        Next
                    Else
                        For i = 5 To 4 Step -1
                            DrawSeg(g, i, nOnColor)
                        Next
                    End If
                Else '16-Segment Numball
                    ' "1" lights 5 and 6 only; the full repaint paints 0 to 4 and 7 to 15 off.
                    ' Indexes 5 and 6 are also part of "4", "7", "H", "M", "N", "U" and "W" below.
                    If nAlpha = "1" Then
                        If nFlag = False Then
                            For i = 0 To 4
                                DrawSeg(g, i, m_LedOffColor)
                            Next
                            '
                            For i = 5 To 6
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            For i = 7 To 11
                                DrawSeg(g, i, m_LedOffColor)
                            Next
                            '
                            DrawSeg(g, 12, m_LedOffColor)
                            '
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 6, nOnColor)
                        End If
                    ElseIf nAlpha = "I" Then
                        ' "I" lights 0, 3, 4, 7, 8 and 9, which is "T" (0, 7, 8, 9) with 3 and 4
                        ' added. The full repaint paints 1, 2, 5, 6 and 10 to 15 off.
                        If nFlag = False Then
                            '
                            DrawSeg(g, 0, nOnColor)
                            For i = 1 To 2
                                DrawSeg(g, i, m_LedOffColor)
                            Next
                            '
                            For i = 3 To 4
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            For i = 5 To 6
                                DrawSeg(g, i, m_LedOffColor)
                            Next
                            '
                            DrawSeg(g, 7, nOnColor)
                            DrawSeg(g, 8, nOnColor)
                            DrawSeg(g, 9, nOnColor)
                            '
                            For i = 10 To 11
                                DrawSeg(g, i, m_LedOffColor)
                            Next
                            '
                            DrawSeg(g, 12, m_LedOffColor)
                            '
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            '
                            DrawSeg(g, 0, nOnColor)
                            DrawSeg(g, 3, nOnColor)
                            DrawSeg(g, 4, nOnColor)
                            DrawSeg(g, 7, nOnColor)
                            DrawSeg(g, 8, nOnColor)
                            DrawSeg(g, 9, nOnColor)
                        End If
                    Else
                        ' Only "i" reaches this Else. It lights 9 alone, one of the two indexes
                        ' "|" lights, so the full repaint paints fifteen segments off and one lit.
                        If nFlag = False Then
                            For i = 0 To 8
                                DrawSeg(g, i, m_LedOffColor)
                            Next
                            '
                            DrawSeg(g, 9, nOnColor)
                            For i = 10 To 11
                                DrawSeg(g, i, m_LedOffColor)
                            Next
                            '
                            DrawSeg(g, 12, m_LedOffColor)
                            '
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 9, nOnColor)
                        End If
                    End If
                End If
            ' Two and both cases of Z share one seven-segment shape: 0, 2, 3, 5 and 6 lit, with 1
            ' and 4 off. The "3" below differs by having 4 lit in place of 2.
            Case "2", "Z", "z"
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 1, m_LedOffColor)
                        DrawSeg(g, 4, m_LedOffColor)
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 2, nOnColor)
                        DrawSeg(g, 3, nOnColor)
                    Else
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 2, nOnColor)
                        DrawSeg(g, 3, nOnColor)
                    End If
                Else '16-Segment Numball
                    ' "2" lights 0, 2, 3, 4, 6, 7, 10 and 11, and paints 1, 5, 8, 9 and 12 to 15
                    ' off: eight of each.
                    If nAlpha = "2" Then
                        If nFlag = False Then
                            '
                            DrawSeg(g, 0, nOnColor)
                            DrawSeg(g, 1, m_LedOffColor)
                            '
                            For i = 2 To 4
                                DrawSeg(g, i, nOnColor)
                            Next

                            DrawSeg(g, 5, m_LedOffColor)
                            DrawSeg(g, 6, nOnColor)
                            DrawSeg(g, 7, nOnColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)

                            DrawSeg(g, 12, m_LedOffColor)
                            '
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)

                        Else
                            DrawSeg(g, 0, nOnColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, nOnColor)
                            DrawSeg(g, 4, nOnColor)
                            DrawSeg(g, 6, nOnColor)
                            DrawSeg(g, 7, nOnColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                        End If
                    Else
                        ' "Z" and "z" both land in this Else. They light 0, 3, 4, 7, 14 and 15.
                        ' That is the four indexes they share with "2" (0, 3, 4, 7), plus the "/"
                        ' pair 14 and 15 in place of 2, 6, 10 and 11.
                        If nFlag = False Then
                            DrawSeg(g, 0, nOnColor)
                            For i = 1 To 2
                                DrawSeg(g, i, m_LedOffColor)
                            Next
                            '
                            DrawSeg(g, 3, nOnColor)
                            DrawSeg(g, 4, nOnColor)
                            DrawSeg(g, 5, m_LedOffColor)
                            DrawSeg(g, 6, m_LedOffColor)
                            '
                            DrawSeg(g, 7, nOnColor)
                            For i = 8 To 11
                                DrawSeg(g, i, m_LedOffColor)
                            Next
                            '
                            DrawSeg(g, 12, m_LedOffColor)
                            DrawSeg(g, 13, m_LedOffColor)
                            '
                            DrawSeg(g, 14, nOnColor)
                            DrawSeg(g, 15, nOnColor)
                        Else
                            DrawSeg(g, 0, nOnColor)
                            DrawSeg(g, 3, nOnColor)
                            DrawSeg(g, 4, nOnColor)
                            DrawSeg(g, 7, nOnColor)
                            DrawSeg(g, 14, nOnColor)
                            DrawSeg(g, 15, nOnColor)
                        End If
                    End If
                End If
            ' Three: the seven-segment form lights 0, 3, 4, 5 and 6, and the full repaint paints
            ' only 1 and 2 off.
            Case "3"
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        For i = 1 To 2
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 3, nOnColor)
                    Else
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 3, nOnColor)
                    End If
                Else '16-Segment Numball
                    ' Sixteen-segment "3" lights 0, 3 to 7, 10 and 11, which is "9" without 1.
                    ' Only 1, 2, 8, 9 and 12 to 15 are painted off.
                    If nFlag = False Then
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, m_LedOffColor)
                        DrawSeg(g, 2, m_LedOffColor)
                        DrawSeg(g, 3, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 7, nOnColor)
                        DrawSeg(g, 8, m_LedOffColor)
                        DrawSeg(g, 9, m_LedOffColor)
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)
                        '
                        DrawSeg(g, 12, m_LedOffColor)

                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 3, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 7, nOnColor)
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)
                    End If
                End If
            ' Four: the seven-segment form lights 1, 4, 5 and 6 and paints 0, 2 and 3 off.
            Case "4"
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, m_LedOffColor)
                        DrawSeg(g, 2, m_LedOffColor)
                        DrawSeg(g, 3, m_LedOffColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                    Else
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                    End If
                Else '16-Segment Numball
                    ' Sixteen-segment "4" lights 1, 5, 6, 10 and 11, which is "H" without 2. The
                    ' other eleven indexes are painted off.
                    If nFlag = False Then
                        DrawSeg(g, 0, m_LedOffColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 2, m_LedOffColor)
                        DrawSeg(g, 3, m_LedOffColor)
                        DrawSeg(g, 4, m_LedOffColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 7, m_LedOffColor)
                        DrawSeg(g, 8, m_LedOffColor)
                        DrawSeg(g, 9, m_LedOffColor)
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)
                        '
                        DrawSeg(g, 12, m_LedOffColor)
                        '
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)
                    End If
                End If
            ' Five and both cases of S use one shape on each layout, with no inner split. The
            ' seven-segment form lights 0, 1, 3, 4 and 6, with 2 and 5 off; the "6" below adds 2
            ' to this set.
            Case "5", "S", "s"
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 2, m_LedOffColor)
                        DrawSeg(g, 5, m_LedOffColor)
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 3, nOnColor)
                    Else
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 3, nOnColor)
                    End If
                Else '16-Segment Numball
                    ' Sixteen-segment form: 0, 1, 3, 4, 5, 7, 10 and 11 lit, and 2, 6, 8, 9 and 12
                    ' to 15 off. Adding 2 gives "6", and adding both 2 and 6 gives "8".
                    If nFlag = False Then
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 2, m_LedOffColor)
                        DrawSeg(g, 3, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, m_LedOffColor)
                        DrawSeg(g, 7, nOnColor)
                        DrawSeg(g, 8, m_LedOffColor)
                        DrawSeg(g, 9, m_LedOffColor)
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)
                        '
                        DrawSeg(g, 12, m_LedOffColor)
                        '
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 3, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 7, nOnColor)
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)
                    End If
                End If
            ' Six: the seven-segment form lights every index from 0 to 6 except 5, so the full
            ' repaint paints one segment off.
            Case "6"
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 5, m_LedOffColor)
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 2, nOnColor)
                        DrawSeg(g, 3, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                    Else
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 2, nOnColor)
                        DrawSeg(g, 3, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                    End If
                Else '16-Segment Numball
                    ' Sixteen-segment "6": 0 to 5, 7, 10 and 11 lit, and 6, 8, 9 and 12 to 15 off.
                    ' "G" below is this set without 10.
                    If nFlag = False Then
                        For i = 0 To 5
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 6, m_LedOffColor)
                        DrawSeg(g, 7, nOnColor)
                        DrawSeg(g, 8, m_LedOffColor)
                        DrawSeg(g, 9, m_LedOffColor)
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)
                        '
                        DrawSeg(g, 12, m_LedOffColor)
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        For i = 0 To 5
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 7, nOnColor)
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)
                    End If
                End If
            ' Seven: the seven-segment form lights 0, 4 and 5, which is "1" (4, 5) with 0 added.
            ' Indexes 1 to 3 and 6 are painted off.
            Case "7"
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        For i = 1 To 3
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        DrawSeg(g, 6, m_LedOffColor)
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                    Else
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                    End If
                Else '16-Segment Numball
                    ' Sixteen-segment "7" lights 0, 5, 6 and 7, which is "1" (5, 6) with 0 and 7
                    ' added. The other twelve are painted off.
                    If nFlag = False Then
                        '
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, m_LedOffColor)
                        DrawSeg(g, 2, m_LedOffColor)
                        DrawSeg(g, 3, m_LedOffColor)
                        DrawSeg(g, 4, m_LedOffColor)
                        '
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 7, nOnColor)
                        '
                        DrawSeg(g, 8, m_LedOffColor)
                        DrawSeg(g, 9, m_LedOffColor)
                        DrawSeg(g, 10, m_LedOffColor)
                        DrawSeg(g, 11, m_LedOffColor)
                        '
                        DrawSeg(g, 12, m_LedOffColor)
                        '
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 7, nOnColor)
                    End If
                End If
            ' Eight. The seven-segment branch has no nFlag test. All of 0 to 6 are lit, so there
            ' is no unlit segment to paint, and both values of nFlag give the same seven DrawSeg
            ' calls.
            Case "8"
                If m_LedType <> NumberLed_Types.Alarm Then
                    For i = 0 To 6
                        DrawSeg(g, i, nOnColor)
                    Next
                Else '16-Segment Numball
                    ' Sixteen-segment "8": 0 to 7, 10 and 11 lit, which is "O" plus the "-" pair;
                    ' 8, 9 and 12 to 15 are painted off. Removing 2 gives "9", and removing 6 as
                    ' well gives "5".
                    If nFlag = False Then
                        For i = 0 To 7
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        For i = 8 To 9
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        For i = 10 To 11
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 12, m_LedOffColor)
                        '
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        For i = 0 To 7
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)
                    End If
                End If
            ' Nine: the seven-segment form lights every index from 0 to 6 except 2. The
            ' seven-segment "Y" below is this set without 0.
            Case "9"
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 2, m_LedOffColor)
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 3, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                    Else
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 3, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                    End If
                Else '16-Segment Numball
                    ' Sixteen-segment "9": 0, 1, 3 to 7, 10 and 11 lit, and 2, 8, 9 and 12 to 15
                    ' off. "g" uses exactly this set.
                    If nFlag = False Then
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 2, m_LedOffColor)
                        For i = 3 To 7
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 8, m_LedOffColor)
                        DrawSeg(g, 9, m_LedOffColor)
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)
                        '
                        DrawSeg(g, 12, m_LedOffColor)
                        '
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 3, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 7, nOnColor)
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)
                    End If
                End If
            ' A in either case has one shape per layout. The seven-segment form lights every index
            ' from 0 to 6 except 3.
            Case "A", "a" '//
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 2, nOnColor)
                        DrawSeg(g, 3, m_LedOffColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                    Else
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 2, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                    End If
                Else '16-Segment Numball
                    ' Sixteen-segment "A": 0 to 2, 5 to 7, 10 and 11 lit, which is "8" without 3
                    ' and 4. The loops paint 3, 4, 8, 9 and 12 to 15 off. "P" below is this set
                    ' without 5.
                    If nFlag = False Then
                        For i = 0 To 2
                            DrawSeg(g, i, nOnColor)
                        Next

                        For i = 3 To 4
                            DrawSeg(g, i, m_LedOffColor)
                        Next

                        For i = 5 To 7
                            DrawSeg(g, i, nOnColor)
                        Next

                        For i = 8 To 9
                            DrawSeg(g, i, m_LedOffColor)
                        Next

                        For i = 10 To 11
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 12, m_LedOffColor)

                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        For i = 0 To 2
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        For i = 5 To 7
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        For i = 10 To 11
                            DrawSeg(g, i, nOnColor)
                        Next
                    End If
                End If
            ' B in either case uses one seven-segment shape: 1 to 4 and 6 lit, with 0 and 5 off.
            ' The sixteen-segment branch splits by exact string, with "b" in its Else.
            Case "B", "b" '//
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, m_LedOffColor)
                        For i = 1 To 4
                            DrawSeg(g, i, nOnColor)
                        Next
                        DrawSeg(g, 5, m_LedOffColor)
                        DrawSeg(g, 6, nOnColor)
                    Else
                        For i = 1 To 4
                            DrawSeg(g, i, nOnColor)
                        Next

                        DrawSeg(g, 6, nOnColor)
                    End If
                Else '16-Segment Numball
                    '//
                    If nAlpha = "B" Then
                        ' "B" lights 0, 3 to 9 and 11, which is "D" (0, 3 to 9) with 11 added.
                        ' Indexes 1, 2, 10 and 12 to 15 are painted off.
                        If nFlag = False Then
                            '
                            DrawSeg(g, 0, nOnColor)

                            For i = 1 To 2
                                DrawSeg(g, i, m_LedOffColor)
                            Next

                            For i = 3 To 9
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 10, m_LedOffColor)

                            DrawSeg(g, 11, nOnColor)

                            DrawSeg(g, 12, m_LedOffColor)
                            '
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 0, nOnColor)
                            For i = 3 To 9
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 11, nOnColor)
                        End If
                    Else
                        ' Only "b" reaches here. It lights 1 to 5, 10 and 11, which is "L" (1 to
                        ' 4) with 5 and the "-" pair added. Indexes 0, 6 to 9 and 12 to 15 are
                        ' painted off.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            '
                            For i = 1 To 5
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            For i = 6 To 9
                                DrawSeg(g, i, m_LedOffColor)
                            Next
                            '
                            For i = 10 To 11
                                DrawSeg(g, i, nOnColor)
                            Next

                            DrawSeg(g, 12, m_LedOffColor)

                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            For i = 1 To 5
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                        End If
                    End If
                End If
            ' C in either case: the seven-segment form lights 0 to 3 and paints 4 to 6 off. The
            ' seven-segment "G" adds 4 to this set, and "E" adds 6.
            Case "C", "c"
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        For i = 0 To 3
                            DrawSeg(g, i, nOnColor)
                        Next

                        DrawSeg(g, 4, m_LedOffColor)
                        DrawSeg(g, 5, m_LedOffColor)
                        DrawSeg(g, 6, m_LedOffColor)
                    Else
                        For i = 0 To 3
                            DrawSeg(g, i, nOnColor)
                        Next
                    End If
                Else '16-Segment Numball '//
                    ' "C" lights 0 to 4 and 7, and paints 5, 6 and 8 to 15 off. "E" below is this
                    ' set plus the "-" pair.
                    If nAlpha = "C" Then
                        If nFlag = False Then
                            For i = 0 To 4
                                DrawSeg(g, i, nOnColor)
                            Next

                            DrawSeg(g, 5, m_LedOffColor)
                            DrawSeg(g, 6, m_LedOffColor)
                            DrawSeg(g, 7, nOnColor)
                            For i = 8 To 11
                                DrawSeg(g, i, m_LedOffColor)
                            Next
                            '
                            DrawSeg(g, 12, m_LedOffColor)
                            '
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            For i = 0 To 4
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 7, nOnColor)
                        End If
                    Else
                        ' Only "c" reaches here: 2, 3, 4, 10 and 11 are lit, and the other eleven
                        ' are painted off.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, m_LedOffColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, nOnColor)
                            DrawSeg(g, 4, nOnColor)
                            For i = 5 To 9
                                DrawSeg(g, i, m_LedOffColor)
                            Next
                            '
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                            '
                            DrawSeg(g, 12, m_LedOffColor)
                            '
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, nOnColor)
                            DrawSeg(g, 4, nOnColor)
                            '
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                        End If
                    End If
                End If
            ' D in either case: the seven-segment form lights 2 to 6 and paints 0 and 1 off.
            Case "D", "d" '//
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, m_LedOffColor)
                        DrawSeg(g, 1, m_LedOffColor)

                        For i = 2 To 6
                            DrawSeg(g, i, nOnColor)
                        Next
                    Else
                        For i = 2 To 6
                            DrawSeg(g, i, nOnColor)
                        Next
                    End If
                Else '16-Segment Numball
                    ' "D" lights 0 and 3 to 9, and paints 1, 2, 10, 11 and 12 to 15 off. Compared
                    ' with "O" (0 to 7), it drops 1 and 2 and adds 8 and 9.
                    If nAlpha = "D" Then
                        If nFlag = False Then
                            DrawSeg(g, 0, nOnColor)
                            DrawSeg(g, 1, m_LedOffColor)
                            DrawSeg(g, 2, m_LedOffColor)

                            For i = 3 To 9
                                DrawSeg(g, i, nOnColor)
                            Next

                            For i = 10 To 11
                                DrawSeg(g, i, m_LedOffColor)
                            Next

                            DrawSeg(g, 12, m_LedOffColor)
                            '
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 0, nOnColor)
                            For i = 3 To 9
                                DrawSeg(g, i, nOnColor)
                            Next
                        End If
                    Else '
                        ' Only "d" reaches this Else. It lights 2 to 6, 10 and 11, which is "J" (2
                        ' to 6) with the "-" pair added. Indexes 0, 1, 7 to 9 and 12 to 15 are
                        ' painted off.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, m_LedOffColor)
                            For i = 2 To 6
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            '
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)

                            DrawSeg(g, 12, m_LedOffColor)
                            '
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            For i = 2 To 6
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                        End If
                    End If
                End If
            ' E in either case, one shape per layout. The seven-segment form lights 0 to 3 and 6;
            ' "F" is this set without 3.
            Case "E", "e"
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        For i = 0 To 3
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 4, m_LedOffColor)
                        DrawSeg(g, 5, m_LedOffColor)
                        DrawSeg(g, 6, nOnColor)
                    Else
                        For i = 0 To 3
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 6, nOnColor)
                    End If
                Else '16-Segment Numball
                    ' Sixteen-segment "E": 0 to 4, 7, 10 and 11 lit, which is "C" plus the "-"
                    ' pair. Indexes 5, 6, 8, 9 and 12 to 15 are off.
                    If nFlag = False Then
                        For i = 0 To 4
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 5, m_LedOffColor)
                        DrawSeg(g, 6, m_LedOffColor)
                        '
                        DrawSeg(g, 7, nOnColor)
                        '
                        DrawSeg(g, 8, m_LedOffColor)
                        DrawSeg(g, 9, m_LedOffColor)
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)

                        DrawSeg(g, 12, m_LedOffColor)
                        '
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 2, nOnColor)
                        DrawSeg(g, 3, nOnColor)
                        '
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 7, nOnColor)
                        '
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)
                    End If
                End If
            ' F in either case. The seven-segment form lights 0, 1, 2 and 6 and paints 3, 4 and 5
            ' off.
            Case "F", "f"
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 2, nOnColor)
                        DrawSeg(g, 3, m_LedOffColor)
                        DrawSeg(g, 4, m_LedOffColor)
                        DrawSeg(g, 5, m_LedOffColor)
                        DrawSeg(g, 6, nOnColor)
                    Else
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 2, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                    End If
                Else '16-Segment Numball

                    ' Sixteen-segment "F": 0 to 2, 7, 10 and 11 lit, which is "E" without 3 and 4.
                    ' The remaining ten indexes are painted off.
                    If nFlag = False Then
                        For i = 0 To 2
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 3, m_LedOffColor)
                        DrawSeg(g, 4, m_LedOffColor)
                        DrawSeg(g, 5, m_LedOffColor)
                        DrawSeg(g, 6, m_LedOffColor)
                        '
                        DrawSeg(g, 7, nOnColor)
                        '
                        DrawSeg(g, 8, m_LedOffColor)
                        DrawSeg(g, 9, m_LedOffColor)
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)
                        '
                        DrawSeg(g, 12, m_LedOffColor)
                        '
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        For i = 0 To 2
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 7, nOnColor)
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)
                    End If
                End If
            ' G in either case shares a seven-segment shape: 0 to 4 lit, with 5 and 6 off. That
            ' makes it the seven-segment "C" with 4 added.
            Case "G", "g"
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 2, nOnColor)
                        DrawSeg(g, 3, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, m_LedOffColor)
                        DrawSeg(g, 6, m_LedOffColor)
                    Else
                        For i = 0 To 4
                            DrawSeg(g, i, nOnColor)
                        Next
                    End If
                Else '16-Segment Numball //
                    ' "G" lights 0 to 5, 7 and 11, which is "6" without 10. Indexes 6, 8, 9, 10
                    ' and 12 to 15 are painted off.
                    If nAlpha = "G" Then
                        If nFlag = False Then

                            For i = 0 To 5
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 6, m_LedOffColor)
                            DrawSeg(g, 7, nOnColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, m_LedOffColor)

                            DrawSeg(g, 11, nOnColor)
                            DrawSeg(g, 12, m_LedOffColor)
                            '
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else

                            For i = 0 To 5
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 7, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                        End If
                    Else
                        ' Only "g" reaches this Else. It lights the same nine indexes as "9": 0,
                        ' 1, 3 to 7, 10 and 11.
                        If nFlag = False Then
                            DrawSeg(g, 0, nOnColor)
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, m_LedOffColor)
                            For i = 3 To 7
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)

                            DrawSeg(g, 12, m_LedOffColor)
                            '
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 0, nOnColor)
                            DrawSeg(g, 1, nOnColor)
                            For i = 3 To 7
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                        End If
                    End If
                End If
            ' Six letters share this Case. On the seven-segment layout all six draw the same
            ' shape: 1, 2, 4, 5 and 6 lit, with 0 and 3 off. The sixteen-segment branch separates
            ' "H", "h", "K" with "k", and "X" with "x".
            Case "H", "h", "K", "k", "X", "x" '//
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, m_LedOffColor)
                        For i = 1 To 2
                            DrawSeg(g, i, nOnColor)
                        Next

                        DrawSeg(g, 3, m_LedOffColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                    Else
                        For i = 1 To 2
                            DrawSeg(g, i, nOnColor)
                        Next

                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                    End If
                Else '16-Segment Numball

                    ' "H" lights 1, 2, 5, 6, 10 and 11: the "U" set (1 to 6) without 3 and 4, plus
                    ' the "-" pair. The full repaint paints ten segments off.
                    If nAlpha = "H" Then
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, m_LedOffColor)
                            DrawSeg(g, 4, m_LedOffColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 6, nOnColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)

                            DrawSeg(g, 12, m_LedOffColor)

                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 6, nOnColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                        End If

                    ElseIf nAlpha = "h" Then
                        ' "h" is "H" without 6: 1, 2, 5, 10 and 11 are lit and the other eleven
                        ' are painted off.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, m_LedOffColor)
                            DrawSeg(g, 4, m_LedOffColor)
                            DrawSeg(g, 5, nOnColor)

                            DrawSeg(g, 6, m_LedOffColor)

                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)

                            DrawSeg(g, 12, m_LedOffColor)

                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 5, nOnColor)

                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                        End If
                    ElseIf nAlpha = "K" Or nAlpha = "k" Then
                        ' "K" and "k" share this branch. They light 1, 2, 10, 13 and 14, where 13
                        ' and 14 are the pair "<" lights. Indexes 0, 3 to 9, 11, 12 and 15 are
                        ' painted off.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, m_LedOffColor)
                            DrawSeg(g, 4, m_LedOffColor)
                            DrawSeg(g, 5, m_LedOffColor)
                            DrawSeg(g, 6, m_LedOffColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, m_LedOffColor)
                            DrawSeg(g, 12, m_LedOffColor)
                            '
                            DrawSeg(g, 13, nOnColor)
                            DrawSeg(g, 14, nOnColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 13, nOnColor)
                            DrawSeg(g, 14, nOnColor)
                        End If
                    Else
                        ' Only "X" and "x" reach this branch. They light 12 and 13
                        ' to 15 and leave 0 to 11 unlit.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, m_LedOffColor)
                            DrawSeg(g, 2, m_LedOffColor)
                            DrawSeg(g, 3, m_LedOffColor)
                            DrawSeg(g, 4, m_LedOffColor)
                            DrawSeg(g, 5, m_LedOffColor)
                            DrawSeg(g, 6, m_LedOffColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, m_LedOffColor)
                            DrawSeg(g, 11, m_LedOffColor)

                            ' The lit set 12 to 15 is the "\" pair (12, 13) joined with the "/"
                            ' pair (14, 15). "*" lights these four as well.
                            DrawSeg(g, 12, nOnColor)

                            DrawSeg(g, 13, nOnColor)
                            DrawSeg(g, 14, nOnColor)
                            DrawSeg(g, 15, nOnColor)

                        Else

                            DrawSeg(g, 12, nOnColor)
                            '
                            DrawSeg(g, 13, nOnColor)
                            DrawSeg(g, 14, nOnColor)
                            DrawSeg(g, 15, nOnColor)
                        End If
                    End If
                End If
            ' J in either case, with no inner split on either layout. The seven-segment form
            ' lights 3, 4 and 5 and paints 0 to 2 and 6 off.
            Case "J", "j" '//
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, m_LedOffColor)
                        DrawSeg(g, 1, m_LedOffColor)
                        DrawSeg(g, 2, m_LedOffColor)

                        For i = 3 To 5
                            DrawSeg(g, i, nOnColor)
                        Next

                        DrawSeg(g, 6, m_LedOffColor)
                    Else
                        For i = 3 To 5
                            DrawSeg(g, i, nOnColor)
                        Next
                    End If
                Else '16-Segment Numball
                    ' Sixteen-segment "J" and "j": 2 to 6 lit and every other index off, which
                    ' takes 11 calls in m_LedOffColor.
                    If nFlag = False Then
                        DrawSeg(g, 0, m_LedOffColor)
                        DrawSeg(g, 1, m_LedOffColor)

                        For i = 2 To 6
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 7, m_LedOffColor)
                        DrawSeg(g, 8, m_LedOffColor)
                        DrawSeg(g, 9, m_LedOffColor)
                        DrawSeg(g, 10, m_LedOffColor)

                        DrawSeg(g, 11, m_LedOffColor)

                        DrawSeg(g, 12, m_LedOffColor)
                        '
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        For i = 2 To 6
                            DrawSeg(g, i, nOnColor)
                        Next
                    End If
                End If
            ' L in either case: the seven-segment form lights 1, 2 and 3 and paints 0, 4, 5 and 6
            ' off.
            Case "L", "l" ''//
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, m_LedOffColor)

                        For i = 1 To 3
                            DrawSeg(g, i, nOnColor)
                        Next

                        DrawSeg(g, 4, m_LedOffColor)
                        DrawSeg(g, 5, m_LedOffColor)
                        DrawSeg(g, 6, m_LedOffColor)
                    Else

                        For i = 1 To 3
                            DrawSeg(g, i, nOnColor)
                        Next
                    End If
                Else '16-Segment Numball
                    ' "L" lights 1 to 4 and paints 0 and 5 to 15 off, twelve calls in the off
                    ' colour.
                    If nAlpha = "L" Then
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            For i = 1 To 4
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 5, m_LedOffColor)
                            DrawSeg(g, 6, m_LedOffColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, m_LedOffColor)
                            DrawSeg(g, 11, m_LedOffColor)
                            DrawSeg(g, 12, m_LedOffColor)
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            For i = 1 To 4
                                DrawSeg(g, i, nOnColor)
                            Next
                        End If
                    Else
                        ' Only "l" reaches this Else. It lights 8 and 9, the same pair "|" lights,
                        ' so on the sixteen-segment layout "l" and "|" are drawn alike.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, m_LedOffColor)
                            DrawSeg(g, 2, m_LedOffColor)
                            DrawSeg(g, 3, m_LedOffColor)
                            DrawSeg(g, 4, m_LedOffColor)
                            DrawSeg(g, 5, m_LedOffColor)
                            DrawSeg(g, 6, m_LedOffColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            '
                            DrawSeg(g, 8, nOnColor)
                            DrawSeg(g, 9, nOnColor)

                            DrawSeg(g, 10, m_LedOffColor)
                            DrawSeg(g, 11, m_LedOffColor)
                            DrawSeg(g, 12, m_LedOffColor)
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 8, nOnColor)
                            DrawSeg(g, 9, nOnColor)
                        End If
                    End If
                End If
            ' M and N in both cases share one seven-segment shape: 2, 4 and 6 lit, with 0, 1, 3
            ' and 5 off. The sixteen-segment branch gives "M", "m", "N" and "n" each their own
            ' pattern.
            Case "M", "m", "N", "n"
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, m_LedOffColor)
                        DrawSeg(g, 1, m_LedOffColor)
                        DrawSeg(g, 2, nOnColor)
                        DrawSeg(g, 3, m_LedOffColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, m_LedOffColor)
                        DrawSeg(g, 6, nOnColor)
                    Else
                        ' Lit-only pass: three calls, for 2, 4 and 6.
                        DrawSeg(g, 2, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                    End If
                Else
                    ' Sixteen-segment M and N: the If chain tests "M", "m" and "N" by exact
                    ' string, and "n" is the one value left for the final Else.
                    If nAlpha = "M" Then
                        ' "M" lights 1, 2, 5, 6, 12 and 14.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, m_LedOffColor)
                            DrawSeg(g, 4, m_LedOffColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 6, nOnColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, m_LedOffColor)
                            DrawSeg(g, 11, m_LedOffColor)
                            DrawSeg(g, 12, nOnColor)
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, nOnColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 6, nOnColor)
                            DrawSeg(g, 12, nOnColor)
                            DrawSeg(g, 14, nOnColor)
                        End If
                    ElseIf nAlpha = "m" Then
                        ' "m" lights 2, 5, 9, 10 and 11, which is "n" (2, 5, 10, 11) with 9 added.
                        ' The full repaint paints the other eleven indexes off.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, m_LedOffColor)
                            '
                            DrawSeg(g, 2, nOnColor)
                            '
                            DrawSeg(g, 3, m_LedOffColor)
                            '
                            DrawSeg(g, 4, m_LedOffColor)
                            '
                            DrawSeg(g, 5, nOnColor)
                            '
                            DrawSeg(g, 6, m_LedOffColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, nOnColor)
                            '
                            DrawSeg(g, 10, nOnColor)
                            '
                            DrawSeg(g, 11, nOnColor)
                            DrawSeg(g, 12, m_LedOffColor)
                            '
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 9, nOnColor)
                            '
                            DrawSeg(g, 10, nOnColor)
                            '
                            DrawSeg(g, 11, nOnColor)
                        End If
                    ElseIf nAlpha = "N" Then
                        ' "N" lights 1, 2, 5, 6, 12 and 13, which is "M" with 13
                        ' in place of 14.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, m_LedOffColor)
                            DrawSeg(g, 4, m_LedOffColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 6, nOnColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, m_LedOffColor)
                            DrawSeg(g, 11, m_LedOffColor)
                            DrawSeg(g, 12, nOnColor)
                            DrawSeg(g, 13, nOnColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 6, nOnColor)
                            DrawSeg(g, 12, nOnColor)
                            DrawSeg(g, 13, nOnColor)
                        End If
                    Else
                        ' Only "n" reaches here. It lights 2, 5, 10 and 11, which is "o" without 3
                        ' and 4, and the other twelve are painted off.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, m_LedOffColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, m_LedOffColor)
                            DrawSeg(g, 4, m_LedOffColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 6, m_LedOffColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                            DrawSeg(g, 12, m_LedOffColor)
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                        End If
                    End If
                End If
            ' P in either case. The seven-segment form lights 0, 1, 2, 5 and 6 and paints 3 and 4
            ' off.
            Case "P", "p" '//
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, nOnColor)
                        ' This loop and the call before it light 0, 1 and 2 together, the same as
                        ' one loop from 0 to 2.
                        For i = 1 To 2
                            DrawSeg(g, i, nOnColor)
                        Next

                        DrawSeg(g, 3, m_LedOffColor)
                        DrawSeg(g, 4, m_LedOffColor)

                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                    Else
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 2, nOnColor)

                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                    End If
                Else '16-Segment Numball
                    ' Sixteen-segment "P": 0, 1, 2, 6, 7, 10 and 11 lit, and 3 to 5, 8, 9 and 12
                    ' to 15 off. "R" below is this set with 13 added.
                    If nFlag = False Then
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 2, nOnColor)

                        DrawSeg(g, 3, m_LedOffColor)
                        DrawSeg(g, 4, m_LedOffColor)
                        DrawSeg(g, 5, m_LedOffColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 7, nOnColor)

                        DrawSeg(g, 8, m_LedOffColor)
                        DrawSeg(g, 9, m_LedOffColor)
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)

                        DrawSeg(g, 12, m_LedOffColor)

                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        For i = 0 To 2
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 7, nOnColor)
                        DrawSeg(g, 10, nOnColor)
                        DrawSeg(g, 11, nOnColor)
                    End If
                End If
            ' Q in either case. The seven-segment form lights 0, 1, 4, 5 and 6 and paints 2 and 3
            ' off.
            Case "Q", "q" '//
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        For i = 0 To 1
                            DrawSeg(g, i, nOnColor)
                        Next

                        DrawSeg(g, 2, m_LedOffColor)
                        DrawSeg(g, 3, m_LedOffColor)
                        For i = 4 To 6
                            DrawSeg(g, i, nOnColor)
                        Next
                    Else
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 1, nOnColor)

                        For i = 4 To 6
                            DrawSeg(g, i, nOnColor)
                        Next
                    End If
                Else '16-Segment Numball
                    ' Sixteen-segment "Q" is "O" (0 to 7) with 13 added. Indexes 8 to 12, 14 and
                    ' 15 are painted off.
                    If nFlag = False Then
                        For i = 0 To 7
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 8, m_LedOffColor)
                        DrawSeg(g, 9, m_LedOffColor)
                        DrawSeg(g, 10, m_LedOffColor)
                        DrawSeg(g, 11, m_LedOffColor)
                        '
                        DrawSeg(g, 12, m_LedOffColor)
                        '
                        DrawSeg(g, 13, nOnColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        For i = 0 To 7
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 13, nOnColor)
                    End If
                End If
            ' R in either case: the seven-segment form lights only 2 and 6 and paints the other
            ' five off. The lit-only pass makes two calls.
            Case "R", "r"
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, m_LedOffColor)
                        DrawSeg(g, 1, m_LedOffColor)

                        DrawSeg(g, 2, nOnColor)
                        DrawSeg(g, 3, m_LedOffColor)
                        DrawSeg(g, 4, m_LedOffColor)
                        DrawSeg(g, 5, m_LedOffColor)
                        DrawSeg(g, 6, nOnColor)
                    Else
                        DrawSeg(g, 2, nOnColor)
                        '
                        DrawSeg(g, 6, nOnColor)
                    End If
                Else '16-Segment Numball
                    ' "R" lights 0 to 2, 6, 7, 10, 11 and 13, which is "P" with 13 added. The
                    ' other eight are painted off.
                    If nAlpha = "R" Then
                        If nFlag = False Then
                            For i = 0 To 2
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 3, m_LedOffColor)
                            DrawSeg(g, 4, m_LedOffColor)
                            DrawSeg(g, 5, m_LedOffColor)
                            '
                            DrawSeg(g, 6, nOnColor)
                            DrawSeg(g, 7, nOnColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)

                            DrawSeg(g, 12, m_LedOffColor)

                            DrawSeg(g, 13, nOnColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else

                            For i = 0 To 2
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 6, nOnColor)
                            DrawSeg(g, 7, nOnColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                            DrawSeg(g, 13, nOnColor)
                        End If
                    Else
                        ' Only "r" reaches this Else. It lights 2, 10 and 11, which is "n" without
                        ' 5, and the other thirteen are painted off.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, m_LedOffColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, m_LedOffColor)
                            DrawSeg(g, 4, m_LedOffColor)
                            DrawSeg(g, 5, m_LedOffColor)
                            DrawSeg(g, 6, m_LedOffColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                            DrawSeg(g, 12, m_LedOffColor)
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                        End If
                    End If
                End If
            ' T in either case: the seven-segment form lights 4, 5 and 6 and paints 0 to 3 off.
            Case "T", "t"
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        For i = 0 To 3
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        For i = 4 To 6
                            DrawSeg(g, i, nOnColor)
                        Next
                    Else
                        For i = 4 To 6
                            DrawSeg(g, i, nOnColor)
                        Next
                    End If
                Else '16-Segment Numball
                    ' "T" lights 0, 7, 8 and 9, where 8 and 9 are the "|" pair. "I" above is this
                    ' set with 3 and 4 added.
                    If nAlpha = "T" Then
                        If nFlag = False Then
                            '
                            DrawSeg(g, 0, nOnColor)

                            DrawSeg(g, 1, m_LedOffColor)
                            DrawSeg(g, 2, m_LedOffColor)
                            DrawSeg(g, 3, m_LedOffColor)
                            DrawSeg(g, 4, m_LedOffColor)
                            DrawSeg(g, 5, m_LedOffColor)
                            DrawSeg(g, 6, m_LedOffColor)

                            DrawSeg(g, 7, nOnColor)
                            DrawSeg(g, 8, nOnColor)
                            DrawSeg(g, 9, nOnColor)
                            DrawSeg(g, 10, m_LedOffColor)
                            DrawSeg(g, 11, m_LedOffColor)
                            '
                            DrawSeg(g, 12, m_LedOffColor)
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 0, nOnColor)
                            DrawSeg(g, 7, nOnColor)
                            DrawSeg(g, 8, nOnColor)
                            DrawSeg(g, 9, nOnColor)
                        End If
                    Else
                        ' Only "t" reaches here. It lights 4 and 8 to 11, which is the "+" set (8
                        ' to 11) with 4 added, and every other index is painted off.
                        If nFlag = False Then
                            '
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, m_LedOffColor)
                            DrawSeg(g, 2, m_LedOffColor)
                            DrawSeg(g, 3, m_LedOffColor)
                            '
                            DrawSeg(g, 4, nOnColor)
                            '
                            DrawSeg(g, 5, m_LedOffColor)
                            DrawSeg(g, 6, m_LedOffColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            '
                            DrawSeg(g, 8, nOnColor)
                            DrawSeg(g, 9, nOnColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                            DrawSeg(g, 12, m_LedOffColor)
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 4, nOnColor)
                            '
                            DrawSeg(g, 8, nOnColor)
                            DrawSeg(g, 9, nOnColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                        End If
                    End If
                End If
            ' Six letters share one seven-segment shape: 1 to 5 lit, with 0 and 6 off. The
            ' sixteen-segment branch tests each of the six strings by exact match and has no final
            ' Else, because every value this Case accepts is named in the chain.
            Case "U", "u", "V", "v", "W", "w"
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, m_LedOffColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 2, nOnColor)

                        DrawSeg(g, 3, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        DrawSeg(g, 6, m_LedOffColor)
                    Else
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 2, nOnColor)

                        DrawSeg(g, 3, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                    End If
                Else '16-Segment Numball
                    ' "U" lights 1 to 6 and paints 0 and 7 to 15 off. "u" below is this set
                    ' without 1 and 6.
                    If nAlpha = "U" Then
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            For i = 1 To 6
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, m_LedOffColor)
                            DrawSeg(g, 11, m_LedOffColor)

                            DrawSeg(g, 12, m_LedOffColor)

                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, nOnColor)
                            DrawSeg(g, 4, nOnColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 6, nOnColor)
                        End If
                    ElseIf nAlpha = "u" Then
                        ' "u" lights 2 to 5 and paints the other twelve indexes off.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, m_LedOffColor)
                            For i = 2 To 5
                                DrawSeg(g, i, nOnColor)
                            Next
                            '
                            DrawSeg(g, 6, m_LedOffColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, m_LedOffColor)
                            DrawSeg(g, 11, m_LedOffColor)

                            DrawSeg(g, 12, m_LedOffColor)

                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, nOnColor)
                            DrawSeg(g, 4, nOnColor)
                            DrawSeg(g, 5, nOnColor)
                        End If
                    ElseIf nAlpha = "V" Then
                        ' "V" lights 1, 2, 14 and 15: the 1 and 2 it shares with "U", plus the "/"
                        ' pair.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, m_LedOffColor)
                            DrawSeg(g, 4, m_LedOffColor)
                            DrawSeg(g, 5, m_LedOffColor)
                            DrawSeg(g, 6, m_LedOffColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, m_LedOffColor)
                            DrawSeg(g, 11, m_LedOffColor)
                            DrawSeg(g, 12, m_LedOffColor)
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, nOnColor)
                            '
                            DrawSeg(g, 15, nOnColor)
                        Else
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, nOnColor)
                            '
                            DrawSeg(g, 14, nOnColor)
                            DrawSeg(g, 15, nOnColor)
                        End If
                    ElseIf nAlpha = "v" Then
                        ' "v" lights only 2 and 15, a subset of the four that "V" lights. The
                        ' other fourteen are painted off.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, m_LedOffColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, m_LedOffColor)
                            DrawSeg(g, 4, m_LedOffColor)
                            DrawSeg(g, 5, m_LedOffColor)
                            DrawSeg(g, 6, m_LedOffColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, m_LedOffColor)
                            DrawSeg(g, 11, m_LedOffColor)
                            DrawSeg(g, 12, m_LedOffColor)
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, nOnColor)
                        Else
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 15, nOnColor)
                        End If
                    ElseIf nAlpha = "W" Then
                        ' "W" lights 1, 2, 5, 6, 13 and 15, and the full repaint paints the other
                        ' ten off. It shares 1, 2, 5 and 6 with "H", "M" and "N".
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, m_LedOffColor)
                            DrawSeg(g, 4, m_LedOffColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 6, nOnColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, m_LedOffColor)
                            DrawSeg(g, 11, m_LedOffColor)
                            DrawSeg(g, 12, m_LedOffColor)
                            DrawSeg(g, 13, nOnColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, nOnColor)
                        Else
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 6, nOnColor)
                            DrawSeg(g, 13, nOnColor)
                            DrawSeg(g, 15, nOnColor)
                        End If
                    ElseIf nAlpha = "w" Then
                        ' "w" lights 2 to 5 and 9, which is "u" with 9 added. The other eleven are
                        ' painted off.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, m_LedOffColor)
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, nOnColor)
                            DrawSeg(g, 4, nOnColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 6, m_LedOffColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, nOnColor)
                            DrawSeg(g, 10, m_LedOffColor)
                            DrawSeg(g, 11, m_LedOffColor)
                            DrawSeg(g, 12, m_LedOffColor)
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 2, nOnColor)
                            DrawSeg(g, 3, nOnColor)
                            DrawSeg(g, 4, nOnColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 9, nOnColor)
                        End If
                    End If
                End If
                '
            Case "Y", "y"
                ' Y in either case. The seven-segment form lights 1, 3, 4, 5 and 6 and paints 0
                ' and 2 off, which is the seven-segment "9" without 0.
                If m_LedType <> NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, m_LedOffColor)
                        DrawSeg(g, 1, nOnColor)
                        DrawSeg(g, 2, m_LedOffColor)

                        DrawSeg(g, 3, nOnColor)
                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, nOnColor)

                        DrawSeg(g, 6, nOnColor)
                    Else
                        DrawSeg(g, 1, nOnColor)
                        '
                        DrawSeg(g, 3, nOnColor)

                        DrawSeg(g, 4, nOnColor)
                        DrawSeg(g, 5, nOnColor)
                        '
                        DrawSeg(g, 6, nOnColor)
                    End If
                Else
                    ' Sixteen-segment Y: "Y" is tested by exact string and "y" takes the Else.
                    If nAlpha = "Y" Then
                        ' "Y" lights 9, 12 and 14.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, m_LedOffColor)
                            DrawSeg(g, 2, m_LedOffColor)
                            DrawSeg(g, 3, m_LedOffColor)
                            DrawSeg(g, 4, m_LedOffColor)
                            DrawSeg(g, 5, m_LedOffColor)
                            DrawSeg(g, 6, m_LedOffColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            '
                            DrawSeg(g, 8, m_LedOffColor)
                            '
                            DrawSeg(g, 9, nOnColor)
                            DrawSeg(g, 10, m_LedOffColor)
                            DrawSeg(g, 11, m_LedOffColor)
                            DrawSeg(g, 12, nOnColor)
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, nOnColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 9, nOnColor)
                            DrawSeg(g, 12, nOnColor)
                            DrawSeg(g, 14, nOnColor)
                        End If
                    Else
                        ' Only "y" reaches this Else. It lights 1, 3 to 6, 10 and 11, which is the
                        ' sixteen-segment "9" without 0 and 7. The other nine are painted off.
                        If nFlag = False Then
                            DrawSeg(g, 0, m_LedOffColor)
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 2, m_LedOffColor)
                            DrawSeg(g, 3, nOnColor)
                            DrawSeg(g, 4, nOnColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 6, nOnColor)
                            DrawSeg(g, 7, m_LedOffColor)
                            DrawSeg(g, 8, m_LedOffColor)
                            DrawSeg(g, 9, m_LedOffColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                            DrawSeg(g, 12, m_LedOffColor)
                            DrawSeg(g, 13, m_LedOffColor)
                            DrawSeg(g, 14, m_LedOffColor)
                            DrawSeg(g, 15, m_LedOffColor)
                        Else
                            DrawSeg(g, 1, nOnColor)
                            DrawSeg(g, 3, nOnColor)
                            DrawSeg(g, 4, nOnColor)
                            DrawSeg(g, 5, nOnColor)
                            DrawSeg(g, 6, nOnColor)
                            DrawSeg(g, 10, nOnColor)
                            DrawSeg(g, 11, nOnColor)
                        End If
                    End If
                End If

            ' "*" is drawn only on a sixteen-segment LED, lighting 8 to 15. On
            ' other types nothing is drawn but 1 is still returned. The same holds
            ' for every symbol case from here to Case Else.
            Case "*"
                ' "*" lights 8 to 15: the "+" set (8 to 11) joined with the four indexes "X"
                ' lights (12 to 15). Only 0 to 7 are painted off.
                If m_LedType = NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        For i = 0 To 7
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        For i = 8 To 11
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 12, nOnColor)
                        DrawSeg(g, 13, nOnColor)
                        DrawSeg(g, 14, nOnColor)
                        DrawSeg(g, 15, nOnColor)
                    Else
                        For i = 8 To 11
                            DrawSeg(g, i, nOnColor)
                        Next

                        DrawSeg(g, 12, nOnColor)
                        DrawSeg(g, 13, nOnColor)
                        DrawSeg(g, 14, nOnColor)
                        DrawSeg(g, 15, nOnColor)
                    End If
                End If
            Case "|"
                ' "|" lights 8 and 9, the same pair as "l". Indexes 0 to 7 and 10 to 15 are
                ' painted off.
                If m_LedType = NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        For i = 0 To 7
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        DrawSeg(g, 8, nOnColor)
                        DrawSeg(g, 9, nOnColor)
                        '
                        DrawSeg(g, 10, m_LedOffColor)
                        DrawSeg(g, 11, m_LedOffColor)
                        DrawSeg(g, 12, m_LedOffColor)
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        DrawSeg(g, 8, nOnColor)
                        DrawSeg(g, 9, nOnColor)
                    End If
                End If
            Case "?"
                ' "?" lights 0, 6, 7, 9 and 11. The full repaint paints 1 to 5, 8, 10 and 12 to 15
                ' off: eleven off and five lit.
                If m_LedType = NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, nOnColor)
                        '
                        For i = 1 To 5
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 7, nOnColor)
                        DrawSeg(g, 8, m_LedOffColor)
                        DrawSeg(g, 9, nOnColor)
                        DrawSeg(g, 10, m_LedOffColor)
                        DrawSeg(g, 11, nOnColor)
                        DrawSeg(g, 12, m_LedOffColor)
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        DrawSeg(g, 0, nOnColor)
                        DrawSeg(g, 6, nOnColor)
                        DrawSeg(g, 7, nOnColor)
                        DrawSeg(g, 9, nOnColor)
                        DrawSeg(g, 11, nOnColor)
                    End If
                End If
            Case "/"
                ' The full repaint for "/" paints 0, then 1 to 11, then 12 and 13 off. That covers
                ' 0 to 13 in three steps before 14 and 15 are lit.
                If m_LedType = NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, m_LedOffColor)
                        '
                        For i = 1 To 11
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        DrawSeg(g, 12, m_LedOffColor)
                        DrawSeg(g, 13, m_LedOffColor)
                        '
                        DrawSeg(g, 14, nOnColor)
                        DrawSeg(g, 15, nOnColor)
                    Else
                        DrawSeg(g, 14, nOnColor)
                        DrawSeg(g, 15, nOnColor)
                    End If
                End If
            ' With nFlag True, "\" lights 12 and 13.
            Case "\"
                ' Full repaint for "\": 0 to 11 off, 12 and 13 lit, and 14 and 15 off. The lit
                ' pair is the one "N" adds to 1, 2, 5 and 6.
                If m_LedType = NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, m_LedOffColor)
                        '
                        For i = 1 To 11
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        DrawSeg(g, 12, nOnColor)
                        DrawSeg(g, 13, nOnColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        DrawSeg(g, 12, nOnColor)
                        DrawSeg(g, 13, nOnColor)
                    End If
                End If
            ' With nFlag True, ">" lights 12 and 15.
            Case ">"
                ' Full repaint for ">": 0 to 11, 13 and 14 are painted off, with 12 and 15 lit.
                If m_LedType = NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, m_LedOffColor)

                        For i = 1 To 11
                            DrawSeg(g, i, m_LedOffColor)
                        Next

                        DrawSeg(g, 12, nOnColor)
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, nOnColor)
                    Else
                        DrawSeg(g, 12, nOnColor)
                        DrawSeg(g, 15, nOnColor)
                    End If
                End If
            Case "<"
                ' "<" lights 13 and 14, the same pair "K" and "k" light beside 1, 2 and 10.
                ' Indexes 0 to 12 and 15 are painted off.
                If m_LedType = NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        DrawSeg(g, 0, m_LedOffColor)

                        For i = 1 To 11
                            DrawSeg(g, i, m_LedOffColor)
                        Next

                        DrawSeg(g, 12, m_LedOffColor)
                        DrawSeg(g, 13, nOnColor)
                        DrawSeg(g, 14, nOnColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        DrawSeg(g, 13, nOnColor)
                        DrawSeg(g, 14, nOnColor)
                    End If
                End If
            ' "=" lights 3, 4, 10 and 11, which is the "-" pair with 3 and 4 added. Indexes 0 to
            ' 2, 5 to 9 and 12 to 15 are painted off.
            Case "="
                If m_LedType = NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        For i = 0 To 2
                            DrawSeg(g, i, m_LedOffColor)
                        Next

                        For i = 3 To 4
                            DrawSeg(g, i, nOnColor)
                        Next

                        For i = 5 To 9
                            DrawSeg(g, i, m_LedOffColor)
                        Next

                        For i = 10 To 11
                            DrawSeg(g, i, nOnColor)
                        Next

                        DrawSeg(g, 12, m_LedOffColor)
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        For i = 3 To 4
                            DrawSeg(g, i, nOnColor)
                        Next

                        For i = 10 To 11
                            DrawSeg(g, i, nOnColor)
                        Next
                    End If
                End If
            ' All three opening brackets draw the same shape: 0 to 3 lit and 4 to 15 off. Together
            ' with the closing brackets below they make up "O" (0 to 7).
            Case "(", "{", "["
                If m_LedType = NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        For i = 0 To 3
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        DrawSeg(g, 4, m_LedOffColor)
                        DrawSeg(g, 5, m_LedOffColor)
                        '
                        For i = 6 To 11
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        DrawSeg(g, 12, m_LedOffColor)
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        For i = 0 To 3
                            DrawSeg(g, i, nOnColor)
                        Next
                    End If
                End If
            ' All three closing brackets light 4 to 7 and paint 0 to 3 and 8 to 15 off.
            Case ")", "}", "]"
                If m_LedType = NumberLed_Types.Alarm Then
                    If nFlag = False Then
                        For i = 0 To 3
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        For i = 4 To 7
                            DrawSeg(g, i, nOnColor)
                        Next
                        '
                        For i = 8 To 11
                            DrawSeg(g, i, m_LedOffColor)
                        Next
                        '
                        DrawSeg(g, 12, m_LedOffColor)
                        DrawSeg(g, 13, m_LedOffColor)
                        DrawSeg(g, 14, m_LedOffColor)
                        DrawSeg(g, 15, m_LedOffColor)
                    Else
                        For i = 4 To 7
                            DrawSeg(g, i, nOnColor)
                        Next
                    End If
                End If
            ' Every upper- and lower-case ASCII letter and every digit has a Case above. What
            ' lands here is any other string, such as "#" or a string of more than one character
            ' like "10". rv becomes 0 and no DrawSeg call is made, so the LED keeps what g already
            ' holds.
            Case Else
                rv = 0
        End Select    '  //

        ' Assigning to the function name sets the value returned when the function ends: rv is 1
        ' for every listed character and 0 only after Case Else.
        ShowLED = rv

    End Function

#End Region

End Class
