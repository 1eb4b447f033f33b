' Computes the corner points of every segment polygon for one digit cell and stores them in
' mi_Segs and mi_PlusSeg for drawing code to use. There are three layouts: Normal and Blossomed
' fill seven segments (0 to 6), and the last branch fills sixteen, with split horizontals, two
' centre verticals and four diagonals. Each branch builds one horizontal unit segment at the
' cell's top-left corner, then derives the other segments from it with RotateSeg, ParallelSeg or
' by placing points directly. If m_ItalicAngle is not 90, each branch then slants its verticals
' and shifts its lower parts. The sizing fields (m_LedType, m_LedWidth, m_LedHeight,
' m_SegmentWidth, m_SegmentSeparation, m_ItalicAngle, m_InSegmentWidth) must be set before the
' call.
Imports System.ComponentModel.Design
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports TALSALIA.Win.NumberLedComponent.Design
Imports TALSALIA.Win.PrideNex
Imports System.Drawing
Imports System.Drawing.Design
Imports System.Windows.Forms.Design

Partial Public Class NumberLed
    Inherits UserControl

    ''' <summary>
    ''' Only LedRC.Left and LedRC.Top are read. The cell's size comes from m_LedWidth and
    ''' m_LedHeight, not from the rectangle.
    ''' </summary>
    Private Sub GetSegsXY(ByVal LedRC As Rectangle)
        ' A runtime error, such as an overflow when a Double result is stored into an Integer,
        ' skips to the next statement, so the method does not raise and may leave some points only
        ' partly computed.
        On Error Resume Next

        Dim lngLedWidth As Integer, lngLedHeight As Integer, lngSep As Integer
        Dim k As Integer, L As Integer

        Dim udtUnitSeg As LEDSEGMENT : udtUnitSeg = New LEDSEGMENT
        udtUnitSeg.Initialize()

        ' ReDim without Preserve throws away the previous points, so every call rebuilds the
        ' layout from scratch: 16 slots for Alarm, 7 for any other type.
        If m_LedType = NumberLed_Types.Alarm Then
            ReDim mi_Segs(15)
        Else
            ReDim mi_Segs(6)
        End If

        ' Each new element is initialized before any of its Pt entries is written below.
        For k = 0 To UBound(mi_Segs)
            mi_Segs(k).Initialize()
        Next

        Dim delta As Integer
        ' The quotient is a Double stored into an Integer, so it rounds half to even: width 5
        ' gives 2.5 and then 2, width 7 gives 3.5 and then 4, and width 1 gives 0, which is raised
        ' to 1 so the segment tips never go flat.
        delta = m_SegmentWidth / 2
        If delta < 1 Then
            delta = 1
        End If
        lngSep = m_SegmentSeparation

        If m_LedType = NumberLed_Types.Normal Then

            ' Two vertical spans and three separations fill the cell height. With height 100 and
            ' separation 2 this gives (100 - 6) / 2 = 47, and width 50 gives a horizontal span of
            ' 46.
            lngLedHeight = (m_LedHeight - (3 * lngSep)) / 2
            lngLedWidth = m_LedWidth - 2 * (lngSep)

            '  Step 1: create unit segment : topL
            k = LedRC.Left + lngSep
            ' The unit segment is a horizontal hexagon on the line y = Top. Pt0 and Pt3 are the
            ' left and right tips, lngLedHeight apart, because this shape is later turned into the
            ' verticals. Pt1 and Pt2 sit delta above that line and Pt4 and Pt5 delta below it, so
            ' the points run clockwise on screen.
            L = LedRC.Top
            udtUnitSeg.Pt(0).X = k
            udtUnitSeg.Pt(0).Y = L
            udtUnitSeg.Pt(3).X = udtUnitSeg.Pt(0).X + lngLedHeight
            udtUnitSeg.Pt(3).Y = udtUnitSeg.Pt(0).Y
            udtUnitSeg.Pt(1).X = udtUnitSeg.Pt(0).X + delta
            udtUnitSeg.Pt(1).Y = udtUnitSeg.Pt(0).Y - delta
            udtUnitSeg.Pt(2).X = udtUnitSeg.Pt(3).X - delta
            udtUnitSeg.Pt(2).Y = udtUnitSeg.Pt(3).Y - delta
            udtUnitSeg.Pt(4).X = udtUnitSeg.Pt(3).X - delta
            udtUnitSeg.Pt(4).Y = udtUnitSeg.Pt(3).Y + delta
            udtUnitSeg.Pt(5).X = udtUnitSeg.Pt(0).X + delta
            udtUnitSeg.Pt(5).Y = udtUnitSeg.Pt(0).Y + delta

            '    Step 2: create the 6 segements

            'UnitSeg
            For k = 0 To 5
                ' Segment 0 starts as a copy of the unit segment. Its right tip is then moved out
                ' to the full horizontal span, and Pt2 and Pt4 follow so the tip keeps its shape.
                mi_Segs(0).Pt(k) = udtUnitSeg.Pt(k)
            Next

            mi_Segs(0).Pt(3).X = mi_Segs(0).Pt(0).X + lngLedWidth
            mi_Segs(0).Pt(2).X = mi_Segs(0).Pt(3).X - delta
            mi_Segs(0).Pt(4).X = mi_Segs(0).Pt(3).X - delta


            ' The unit segment rotated by 270 becomes a vertical, and the -lngSep, +lngSep nudge
            ' moves it left of and below the top bar's left tip so the two do not touch.
            mi_Segs(1) = RotateSeg(udtUnitSeg, 270)
            For k = 0 To 5
                mi_Segs(1).Pt(k).X = mi_Segs(1).Pt(k).X - lngSep
                mi_Segs(1).Pt(k).Y = mi_Segs(1).Pt(k).Y + lngSep
            Next


            ' Segment 5 is segment 1 moved right by lngLedWidth + 2 * lngSep (46 + 4 = 50 in the
            ' example), so 1 and 5 are the two upper verticals on opposite sides.
            mi_Segs(5) = ParallelSeg(mi_Segs(1), lngLedWidth + 2 * lngSep, 0)


            ' The lower verticals repeat the upper ones one span plus two separations down (47 + 4
            ' = 51). The bottom bar sits at 2 * 47 + 8 = 102 and the centre bar at 51, both
            ' measured from segment 0.
            mi_Segs(2) = ParallelSeg(mi_Segs(1), 0, lngLedHeight + (2 * lngSep))


            ' 6 -Segment:3 bottom:
            mi_Segs(3) = ParallelSeg(mi_Segs(0), 0, (2 * lngLedHeight) + 4 * lngSep)


            ' 2- Segment:4 rightB:
            mi_Segs(4) = ParallelSeg(mi_Segs(1), lngLedWidth + 2 * lngSep, lngLedHeight + 2 * lngSep)

            ' 5 -Segment:6 center:
            mi_Segs(6) = ParallelSeg(mi_Segs(0), 0, lngLedHeight + 2 * lngSep)

            'Plus Segment
            mi_PlusSeg = RotateSeg(mi_Segs(6), 270)
            ' The plus bar is the centre bar turned upright and moved by half the horizontal span
            ' right and the same amount up (23, -23 for a span of 46), so it crosses the centre
            ' bar.
            mi_PlusSeg = ParallelSeg(mi_PlusSeg, lngLedWidth / 2, (0 - lngLedWidth) / 2)

            If m_ItalicAngle <> 90 Then
                Dim lngDeltaX As Integer, lngDeltaY As Integer
                ' Offsets for the lower half come from the span plus two separations at the italic
                ' angle. At 80 degrees with 51, cos is about 0.174 and sin about 0.985, which
                ' gives X = -9 and Y = 50 after Integer rounding.
                lngDeltaX = 0 - (lngLedHeight + (2 * lngSep)) * Math.Cos(m_ItalicAngle / 180 * Math.PI)
                lngDeltaY = (lngLedHeight + (2 * lngSep)) * Math.Sin(m_ItalicAngle / 180 * Math.PI)

                ' Only 1 and 5 are rotated. Segments 2 and 4 are copies offset from them, so each
                ' side stays one slanted line. The bottom moves by twice the X offset, the centre
                ' by once and the plus bar by half.
                mi_Segs(1) = RotateSeg(mi_Segs(1), m_ItalicAngle - 90)
                mi_Segs(2) = ParallelSeg(mi_Segs(1), lngDeltaX, lngDeltaY)
                mi_Segs(3) = ParallelSeg(mi_Segs(3), lngDeltaX * 2, 0)
                mi_Segs(5) = RotateSeg(mi_Segs(5), m_ItalicAngle - 90)
                mi_Segs(4) = ParallelSeg(mi_Segs(5), lngDeltaX, lngDeltaY)
                mi_Segs(6) = ParallelSeg(mi_Segs(6), lngDeltaX, 0)

                mi_PlusSeg = RotateSeg(mi_PlusSeg, m_ItalicAngle - 90)
                mi_PlusSeg = ParallelSeg(mi_PlusSeg, lngDeltaX / 2, 0)

            End If

        ElseIf m_LedType = NumberLed_Types.Blossomed Then

            '  Step 1: create unit segment : topL
            lngLedHeight = (m_LedHeight - (3 * lngSep)) / 2
            ' The Blossomed branch uses the same span formulas as Normal.
            lngLedWidth = m_LedWidth - 2 * (lngSep)

            k = LedRC.Left + lngSep
            L = LedRC.Top
            ' In this branch the unit segment is a trapezoid. Its outer edge Pt0 to Pt3 lies on
            ' the top line, and its inner edge Pt1 to Pt2 lies a full m_SegmentWidth below. Pt4
            ' and Pt5 repeat Pt3, so the six-point array holds four distinct corners.
            udtUnitSeg.Pt(0).X = k
            udtUnitSeg.Pt(0).Y = L
            udtUnitSeg.Pt(3).X = udtUnitSeg.Pt(0).X + lngLedHeight
            udtUnitSeg.Pt(3).Y = udtUnitSeg.Pt(0).Y
            udtUnitSeg.Pt(1).X = udtUnitSeg.Pt(0).X + m_SegmentWidth
            udtUnitSeg.Pt(1).Y = udtUnitSeg.Pt(0).Y + m_SegmentWidth
            udtUnitSeg.Pt(2).X = udtUnitSeg.Pt(3).X - m_SegmentWidth
            udtUnitSeg.Pt(2).Y = udtUnitSeg.Pt(1).Y
            udtUnitSeg.Pt(4) = udtUnitSeg.Pt(3)
            udtUnitSeg.Pt(5) = udtUnitSeg.Pt(3)

            '    Step 2: create the 6 segements

            ' 1- Segment:0 topL:
            'UnitSeg
            For k = 0 To 5
                mi_Segs(0).Pt(k) = udtUnitSeg.Pt(k)
            Next

            ' The top bar is stretched to the full horizontal span. Pt2 keeps its m_SegmentWidth
            ' inset, and the repeated points move with Pt3.
            mi_Segs(0).Pt(3).X = mi_Segs(0).Pt(0).X + lngLedWidth
            mi_Segs(0).Pt(2).X = mi_Segs(0).Pt(3).X - m_SegmentWidth
            mi_Segs(0).Pt(4).X = mi_Segs(0).Pt(3).X
            mi_Segs(0).Pt(5).X = mi_Segs(0).Pt(3).X

            ' Step 2- Segment:1 rightT:
            For k = 0 To 5
                ' Segment 1 lists the unit points in reverse order. The copy is then rotated by
                ' 90, moved left by lngLedHeight and nudged left and down by one separation.
                mi_Segs(1).Pt(k).X = udtUnitSeg.Pt(5 - k).X
                mi_Segs(1).Pt(k).Y = udtUnitSeg.Pt(5 - k).Y
            Next

            mi_Segs(1) = RotateSeg(mi_Segs(1), 90)
            mi_Segs(1) = ParallelSeg(mi_Segs(1), -lngLedHeight, 0)

            'move it down
            For k = 0 To 5
                mi_Segs(1).Pt(k).X = mi_Segs(1).Pt(k).X - lngSep
                mi_Segs(1).Pt(k).Y = mi_Segs(1).Pt(k).Y + lngSep
            Next

            ' 3- Segment:5 leftB:
            mi_Segs(5) = RotateSeg(udtUnitSeg, 270)
            ' Segment 5 is the unit rotated by 270 and moved right by the horizontal span, then
            ' nudged right and down by one separation. This mirrors the leftward nudge given to
            ' segment 1.
            mi_Segs(5) = ParallelSeg(mi_Segs(5), lngLedWidth, 0)

            'move it right
            For k = 0 To 5
                mi_Segs(5).Pt(k).X = mi_Segs(5).Pt(k).X + lngSep
                mi_Segs(5).Pt(k).Y = mi_Segs(5).Pt(k).Y + lngSep
            Next

            ' Step 3 - Segment:2 leftT:
            mi_Segs(2) = ParallelSeg(mi_Segs(1), 0, (lngLedHeight + (2 * lngSep)))

            ' 4- Segment:3 bottom:
            mi_Segs(3) = RotateSeg(mi_Segs(0), 180)
            ' The bottom bar is the top bar rotated by 180, then moved by the horizontal span and
            ' 2 * lngLedHeight + 4 * lngSep down (46 and 102 in the example).
            mi_Segs(3) = ParallelSeg(mi_Segs(3), lngLedWidth, (2 * lngLedHeight) + 4 * lngSep)

            ' 7- Segment:4 rightB:

            mi_Segs(4) = ParallelSeg(mi_Segs(5), 0, (lngLedHeight + (2 * lngSep)))

            ' 5 -Segment:6 center:
            mi_Segs(6).Pt(0).X = mi_Segs(0).Pt(0).X
            ' The centre bar is placed directly, one span plus two separations below segment 0's
            ' Pt0, and it covers the same X range as segment 0.
            mi_Segs(6).Pt(0).Y = mi_Segs(0).Pt(0).Y + lngLedHeight + lngSep * 2
            mi_Segs(6).Pt(3).X = mi_Segs(0).Pt(3).X
            mi_Segs(6).Pt(3).Y = mi_Segs(6).Pt(0).Y

            mi_Segs(6).Pt(1).X = mi_Segs(6).Pt(0).X + delta
            mi_Segs(6).Pt(1).Y = mi_Segs(6).Pt(0).Y - delta
            mi_Segs(6).Pt(2).X = mi_Segs(6).Pt(3).X - delta
            mi_Segs(6).Pt(2).Y = mi_Segs(6).Pt(1).Y

            mi_Segs(6).Pt(4).X = mi_Segs(6).Pt(2).X
            ' Pt4 and Pt5 are placed m_SegmentWidth below Pt1 and Pt2, so the bar is exactly
            ' m_SegmentWidth thick even after delta was rounded. With width 5 and delta 2, the bar
            ' runs from 2 above the centre line to 3 below it.
            mi_Segs(6).Pt(4).Y = mi_Segs(6).Pt(2).Y + m_SegmentWidth

            mi_Segs(6).Pt(5).X = mi_Segs(6).Pt(1).X
            mi_Segs(6).Pt(5).Y = mi_Segs(6).Pt(4).Y

            'Plus Segment
            mi_PlusSeg = RotateSeg(mi_Segs(6), 270)
            ' The plus bar is derived the same way as in the Normal branch.
            mi_PlusSeg = ParallelSeg(mi_PlusSeg, lngLedWidth / 2, (0 - lngLedWidth) / 2)

            ' The italic adjustment here matches the Normal branch step for step.
            If m_ItalicAngle <> 90 Then
                Dim lngDeltaX As Integer, lngDeltaY As Integer
                lngDeltaX = 0 - (lngLedHeight + (2 * lngSep)) * Math.Cos(m_ItalicAngle / 180 * Math.PI)
                lngDeltaY = (lngLedHeight + (2 * lngSep)) * Math.Sin(m_ItalicAngle / 180 * Math.PI)

                mi_Segs(1) = RotateSeg(mi_Segs(1), m_ItalicAngle - 90)
                mi_Segs(2) = ParallelSeg(mi_Segs(1), lngDeltaX, lngDeltaY)
                mi_Segs(3) = ParallelSeg(mi_Segs(3), lngDeltaX * 2, 0)
                mi_Segs(5) = RotateSeg(mi_Segs(5), m_ItalicAngle - 90)
                mi_Segs(4) = ParallelSeg(mi_Segs(5), lngDeltaX, lngDeltaY)
                mi_Segs(6) = ParallelSeg(mi_Segs(6), lngDeltaX, 0)

                mi_PlusSeg = RotateSeg(mi_PlusSeg, m_ItalicAngle - 90)
                mi_PlusSeg = ParallelSeg(mi_PlusSeg, lngDeltaX / 2, 0)
            End If

        Else
            ' In the sixteen-segment layout the horizontal span is half the width, because the
            ' top, bottom and centre bars are each split in two. With height 100, width 50 and
            ' separation 2, (100 - 4.828) / 2 rounds to 48 and (50 - 4.828) / 2 rounds to 23.
            lngLedHeight = (m_LedHeight - (2.414 * lngSep)) / 2
            lngLedWidth = (m_LedWidth - (2.414 * lngSep)) / 2

            k = LedRC.Left + 0.707 * lngSep
            L = LedRC.Top
            udtUnitSeg.Pt(0).X = k
            udtUnitSeg.Pt(0).Y = L
            udtUnitSeg.Pt(3).X = udtUnitSeg.Pt(0).X + lngLedHeight
            udtUnitSeg.Pt(3).Y = udtUnitSeg.Pt(0).Y
            udtUnitSeg.Pt(1).X = udtUnitSeg.Pt(0).X + m_SegmentWidth
            udtUnitSeg.Pt(1).Y = udtUnitSeg.Pt(0).Y + m_SegmentWidth
            udtUnitSeg.Pt(2).X = udtUnitSeg.Pt(3).X - m_SegmentWidth
            udtUnitSeg.Pt(2).Y = udtUnitSeg.Pt(1).Y
            ' The unit segment is the same four-corner trapezoid as in Blossomed, but it starts
            ' 0.707 * lngSep in from the left edge.
            udtUnitSeg.Pt(4) = udtUnitSeg.Pt(3)
            udtUnitSeg.Pt(5) = udtUnitSeg.Pt(3)

            '    Step 2: create the 6 segements

            ' 1- Segment:0 topL:
            'UnitSeg
            For k = 0 To 5
                mi_Segs(0).Pt(k) = udtUnitSeg.Pt(k)
            Next

            ' Segment 0 covers only the left half of the top.
            mi_Segs(0).Pt(3).X = mi_Segs(0).Pt(0).X + lngLedWidth
            mi_Segs(0).Pt(2).X = mi_Segs(0).Pt(3).X - m_SegmentWidth
            mi_Segs(0).Pt(4).X = mi_Segs(0).Pt(3).X
            mi_Segs(0).Pt(5).X = mi_Segs(0).Pt(3).X

            ' Segment 7 is segment 0 moved right by span plus separation, which leaves a gap
            ' exactly lngSep wide: 0 to 23 and then 25 to 48 in the example.
            mi_Segs(7) = ParallelSeg(mi_Segs(0), lngLedWidth + lngSep, 0)

            For k = 0 To 5
                ' Segment 1 is built as in Blossomed, but its nudge is 0.707 * lngSep instead of a
                ' full separation.
                mi_Segs(1).Pt(k).X = udtUnitSeg.Pt(5 - k).X
                mi_Segs(1).Pt(k).Y = udtUnitSeg.Pt(5 - k).Y
            Next
            mi_Segs(1) = RotateSeg(mi_Segs(1), 90)
            mi_Segs(1) = ParallelSeg(mi_Segs(1), -lngLedHeight, 0)

            'move it left
            For k = 0 To 5
                mi_Segs(1).Pt(k).X = mi_Segs(1).Pt(k).X - lngSep * 0.707
                mi_Segs(1).Pt(k).Y = mi_Segs(1).Pt(k).Y + lngSep * 0.707
            Next

            mi_Segs(6) = RotateSeg(udtUnitSeg, 270)
            ' Segment 6 is on the right side. It is moved by two half-spans plus one separation,
            ' which puts it past segment 7, and is then nudged right and down.
            mi_Segs(6) = ParallelSeg(mi_Segs(6), lngLedWidth * 2 + lngSep, 0)

            'move it right
            For k = 0 To 5
                mi_Segs(6).Pt(k).X = mi_Segs(6).Pt(k).X + lngSep * 0.707
                mi_Segs(6).Pt(k).Y = mi_Segs(6).Pt(k).Y + lngSep * 0.707
            Next

            ' In this layout the lower verticals sit one span plus one separation below the upper
            ' ones (48 + 2 = 50).
            mi_Segs(2) = ParallelSeg(mi_Segs(1), 0, (lngLedHeight + lngSep))

            ' 4- Segment:3 bottom:
            mi_Segs(3) = RotateSeg(mi_Segs(0), 180)
            ' Both bottom halves are their top halves rotated by 180 and moved to 2 * lngLedHeight
            ' + 2.414 * lngSep, which is the full cell height less the top offset.
            mi_Segs(3) = ParallelSeg(mi_Segs(3), lngLedWidth, 2 * lngLedHeight + 2.414 * lngSep)

            mi_Segs(4) = RotateSeg(mi_Segs(7), 180)
            mi_Segs(4) = ParallelSeg(mi_Segs(4), lngLedWidth, 2 * lngLedHeight + 2.414 * lngSep)

            mi_Segs(5) = ParallelSeg(mi_Segs(6), 0, (lngLedHeight + lngSep))


            ' Segment 8 is the upper centre vertical. Its X is seg 0's right tip plus lngSep / 2,
            ' the middle of the gap before segment 7 (24 in the example), and its ends match
            ' segment 1's Pt0 and Pt5 heights.
            mi_Segs(8).Pt(0).X = mi_Segs(0).Pt(3).X + lngSep / 2
            mi_Segs(8).Pt(0).Y = mi_Segs(1).Pt(0).Y
            mi_Segs(8).Pt(3).X = mi_Segs(8).Pt(0).X
            mi_Segs(8).Pt(3).Y = mi_Segs(1).Pt(5).Y

            ' Pt1 and Pt2 sit delta left of the axis and Pt4 and Pt5 sit m_SegmentWidth to the
            ' right of them, while Pt0 and Pt3 stay on the axis as pointed ends.
            mi_Segs(8).Pt(1).X = mi_Segs(8).Pt(0).X - delta
            mi_Segs(8).Pt(1).Y = mi_Segs(8).Pt(0).Y + delta
            mi_Segs(8).Pt(2).X = mi_Segs(8).Pt(1).X
            mi_Segs(8).Pt(2).Y = mi_Segs(8).Pt(3).Y - delta

            mi_Segs(8).Pt(4).X = mi_Segs(8).Pt(2).X + m_SegmentWidth
            mi_Segs(8).Pt(4).Y = mi_Segs(8).Pt(2).Y

            mi_Segs(8).Pt(5).X = mi_Segs(8).Pt(4).X
            mi_Segs(8).Pt(5).Y = mi_Segs(8).Pt(1).Y


            ' Segment 9 is segment 8 moved down by span plus separation, the same step used for
            ' the outer verticals.
            mi_Segs(9) = ParallelSeg(mi_Segs(8), 0, (lngLedHeight + lngSep))

            mi_Segs(10).Pt(0).X = mi_Segs(0).Pt(0).X
            ' The centre bars sit lngLedHeight + 1.207 * lngSep down, which is half of the bottom
            ' offset 2 * lngLedHeight + 2.414 * lngSep. This puts them exactly midway between the
            ' top and bottom rows.
            mi_Segs(10).Pt(0).Y = mi_Segs(0).Pt(0).Y + lngLedHeight + lngSep * 1.207
            mi_Segs(10).Pt(3).X = mi_Segs(0).Pt(3).X
            mi_Segs(10).Pt(3).Y = mi_Segs(10).Pt(0).Y

            mi_Segs(10).Pt(1).X = mi_Segs(10).Pt(0).X + delta
            mi_Segs(10).Pt(1).Y = mi_Segs(10).Pt(0).Y - delta
            mi_Segs(10).Pt(2).X = mi_Segs(10).Pt(3).X - delta
            mi_Segs(10).Pt(2).Y = mi_Segs(10).Pt(1).Y

            mi_Segs(10).Pt(4).X = mi_Segs(10).Pt(2).X
            mi_Segs(10).Pt(4).Y = mi_Segs(10).Pt(2).Y + m_SegmentWidth

            mi_Segs(10).Pt(5).X = mi_Segs(10).Pt(1).X
            mi_Segs(10).Pt(5).Y = mi_Segs(10).Pt(4).Y

            ' Segment 11 is the right-hand centre half. It covers segment 7's X range and is built
            ' the same way as segment 10.
            mi_Segs(11).Pt(0).X = mi_Segs(7).Pt(0).X
            mi_Segs(11).Pt(0).Y = mi_Segs(7).Pt(0).Y + lngLedHeight + lngSep * 1.207
            mi_Segs(11).Pt(3).X = mi_Segs(7).Pt(3).X
            mi_Segs(11).Pt(3).Y = mi_Segs(11).Pt(0).Y

            mi_Segs(11).Pt(1).X = mi_Segs(11).Pt(0).X + delta
            mi_Segs(11).Pt(1).Y = mi_Segs(11).Pt(0).Y - delta
            mi_Segs(11).Pt(2).X = mi_Segs(11).Pt(3).X - delta
            mi_Segs(11).Pt(2).Y = mi_Segs(11).Pt(1).Y

            mi_Segs(11).Pt(4).X = mi_Segs(11).Pt(2).X
            mi_Segs(11).Pt(4).Y = mi_Segs(11).Pt(2).Y + m_SegmentWidth

            ' Pt0.X + delta equals Pt1.X here, so this gives the same shape as segment 10.
            mi_Segs(11).Pt(5).X = mi_Segs(11).Pt(0).X + delta
            mi_Segs(11).Pt(5).Y = mi_Segs(11).Pt(4).Y

            'Inside Line
            'First Line 
            mi_Segs(12).Pt(0).X = mi_Segs(0).Pt(1).X
            ' Only the two ends of the upper-left diagonal are fixed here. It runs from the top
            ' bar's inner left corner, at segment 1's Pt3 height, to a point delta + 1 inside
            ' segment 0's right tip and above segment 1's lower end.
            mi_Segs(12).Pt(0).Y = mi_Segs(1).Pt(3).Y
            mi_Segs(12).Pt(2).X = mi_Segs(0).Pt(3).X - delta - 1
            mi_Segs(12).Pt(2).Y = mi_Segs(1).Pt(5).Y - delta - 1

            Dim dblTan As Double, dblAlpha As Double, dblBeta As Double, dblGama As Double
            Dim dblLineLen As Double, dblLineWidth As Double
            dblLineWidth = m_InSegmentWidth
            ' The band width divided by the diagonal's length is treated as a sine. Atan(t /
            ' Sqrt(1 - t^2)) is its arcsine, and t = 1 is handled on its own because the
            ' denominator there is Sqrt(0). For example, width 3 on a length of 30 gives t = 0.1
            ' and alpha of about 0.1002 rad.
            dblTan = dblLineWidth / (Math.Sqrt((mi_Segs(12).Pt(2).X - mi_Segs(12).Pt(0).X) ^ 2 + (mi_Segs(12).Pt(2).Y - mi_Segs(12).Pt(0).Y) ^ 2))
            If dblTan = 1 Then
                dblAlpha = Math.PI / 2
            Else
                dblAlpha = Math.Atan(dblTan / Math.Sqrt(1 - dblTan ^ 2))    'use the inverter tan derivative
            End If
            'Beta
            If mi_Segs(12).Pt(2).X <> mi_Segs(12).Pt(0).X Then
                ' Beta is pi minus the line's slope angle, and pi/2 when both ends share an X,
                ' which avoids a division by zero.
                dblBeta = Math.PI - Math.Atan((mi_Segs(12).Pt(2).Y - mi_Segs(12).Pt(0).Y) / (mi_Segs(12).Pt(2).X - mi_Segs(12).Pt(0).X))
            Else   'vertical
                dblBeta = Math.PI / 2
            End If
            ' Gama reduces to beta + alpha - pi/2, and the length of the band's short sides is the
            ' band width divided by Sin(gama). For example, with gama at 30 degrees a width of 3
            ' gives 6.
            dblGama = 0 - (Math.PI / 2 - dblBeta - dblAlpha)
            dblLineLen = m_InSegmentWidth / Math.Sin(dblGama)

            ' Pt1 hangs lineLen below Pt0 and Pt3 rises lineLen above Pt2, while Pt4 and Pt5 fall
            ' on Pt0. The band is therefore the parallelogram Pt0, Pt1, Pt2, Pt3 with vertical
            ' short sides.
            mi_Segs(12).Pt(1).X = mi_Segs(12).Pt(0).X
            mi_Segs(12).Pt(1).Y = mi_Segs(12).Pt(0).Y + dblLineLen
            mi_Segs(12).Pt(3).X = mi_Segs(12).Pt(2).X
            mi_Segs(12).Pt(3).Y = mi_Segs(12).Pt(2).Y - dblLineLen
            mi_Segs(12).Pt(4).X = mi_Segs(12).Pt(0).X
            mi_Segs(12).Pt(4).Y = mi_Segs(12).Pt(0).Y
            mi_Segs(12).Pt(5).X = mi_Segs(12).Pt(0).X
            ' The next statement copies this band into the lower-right quadrant as segment 13. Its
            ' Pt0 goes to just left of segment 7's inner corner, one span plus one separation
            ' below segment 1's top.
            mi_Segs(12).Pt(5).Y = mi_Segs(12).Pt(0).Y

            'Move it down right
            mi_Segs(13) = ParallelSeg(mi_Segs(12), (mi_Segs(7).Pt(1).X - delta) - mi_Segs(12).Pt(0).X + 1, (mi_Segs(1).Pt(0).Y + delta) + (lngLedHeight + lngSep) - mi_Segs(12).Pt(0).Y + 1)


            'Second line 
            mi_Segs(14).Pt(0).X = mi_Segs(7).Pt(2).X
            ' The second diagonal slopes the other way. It starts under segment 7's inner right
            ' corner at segment 6's height and ends near segment 7's left end, at the same lower Y
            ' as segment 12.
            mi_Segs(14).Pt(0).Y = mi_Segs(6).Pt(1).Y
            mi_Segs(14).Pt(2).X = mi_Segs(7).Pt(1).X - delta + 1
            mi_Segs(14).Pt(2).Y = mi_Segs(1).Pt(5).Y - delta - 1

            'Find its equal 4 values based on the above coordinate
            dblTan = dblLineWidth / (Math.Sqrt((mi_Segs(14).Pt(2).X - mi_Segs(14).Pt(0).X) ^ 2 + (mi_Segs(14).Pt(2).Y - mi_Segs(14).Pt(0).Y) ^ 2))
            If dblTan = 1 Then
                dblAlpha = Math.PI / 2
            Else
                dblAlpha = Math.Atan(dblTan / Math.Sqrt(1 - dblTan ^ 2))    'use the inverter tan derivative
            End If
            'Beta
            If mi_Segs(14).Pt(2).Y <> mi_Segs(14).Pt(0).Y Then
                ' Here beta is measured from the vertical, as the X drop over the Y rise, and it
                ' is pi/2 when both ends share a Y.
                dblBeta = Math.Atan((mi_Segs(14).Pt(0).X - mi_Segs(14).Pt(2).X) / (mi_Segs(14).Pt(2).Y - mi_Segs(14).Pt(0).Y))
            Else
                dblBeta = Math.PI / 2
            End If
            ' Subtracting (90 - m_ItalicAngle) in radians has no effect when the digit is upright,
            ' so here gama is beta + alpha.
            dblGama = dblBeta - ((90 - m_ItalicAngle) / 180 * Math.PI) + dblAlpha
            dblLineLen = m_InSegmentWidth / Math.Sin(dblGama)


            mi_Segs(14).Pt(1).X = mi_Segs(14).Pt(0).X
            mi_Segs(14).Pt(1).Y = mi_Segs(14).Pt(0).Y + dblLineLen
            mi_Segs(14).Pt(3).X = mi_Segs(14).Pt(2).X
            mi_Segs(14).Pt(3).Y = mi_Segs(14).Pt(2).Y - dblLineLen
            mi_Segs(14).Pt(4).X = mi_Segs(14).Pt(0).X
            mi_Segs(14).Pt(4).Y = mi_Segs(14).Pt(0).Y
            mi_Segs(14).Pt(5).X = mi_Segs(14).Pt(0).X
            ' Segment 15 is then this band moved into the lower-left quadrant, just left of
            ' segment 0's right tip and down by the same amount as segment 13.
            mi_Segs(14).Pt(5).Y = mi_Segs(14).Pt(0).Y

            'Move it down right
            mi_Segs(15) = ParallelSeg(mi_Segs(14), mi_Segs(0).Pt(3).X - delta - mi_Segs(14).Pt(0).X - 1, (mi_Segs(1).Pt(0).Y + delta) + (lngLedHeight + lngSep) - mi_Segs(14).Pt(0).Y + 1)

            '    Step 3: Adjust the italic angle

            If m_ItalicAngle <> 90 Then
                Dim lngDeltaX As Integer, lngDeltaY As Integer
                ' The offsets use the distance to the centre row, lngLedHeight + 1.207 * lngSep,
                ' the same value that placed segments 10 and 11.
                lngDeltaX = -(lngLedHeight + 1.207 * lngSep) * Math.Cos(m_ItalicAngle / 180 * Math.PI)
                lngDeltaY = (lngLedHeight + 1.207 * lngSep) * Math.Sin(m_ItalicAngle / 180 * Math.PI)

                ' Segments 1, 6 and 8 are rotated, and 2, 5 and 9 are offset copies of them. The
                ' bottom halves shift by twice the X offset and the centre halves by once, just as
                ' in the seven-segment branches.
                mi_Segs(1) = RotateSeg(mi_Segs(1), m_ItalicAngle - 90)
                mi_Segs(2) = ParallelSeg(mi_Segs(1), lngDeltaX, lngDeltaY)
                mi_Segs(3) = ParallelSeg(mi_Segs(3), lngDeltaX * 2, 0)
                mi_Segs(4) = ParallelSeg(mi_Segs(4), lngDeltaX * 2, 0)
                mi_Segs(6) = RotateSeg(mi_Segs(6), m_ItalicAngle - 90)
                mi_Segs(5) = ParallelSeg(mi_Segs(6), lngDeltaX, lngDeltaY)
                mi_Segs(8) = RotateSeg(mi_Segs(8), m_ItalicAngle - 90)
                mi_Segs(9) = ParallelSeg(mi_Segs(8), lngDeltaX, lngDeltaY)
                mi_Segs(10) = ParallelSeg(mi_Segs(10), lngDeltaX, 0)
                mi_Segs(11) = ParallelSeg(mi_Segs(11), lngDeltaX, 0)


                'Inside First Line             
                mi_Segs(12).Pt(0).X = mi_Segs(1).Pt(3).X + 0.5 * lngSep
                ' The diagonals are rebuilt between the slanted verticals. Segment 12 runs from
                ' half a separation right of segment 1's Pt3 to half a separation left of segment
                ' 8's Pt2.
                mi_Segs(12).Pt(0).Y = mi_Segs(1).Pt(3).Y
                mi_Segs(12).Pt(2).X = mi_Segs(8).Pt(2).X - 0.5 * lngSep
                mi_Segs(12).Pt(2).Y = mi_Segs(8).Pt(2).Y

                dblLineWidth = m_InSegmentWidth
                dblTan = dblLineWidth / (Math.Sqrt((mi_Segs(12).Pt(2).X - mi_Segs(12).Pt(0).X) ^ 2 + (mi_Segs(12).Pt(2).Y - mi_Segs(12).Pt(0).Y) ^ 2))
                If dblTan = 1 Then
                    dblAlpha = Math.PI / 2
                Else
                    dblAlpha = Math.Atan(dblTan / Math.Sqrt(1 - dblTan ^ 2))    'use the inverter tan derivative
                End If
                'Beta
                If mi_Segs(12).Pt(2).X <> mi_Segs(12).Pt(0).X Then
                    dblBeta = Math.PI - Math.Atan((mi_Segs(12).Pt(2).Y - mi_Segs(12).Pt(0).Y) / (mi_Segs(12).Pt(2).X - mi_Segs(12).Pt(0).X))
                Else   'vertical
                    dblBeta = Math.PI / 2
                End If
                ' This gama subtracts the italic angle itself in radians, while segment 14 below
                ' subtracts 90 minus that angle.
                dblGama = dblBeta - ((m_ItalicAngle) * Math.PI / 180) + dblAlpha
                dblLineLen = m_InSegmentWidth / Math.Sin(dblGama)

                ' lngDeltaX and lngDeltaY are reused after segments 2 to 11 are placed. They now
                ' hold lineLen along the italic direction, so the short sides follow the slant
                ' instead of dropping straight down, after Integer rounding.
                lngDeltaX = (dblLineLen * Math.Cos(m_ItalicAngle / 180 * Math.PI))
                lngDeltaY = (dblLineLen * Math.Sin(m_ItalicAngle / 180 * Math.PI))

                ' Pt1 is Pt0 moved by (-X, +Y) and Pt3 is Pt2 moved by (+X, -Y). This keeps the
                ' same four-corner band order as the upright case.
                mi_Segs(12).Pt(1).X = mi_Segs(12).Pt(0).X - lngDeltaX
                mi_Segs(12).Pt(1).Y = mi_Segs(12).Pt(0).Y + lngDeltaY
                mi_Segs(12).Pt(3).X = mi_Segs(12).Pt(2).X + lngDeltaX
                mi_Segs(12).Pt(3).Y = mi_Segs(12).Pt(2).Y - lngDeltaY
                mi_Segs(12).Pt(4).X = mi_Segs(12).Pt(0).X
                mi_Segs(12).Pt(4).Y = mi_Segs(12).Pt(0).Y
                mi_Segs(12).Pt(5).X = mi_Segs(12).Pt(0).X
                ' Segment 13 is then anchored half a separation right of segment 9's Pt5, at that
                ' point's height.
                mi_Segs(12).Pt(5).Y = mi_Segs(12).Pt(0).Y

                'Move it down right
                mi_Segs(13) = ParallelSeg(mi_Segs(12), mi_Segs(9).Pt(5).X + 0.5 * lngSep - mi_Segs(12).Pt(0).X, mi_Segs(9).Pt(5).Y - mi_Segs(12).Pt(0).Y)


                'Second line 
                mi_Segs(14).Pt(0).X = mi_Segs(6).Pt(1).X - 0.5 * lngSep
                ' Segment 14 runs from half a separation left of segment 6's Pt1 to half a
                ' separation right of segment 8's Pt4.
                mi_Segs(14).Pt(0).Y = mi_Segs(6).Pt(1).Y
                mi_Segs(14).Pt(2).X = mi_Segs(8).Pt(4).X + 0.5 * lngSep
                mi_Segs(14).Pt(2).Y = mi_Segs(8).Pt(4).Y

                'Find its equal 4 values based on the above coordinate
                dblTan = dblLineWidth / (Math.Sqrt((mi_Segs(14).Pt(2).X - mi_Segs(14).Pt(0).X) ^ 2 + (mi_Segs(14).Pt(2).Y - mi_Segs(14).Pt(0).Y) ^ 2))
                If dblTan = 1 Then
                    dblAlpha = Math.PI / 2
                Else
                    dblAlpha = Math.Atan(dblTan / Math.Sqrt(1 - dblTan ^ 2))    'use the inverter tan derivative
                End If
                'Beta
                If mi_Segs(14).Pt(2).Y <> mi_Segs(14).Pt(0).Y Then
                    dblBeta = Math.Atan((mi_Segs(14).Pt(0).X - mi_Segs(14).Pt(2).X) / (mi_Segs(14).Pt(2).Y - mi_Segs(14).Pt(0).Y))
                Else
                    dblBeta = Math.PI / 2
                End If
                ' This matches the upright gama formula but uses degree-to-radian order in the
                ' multiplication.
                dblGama = dblBeta - ((90 - m_ItalicAngle) * Math.PI / 180) + dblAlpha
                dblLineLen = m_InSegmentWidth / Math.Sin(dblGama)

                lngDeltaX = (dblLineLen * Math.Cos(m_ItalicAngle / 180 * Math.PI))
                lngDeltaY = (dblLineLen * Math.Sin(m_ItalicAngle / 180 * Math.PI))

                mi_Segs(14).Pt(1).X = mi_Segs(14).Pt(0).X - lngDeltaX
                mi_Segs(14).Pt(1).Y = mi_Segs(14).Pt(0).Y + lngDeltaY
                mi_Segs(14).Pt(3).X = mi_Segs(14).Pt(2).X + lngDeltaX
                mi_Segs(14).Pt(3).Y = mi_Segs(14).Pt(2).Y - lngDeltaY
                mi_Segs(14).Pt(4).X = mi_Segs(14).Pt(0).X
                mi_Segs(14).Pt(4).Y = mi_Segs(14).Pt(0).Y
                mi_Segs(14).Pt(5).X = mi_Segs(14).Pt(0).X
                ' Segment 15 is placed next as a copy whose Pt0 lands half a separation left of
                ' segment 9's Pt1, so segments 13 and 15 sit on either side of the lower centre
                ' vertical.
                mi_Segs(14).Pt(5).Y = mi_Segs(14).Pt(0).Y

                'Move it down right
                mi_Segs(15) = ParallelSeg(mi_Segs(14), mi_Segs(9).Pt(1).X - 0.5 * lngSep - mi_Segs(14).Pt(0).X, mi_Segs(9).Pt(1).Y - mi_Segs(14).Pt(0).Y)

            End If


        End If

    End Sub

End Class
