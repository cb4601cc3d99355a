' Draws a polar-coordinate grid on a form: concentric circles, radial lines, the two zero axes,
' and optional radial and angular labels. On Load the form copies its settings from Polar_Define's
' shared fields into its own shared fields and derives the pixel size and grid counts. The Paint
' handler then rebuilds the whole picture from those fields on every repaint, so Load must run
' before the first Paint. ConvertX and ConvertY map real coordinates in a square from -rMax to
' rMax onto pixels, and rely on Draw having set xLeft, yBottom and xAxisDist first. A debug flag
' makes Draw write its computed parameters into a text box, and two buttons confirm closing and
' hand the form to a print routine.
Option Explicit On

Imports System.Drawing.Drawing2D
Imports System.Math

Partial Public Class Polar_Show

    ''' <summary>
    ''' Greater than zero turns on the numeric labels along the positive x-axis.
    ''' </summary>
    Public Shared iShowNumbers As Short

    ''' <summary>
    ''' Side length in pixels of the square plot when inchSize equals maxInches; smaller sizes scale
    ''' it down linearly.
    ''' </summary>
    Const MAX_PIXELS As Long = 560
    Shared graphPixels As Long

    ''' <summary>
    ''' Pixel offsets of the plot's left and top edges within the form; the title label is also
    ''' aligned to XINDENT.
    ''' </summary>
    Const XINDENT As Long = 90
    Const YINDENT As Long = 80

    Shared xLoc As Short
    Shared yLoc As Short

    ''' <summary>
    ''' Largest plot size in inches; graphPixels scales by inchSize over this value.
    ''' </summary>
    Shared maxInches As Double

    Shared iDebug As Short = 0
    Shared nRound As Short = 2

    Shared borderColor As Color = Color.Black

    Shared axisColor As Color = Color.SteelBlue

    Shared minorGridSize As Long = 2
    Shared polarMinorColor As Color = Color.Silver
    Shared polarMajorColor As Color = Color.Gray

    Shared rColor As Color = Color.SteelBlue
    Shared qColor As Color = Color.SteelBlue

    ''' <summary>
    ''' Real-coordinate extent of the plot; Draw makes it a square of half-width rMax, so one
    ''' distance scales both axes.
    ''' </summary>
    Shared xMin As Double
    Shared xMax As Double
    Shared inchSize As Double
    Shared xAxisDist As Long
    Shared yAxisDist As Long

    ''' <summary>
    ''' Number of labelled radial divisions and the number of circles in each; their product is the
    ''' total circle count.
    ''' </summary>
    Shared rMajorGridInt As Short
    Shared rMinorGridInt As Short

    ''' <summary>
    ''' Major angular divisions per quadrant and minor lines per major division; qAxisShow selects
    ''' no angle labels (0), degrees (1) or fractions of π (2).
    ''' </summary>
    Shared qMajorGridInt As Short
    Shared qMinorGridInt As Short
    Shared qTotalIntervals As Short
    Shared qAxisShow As Short

    Shared numCirclesTotal As Short
    Shared graphTitle As String
    Shared xAxisText As String
    Shared yAxisText As String

    Shared titleFontSize As Short
    Shared axisFontSize As Short
    Shared numberFontSize As Short

    Shared borderWidth As Short
    Shared axisWidth As Short
    Shared gridLineWidth As Short

    ''' <summary>
    ''' xMajor is the real-unit gap between neighbouring circles; xMinor is half that gap divided by
    ''' rMinorGridInt and only appears in the debug dump.
    ''' </summary>
    Shared xMajor, xMinor, xLeft, xRight, yTop, yBottom As Double

    ''' <summary>
    ''' Copies every setting from Polar_Define so that the Paint handler reads only this form's
    ''' fields, derives the counts, and puts focus on the close button.
    ''' </summary>
    Private Sub Polar_Show_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        iDebug = Polar_Define.iShowDetail
        iShowNumbers = Polar_Define.iShowNumbers

        xMin = Polar_Define.rMin
        xMax = Polar_Define.rMax
        maxInches = Polar_Define.MAXINCHES
        inchSize = Polar_Define.inchSize
        titleFontSize = Polar_Define.titleFontSize
        axisFontSize = Polar_Define.axisFontSize
        numberFontSize = Polar_Define.numberFontSize

        borderWidth = Polar_Define.borderWidth
        axisWidth = Polar_Define.axisWidth
        gridLineWidth = Polar_Define.gridLineWidth

        rMajorGridInt = Polar_Define.rMajorGridInt
        rMinorGridInt = Polar_Define.rMinorGridInt
        ' For example, 5 major intervals with 2 minor each gives 10 circles.
        numCirclesTotal = rMajorGridInt * rMinorGridInt
        qAxisShow = Polar_Define.qAxisShow
        qMajorGridInt = Polar_Define.qMajorGridInt
        qMinorGridInt = Polar_Define.qMinorGridInt
        ' There are four quadrants, so 3 major and 2 minor intervals per quadrant give 24 minor
        ' radial lines, 15° apart.
        qTotalIntervals = 4 * qMajorGridInt * qMinorGridInt
        graphTitle = Polar_Define.graphTitle
        xAxisText = Polar_Define.xAxisText
        yAxisText = Polar_Define.yAxisText
        ' For example, inchSize 3 with maxInches 6 gives a 280-pixel square.
        graphPixels = MAX_PIXELS * inchSize / maxInches
        Me.btnCloseForm.Select()

    End Sub

    ''' <summary>
    ''' Repaints everything back to front: minor radial lines, darker major lines over them,
    ''' circles, zero axes, then labels. All values are recomputed from the shared fields on each
    ''' paint.
    ''' </summary>
    Private Sub Draw(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim radialStart, radialAdjust As Short, cDegrees As Double
        Dim r1 As Short, r As Double
        Dim i As Long, str1 As String, str2 As String, str3 As String

        Dim textX, textY As Double
        Dim x2, y2, x3, y3 As Long
        Dim a1, a2 As Single, xSpot As Short, ySpot As Short
        Dim zLabels As String

        Dim myFont As Font
        Dim xStart, xCenter, yStart, yCenter As Long, x0positive As Double

        ' Shows the debug text box with a heading; later debug blocks append to it.
        If iDebug > 0 Then
            txtTest.Visible = True
            txtTest.Text = "ERROR CHECK PARAMETERS" & vbCrLf & vbCrLf
        End If

        lblGraphTitle.Location = New Point(XINDENT, lblGraphTitle.Location.Y)
        lblGraphTitle.Width = MAX_PIXELS * inchSize / maxInches
        myFont = New Font("Calibri", titleFontSize, FontStyle.Bold)
        lblGraphTitle.Font = myFont
        lblGraphTitle.Text = graphTitle

        lblXaxis.Width = MAX_PIXELS * inchSize / maxInches
        myFont = New Font("San Serif", axisFontSize, FontStyle.Regular)
        lblXaxis.Font = myFont
        lblXaxis.Text = xAxisText


        ' The plotting window is a square of half-width rMax centred on the origin.
        xLeft = -xMax
        xRight = xMax
        yTop = xMax
        yBottom = -xMax
        If iDebug > 0 Then
            txtTest.Text &= vbCrLf & "GRAPH PARAMETERS:" & vbCrLf & "---------------------------------------" & vbCrLf
            txtTest.Text &= "xLeft" & vbTab & "xRight" & vbTab & "yBottom" & vbTab & "yTop" & vbCrLf
            txtTest.Text &= NumberFormatting.FormatRounded(xLeft, nRound) & vbTab & NumberFormatting.FormatRounded(xRight, nRound) & vbTab & NumberFormatting.FormatRounded(yBottom, nRound) & vbTab & NumberFormatting.FormatRounded(yTop, nRound) & vbCrLf
        End If
        xAxisDist = xRight - xLeft
        ' With xAxisDist = 2·rMax this reduces to rMax / numCirclesTotal. For example, rMax 10
        ' over 10 circles gives 1 unit per circle, so the last circle lands exactly on rMax.
        xMajor = xAxisDist / (2 * numCirclesTotal)
        xMinor = xMajor / (2 * rMinorGridInt)
        yAxisDist = yTop - yBottom
        If iDebug > 0 Then
            txtTest.Text &= vbCrLf & "rMajor" & vbTab & "rMinor" & vbCrLf
            txtTest.Text &= NumberFormatting.FormatRounded(xMajor, nRound) & vbTab & NumberFormatting.FormatRounded(xMinor, nRound) & vbCrLf
        End If
        'calc center
        xCenter = XINDENT + graphPixels / 2
        ' Centre of the square in form pixels; a 280-pixel plot gives (230, 220).
        yCenter = YINDENT + graphPixels / 2
        If iDebug > 0 Then
            txtTest.Text &= vbCrLf & "xAxisDist" & vbTab & "yAxisDist" & vbTab & "( ""real"" values )" & vbCrLf
            txtTest.Text &= xAxisDist & vbTab & yAxisDist & vbCrLf & vbCrLf
            txtTest.Text &= vbCrLf & "xCenter" & vbTab & "yCenter" & vbTab & "( in pixels )" & vbCrLf
            txtTest.Text &= xCenter & vbTab & yCenter & vbCrLf & vbCrLf
        End If

        'graph xAxis numbers

        textX = graphPixels * xMajor / xAxisDist
        myFont = New Font("Cambria", numberFontSize, FontStyle.Regular)
        Dim myNumberColor As SolidBrush = New SolidBrush(rColor)
        Dim myAngularColor As SolidBrush = New SolidBrush(qColor)
        Dim PointM As New PointF

        'draw qtotalintervals lines through circles
        textY = graphPixels * xMinor / xAxisDist
        radialStart = NumberFormatting.Round((axisWidth + 3.9) / 2, 0)
        radialAdjust = NumberFormatting.Round((axisWidth + 2.9) / 2, 0)
        ' The radial lines run out to rMax rounded to a whole number through the Short r1.
        r1 = Polar_Define.rMax
        r = r1
        ' Each pass draws a full diameter at angle 2πi/qTotalIntervals, covering that angle and
        ' the opposite one; angle 0 is left to the horizontal zero axis.
        For i = 1 To qTotalIntervals - 1

            x2 = ConvertX((-r * Cos((i * 2) * PI / (qTotalIntervals))))
            x3 = ConvertX((r * Cos((i * 2) * PI / (qTotalIntervals))))
            y2 = ConvertY((-r * Sin((i * 2) * PI / (qTotalIntervals))))
            y3 = ConvertY((r * Sin((i * 2) * PI / (qTotalIntervals))))

            Using myPen As New Pen(polarMinorColor, 1)
                e.Graphics.DrawLine(myPen, x2, y2, x3, y3)
            End Using

        Next

        'draw qmajorgrid lines through circles
        For i = 1 To 4 * qMajorGridInt - 1
            ' Same diameters at the major angle step, drawn in the darker colour over the minor
            ' ones; qMajorGridInt 3 gives 30° steps.
            x2 = ConvertX((-r * Cos((i * 2 * PI) / (4 * qMajorGridInt))))
            x3 = ConvertX((r * Cos((i * 2 * PI) / (4 * qMajorGridInt))))
            y2 = ConvertY((-r * Sin((i * 2 * PI) / (4 * qMajorGridInt))))
            y3 = ConvertY((r * Sin((i * 2 * PI) / (4 * qMajorGridInt))))

            Using myPen As New Pen(polarMajorColor, 1)
                e.Graphics.DrawLine(myPen, x2, y2, x3, y3)
            End Using

        Next

        'graph concentric circles
        For i = 1 To numCirclesTotal

            ' Circle i has radius i·xMajor and a bounding box from (-R, R) to (R, -R) in real
            ' units; ConvertY flips y, so y2 is the top pixel edge.
            x2 = ConvertX((-i * xMajor))
            x3 = ConvertX((i * xMajor))
            xStart = (x2 + x3) / 2
            y2 = ConvertY((i * xMajor))
            y3 = ConvertY((-i * xMajor))
            yStart = (y2 + y3) / 2
            Dim rectangle1 As Rectangle = New Rectangle(x2, y2, x3 - x2, y3 - y2)
            e.Graphics.SmoothingMode = SmoothingMode.HighQuality
            ' draw a stack of nested ellipses
            If i Mod rMinorGridInt = 0 Then
                ' Every rMinorGridInt-th circle is a major circle in the darker colour; with
                ' rMinorGridInt 2, circles 2, 4, 6 and so on are major.
                Using myPen As New Pen(polarMajorColor, 1)
                    e.Graphics.DrawEllipse(myPen, rectangle1)
                End Using
            Else
                Using myPen As New Pen(polarMinorColor, 1)
                    e.Graphics.DrawEllipse(myPen, rectangle1)
                End Using
            End If

        Next


        'draw 0 lines
        Using myPen As New Pen(axisColor, axisWidth)
            ' The zero axes are drawn after the grid so they sit on top, spanning the full square
            ' through the centre.
            e.Graphics.DrawLine(myPen, XINDENT, yCenter, XINDENT + graphPixels, yCenter)
        End Using
        Using myPen As New Pen(axisColor, axisWidth)
            e.Graphics.DrawLine(myPen, xCenter, YINDENT, xCenter, YINDENT + graphPixels)
        End Using

        If iShowNumbers > 0 Then
            'write numbers on x-axis
            For i = 1 To rMajorGridInt
                ' textX is the pixel gap between circles (280·1/20 = 14 in the running example),
                ' so label i sits on major circle i·rMinorGridInt. Its value is that circle's
                ' radius: 2, 4 … 10 for rMax 10 with 5 major and 2 minor intervals.
                xSpot = xCenter + (i * rMinorGridInt) * textX
                x0positive = xMajor * rMinorGridInt * i
                zLabels = x0positive
                ' Left-pads the text by magnitude: a value of 2 gets four spaces, 20 gets two and
                ' 200 gets one.
                AddSpaceToAxisLabels(CLng(x0positive), zLabels, "x")
                ' Shifts the label left by 10 pixels and by one more pixel per point the font
                ' exceeds 8. Values of 10 or more move a further 2 pixels.
                PointM.X = xSpot - 10 + (8 - numberFontSize)
                If x0positive >= 10 Then
                    PointM.X -= 2
                End If
                PointM.Y = yCenter + 3
                e.Graphics.DrawString(zLabels, myFont, myNumberColor, PointM)
            Next
        End If
        cDegrees = 0
        str3 = ""
        str1 = ""
        str2 = ""
        If iDebug > 0 Then
            txtTest.Text &= vbCrLf & "Angle" & vbTab & "xSpot" & vbTab & "ySpot" & vbCrLf
        End If
        Select Case qAxisShow
            Case 0
                'don't display q-axis numbers
            Case 1
                'decimal
                If inchSize = 1 Then
                    a1 = 1.4
                    a2 = 1.25
                ElseIf inchSize = 2 Then
                    a1 = 1.25
                    a2 = 1.15
                Else
                    ' a1 and a2 stretch the label ellipse beyond the outer circle horizontally and
                    ' vertically. For example, maxInches 6 and inchSize 4 give 1.11 and 1.07,
                    ' pushing labels further out on smaller plots.
                    a1 = 1.07 + 0.02 * (maxInches - inchSize)
                    'radius of the qLabels; as inchSize decreases from maxInches, increase a1
                    a2 = 1.05 + 0.01 * (maxInches - inchSize)
                    'same as a1
                End If
                ' One degree label per major radial line at i·360/(4·qMajorGridInt), starting at
                ' 0° on the positive x-axis and going counter-clockwise.
                For i = 0 To 4 * qMajorGridInt - 1
                    cDegrees = i * 360 / (4 * qMajorGridInt)
                    x0positive = NumberFormatting.Round(cDegrees, 1)
                    ' The top label gets two leading spaces to move it right, off the vertical
                    ' axis.
                    If cDegrees = 90 Then
                        zLabels = "  " & x0positive & Form1.degreeSign
                    Else
                        zLabels = x0positive & Form1.degreeSign
                    End If

                    ' Cosine gives the horizontal point on the label ellipse; the -10 and font
                    ' terms roughly centre the text on it.
                    xSpot = (xCenter - 10) + (graphPixels / 2) * a1 * Cos((i * 2 * PI) / (4 * qMajorGridInt)) + (8 - numberFontSize)
                    ' Longer labels move further left between 135° and 225°, and 2 pixels left
                    ' elsewhere except near 0°.
                    If zLabels.Length > 4 Then
                        If (cDegrees > 135 And cDegrees < 225) Then
                            xSpot = xSpot - 8 + (8 - numberFontSize)
                        ElseIf (cDegrees > 45 And cDegrees < 315) Then
                            xSpot = xSpot - 2
                        End If
                    End If

                    ' Sine is subtracted because screen y grows downward, so 90° lands above the
                    ' centre.
                    ySpot = (yCenter - 6) - (graphPixels / 2) * a2 * Sin((i * 2 * PI) / (4 * qMajorGridInt)) + (8 - numberFontSize) / 2
                    If iDebug > 0 Then
                        txtTest.Text &= cDegrees & vbTab & xSpot & vbTab & ySpot & vbCrLf
                    End If
                    PointM.X = xSpot
                    PointM.Y = ySpot
                    e.Graphics.DrawString(zLabels, myFont, myNumberColor, PointM)
                Next
            Case 2
                If inchSize = 1 Then
                    a1 = 1.5
                    a2 = 1.25
                ElseIf inchSize = 2 Then
                    a1 = 1.3
                    a2 = 1.15
                Else
                    ' Works as in the degree case but wider to fit fraction text; each font point
                    ' above 8 pushes labels out by another 0.01.
                    a1 = 1.11 + 0.03 * (maxInches - inchSize) + 0.01 * (numberFontSize - 8)
                    a2 = 1.06 + 0.015 * (maxInches - inchSize) + 0.01 * (numberFontSize - 8)

                End If
                For i = 0 To 4 * qMajorGridInt - 1

                    ' Gives the multiple of π for this angle, for example 1/6 for i 1 with
                    ' qMajorGridInt 3; WriteFraction returns its text through str1 and str2.
                    NumberFormatting.WriteFraction((i * 2) / (4 * qMajorGridInt), str1, str2)
                    If i = 0 Then
                        ' Angles 0 and π get fixed padded text; other angles wrap str1 in
                        ' parentheses before the π symbol.
                        str3 = "   " & "0"
                    ElseIf i = 2 * qMajorGridInt Then
                        str3 = "        " & Form1.pi
                    Else
                        NumberFormatting.WriteFraction((i * 2) / (4 * qMajorGridInt), str1, str2)
                        str3 = "(" & str1 & ") " & Form1.pi
                    End If

                    cDegrees = i * 360 / (4 * qMajorGridInt)

                    xSpot = xCenter - 18 + graphPixels / 2 * a1 * Cos((i * 2 * PI) / (4 * qMajorGridInt)) + 2 * (8 - numberFontSize)

                    ' Labels longer than 7 characters shift left a few pixels per extra character,
                    ' most strongly between 135° and 225°; the π label keeps its own padding
                    ' instead.
                    If str3.Length > 7 And i <> 2 * qMajorGridInt Then
                        If (cDegrees > 135 And cDegrees < 225) Then
                            xSpot = xSpot - 6 * (str3.Length - 7) + (8 - numberFontSize)
                        ElseIf (cDegrees > 120 And cDegrees < 240) Then
                            xSpot = xSpot - 4 * (str3.Length - 7) + (8 - numberFontSize)
                        ElseIf (cDegrees > 45 And cDegrees < 315) Then
                            xSpot = xSpot - 2 * (str3.Length - 7)
                        End If
                    End If

                    ' Sine is subtracted so angles above the x-axis plot upward, matching the
                    ' degree labels.
                    ySpot = yCenter - 7 - (graphPixels / 2 * a2 * Sin((i * 2 * PI) / (4 * qMajorGridInt))) + (8 - numberFontSize) / 2
                    If iDebug > 0 Then
                        txtTest.Text &= cDegrees & vbTab & xSpot & vbTab & ySpot & vbCrLf
                    End If
                    zLabels = str3
                    PointM.X = xSpot
                    PointM.Y = ySpot
                    e.Graphics.DrawString(zLabels, myFont, myAngularColor, PointM)
                Next
        End Select

        If iDebug > 0 Then
            txtTest.Text &= vbCrLf & "qAxisShow" & vbTab & "qTotalIntervals" & vbCrLf
            txtTest.Text &= qAxisShow & vbTab & vbTab & qTotalIntervals & vbCrLf
        End If
        ' Releases the font and the brushes created for this paint.
        myFont.Dispose()
        myNumberColor.Dispose()
        myAngularColor.Dispose()
    End Sub


    ''' <summary>
    ''' Maps real x linearly onto pixels, with xLeft at XINDENT and xRight at XINDENT + graphPixels;
    ''' for rMax 10 and a 280-pixel plot, x = 0 gives 230.
    ''' </summary>
    Function ConvertX(ByVal xInput As Double)
        Return XINDENT + graphPixels * ((xInput - xLeft) / xAxisDist)

    End Function
    ''' <summary>
    ''' Maps real y with the axis flipped, so yTop lands at YINDENT and yBottom at the bottom edge;
    ''' dividing by xAxisDist works because the window is square.
    ''' </summary>
    Function ConvertY(ByVal yInput As Double)
        Return YINDENT + graphPixels - graphPixels * ((yInput - yBottom) / xAxisDist)
    End Function

    ''' <summary>
    ''' Pads a label with leading spaces, and the tests stack, so small values collect padding from
    ''' every matching test. "x" adds at most four spaces, "y" at most seven (a positive value under
    ''' 10), and any other variable leaves the text unchanged.
    ''' </summary>
    Private Sub AddSpaceToAxisLabels(ByVal axisText As Long, ByRef textString As String, ByVal variable As String)

        If variable = "x" Then
            If axisText > 0 Then
                textString = " " & textString
            End If

            If axisText > 0 And axisText < 10 Then
                textString = " " & textString
            End If

            If Abs(axisText) < 10 Then
                textString = " " & textString
            End If

            If Abs(axisText) < 100 Then
                textString = " " & textString
            End If

        ElseIf variable = "y" Then

            If axisText > 0 Then
                textString = " " & textString
            End If

            If Abs(axisText) < 10 Then
                textString = "  " & textString
            End If

            If Abs(axisText) < 100 Then
                textString = "  " & textString
            End If

            If Abs(axisText) < 1000 Then
                textString = "  " & textString
            End If

        End If

    End Sub

    Private Sub btnCloseForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseForm.Click

        Dim retVal As System.Windows.Forms.DialogResult, strTitle As String
        ' Chr(34) puts double quotes around the form's caption in the prompt; the form closes only
        ' on Yes.
        strTitle = "Do you want to close " & Chr(34) & Text & Chr(34) & "?"
        retVal = MessageBox.Show(strTitle, "Close", System.Windows.Forms.MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If retVal = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Printing is delegated to NumberFormatting.Print, which receives the whole form.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        NumberFormatting.Print(Me)
    End Sub

End Class
