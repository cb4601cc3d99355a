Imports System.Drawing.Drawing2D

Public Class Cartesian_Show


#Region "Constants" '----------------------------------------------------------------------
    Public Const XSIZEMAX As Long = 640
    Public Const YSIZEMAX As Long = 640
    Public Const XINDENT As Long = 60
    Public Const YINDENT As Long = 50
    Public Const XAXISLABEL_XCOORD As Short = 60
    ''' <summary>
    ''' 695 is YINDENT + YSIZEMAX + 5, just under a full-size grid, and matches where the designer
    ''' places lblXaxis.
    ''' </summary>
    Public Const XAXISLABEL_YCOORD As Short = 695

    Public Const MAXINCHES As Double = 8.0
    Public Shared xLoc As Short
    Public Shared yLoc As Short

#End Region     '-------------------------------------------------------------------------

#Region "PARAMETERS COMMON TO CARTESIAN AND TRANSLATED GRAPHS" '--------------------------
    '---- GRAPH Definitions
    Public Shared iDebug As Short = 0
    Public Shared iShowNumbers As Short = 1    ' 0 for no numbers, 1 for numbers
    Public Shared xMin As Double
    Public Shared xMax As Double
    Public Shared yMin As Double
    Public Shared yMax As Double

    Public Shared inchSize As Double    ' Entered height of graph
    Public Shared xAxisDist As Long     ' Distance between endpoints of x-axis variable
    Public Shared yAxisDist As Long     ' Distance between endpoints of y-axis variable

    '---- Starting graph coordinates (pixels)   
    Public Shared xSize As Long = XSIZEMAX
    Public Shared ySize As Long = YSIZEMAX

    '---- Adjustments to fit the bigger/smaller graphs on a screen with the buttons
    Public Shared xMajorGridInt As Double
    ''' <summary>
    ''' The Int values are counts, not steps. The x range is split into xMajorGridInt major
    ''' intervals, and each of those into xMinorGridInt minor ones.
    ''' </summary>
    Public Shared xMinorGridInt As Double
    Public Shared yMajorGridInt As Double
    Public Shared yMinorGridInt As Double

    '---- Drawing variables , Default = 2 for Cartesian_Show (no need to show more places)
    Public Shared nRound As Short = 2       ' Amount to round points by

    Public Shared graphTitle As String      ' Graph title (centered over FULL graph)
    Public Shared xAxisText As String       ' X axis text
    Public Shared yAxisText As String       ' Y axis title (rotated text )

    Public Shared titleFontSize As Short
    Public Shared axisFontSize As Short
    Public Shared numberFontSize As Short

    Public Shared borderColor As Color = Color.Black
    Public Shared axisColor As Color = Color.Red
    Public Shared majorGridColor As Color = Color.LightBlue
    Public Shared minorGridColor As Color = Color.Red

    Public Shared borderWidth As Short
    Public Shared axisWidth As Short
    Public Shared gridLineWidth As Short

    ' Runtime and assigned variables
    Public Shared xMajor As Double
    Public Shared xMinor As Double
    Public Shared yMajor As Double
    Public Shared yMinor As Double
    Public Shared xLeft As Double
    Public Shared xRight As Double
    Public Shared yTop As Double
    Public Shared yBottom As Double
    Public Shared minorGridSize As Long = 2
#End Region '-------------------------------------------------------------------------------

#Region "DISPLAY GRAPH"  '-----------------------------------------------------------------

    Private Sub Cartesian_Show_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

       ' Values are copied into Shared fields at load, and Draw reads only these copies. Later
       ' changes on Cartesian_Define therefore show after the next Load, not the next repaint.
       ' Because the fields are Shared, every open Cartesian_Show uses the values from the latest
       ' Load.
       iDebug = Cartesian_Define.iShowDetail
       iShowNumbers = Cartesian_Define.iShowNumbers

        xMin = Cartesian_Define.xMin
        xMax = Cartesian_Define.xMax
        yMin = Cartesian_Define.yMin
        yMax = Cartesian_Define.yMax

        inchSize = Cartesian_Define.inchSize
        titleFontSize = Cartesian_Define.titleFontSize
        axisFontSize = Cartesian_Define.axisFontSize
        numberFontSize = Cartesian_Define.numberFontSize
        borderWidth = Cartesian_Define.borderWidth
        axisWidth = Cartesian_Define.axisWidth
        gridLineWidth = Cartesian_Define.gridLineWidth
        xMajorGridInt = Cartesian_Define.xMajorGridInt
        xMinorGridInt = Cartesian_Define.xMinorGridInt
        yMajorGridInt = Cartesian_Define.yMajorGridInt
        yMinorGridInt = Cartesian_Define.yMinorGridInt
        graphTitle = Cartesian_Define.graphTitle
        xAxisText = Cartesian_Define.xAxisText
        yAxisText = Cartesian_Define.yAxisText

        ' Scales the 640 px full size to the requested height at 80 px per inch, so 6 inches gives
        ' 480. The grid stays square because both sides use the same factor.
        xSize = CLng(XSIZEMAX * inchSize / MAXINCHES)
        ySize = CLng(YSIZEMAX * inchSize / MAXINCHES)

        btnCloseForm.Select()          ' Use a button on main form (not an INPUT box)
    End Sub


    ' Show GRAPH here
    Private Sub Draw(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Text is reset with "=" here and appended to below, so each repaint rebuilds the readout
        ' rather than growing it.
        If iDebug > 0 Then
            txtTest.Visible = True
            txtTest.Text = "ERROR CHECK PARAMETERS" & vbCrLf & vbCrLf
        End If

        Dim graphFont As Font                       ' Font used for x-axis text and y-axis title
        Const RFactor As Single = 7.0F              ' Width of charater rotated by 90 degrees  ( RFactor * Font size * string length = "height" of string
        Dim pxLeft As Long                          ' Pixel value of left edge of graph

        Dim xOffset As Integer                      ' Positions for y-axis title before and after rotation (axisText becomes vertical label)
        Dim yOffset As Integer
        Dim yIndent1 As Integer

        Dim xform As Matrix
        Dim initialState As GraphicsState
        Dim angle As Single
        Dim yAxis2Left As Short                     ' Length from axis to left edge of grid
        Dim yAxisLength As Short                    ' Length of y-axis starting at yTop
        Dim numberColor As SolidBrush
        Dim numberFont As Font

        '****************************  Declarations to separate function for converting X and Y *********************************************
        Dim numberText As String                    ' String for x- and y-axis labels
        Dim titleFont As Font
        Dim pt As PointF                            ' Rotated axis title positions

        '---- Show X = 0 line, Y = 0 line, Minor grid lines, Major grid lines
        Dim pxBottom As Long                        ' Pixel value of bottom edge of graph
        Dim yConvert As Double
        Dim xConvert As Double
        Dim yConvertMinor As Double
        Dim xConvertMinor As Double
        Dim xAxis1 As Short
        Dim xAxis2 As Short
        Dim xLoc As Short                           ' Position of the x-axis label
        Dim yLoc As Short

        '---- local grid counters and indicators
        Dim majorVerticalCount As Long          '--- # of vertical gridlines on grid
        Dim majorHorizotalCount As Long         '--- # of horizontal gridlines on grid
        Dim gridCounter As Long
        Dim xGridPxLoc As Long
        Dim yGridPxLoc As Long
        Dim xAxisNumber As Double
        Dim yAxisNumber As Double

        Dim borderRectangle As Rectangle
        '----------------------------------------------------------------------------------------------------------------


        '   Resize label controls to be AT MOST the width of the graph points
        '   Resize label controls for new screen location
        lblGraphTitle.Location = New Point(XINDENT, lblGraphTitle.Location.Y)
        ' Same width as the grid, with the left edge at XINDENT, so the centred title sits over
        ' the grid.
        lblGraphTitle.Width = CInt(XSIZEMAX * inchSize / MAXINCHES)

        ' Show the title and X axis text
        titleFont = New Font("Calibri", titleFontSize, FontStyle.Bold)
        lblGraphTitle.Font = titleFont
        lblGraphTitle.Text = graphTitle

        lblXaxis.Width = CInt(XSIZEMAX * inchSize / MAXINCHES)
        graphFont = New Font("San Serif", axisFontSize, FontStyle.Regular)
        lblXaxis.Font = graphFont
        lblXaxis.Text = xAxisText

        xLoc = XAXISLABEL_XCOORD            ' No change in x location
        ' Moves the x-axis text up by the same amount the grid shrinks. At 6 inches this is 695 -
        ' 640 * 2 / 8 = 535, which is 5 px below the grid bottom at 50 + 480.
        yLoc = CShort(XAXISLABEL_YCOORD - (XSIZEMAX * (MAXINCHES - inchSize)) / MAXINCHES)
        lblXaxis.Location = New Point(xLoc, yLoc)


        '-------- Put the yAxisTitle on the form , rotated 90 degrees
        '---------------------------------------------------------------------------------------------------------

        ' Starting position for rotated string
        xform = New Matrix
        ' In GDI+ a negative angle turns counterclockwise, so the title reads from bottom to top.
        angle = -90.0               ' Rotate string from horizontal to vertical
        xOffset = 20
        yOffset = 10

        ' If axis title is NOT blank, subtract some pixels to center the string vertically on the graph)

        yAxis2Left = 0
        ' Half the estimated rotated length: 7 px per character at font 10, scaled by font size. A
        ' 7-character title at font 10 gives 24.5 before rounding. VB treats an unset title as
        ' equal to "", so an unset title also leaves the offset at 0.
        If yAxisText <> "" Then yAxis2Left = CShort(NumberFormatting.Round(yAxisText.Length * RFactor / 2.0F * (axisFontSize / 10.0F), 0))   ' Half of the label's length, including spaces
        ' This is half of the pixels the grid shrinks by, which is how far the grid middle moves
        ' up. At 6 inches it is 640 * 2 / 16 = 80.
        yAxisLength = CShort(NumberFormatting.Round(CDbl(XSIZEMAX) * (MAXINCHES - inchSize) / (2.0 * MAXINCHES), 0))                                  ' Half of the slightly adjusted size


        ' After the -90 degree rotation and the (20, 10) shift, a string drawn at (yIndent1, 10)
        ' starts at screen x 30 and screen y 10 - yIndent1, and runs upward. At 8 inches, a
        ' 7-character title at font 10 gives yIndent1 of about 20 - 382 - 25 + 0 = -387. The text
        ' then starts near y 397 and ends about 49 px higher, centred near the grid middle of 370.
        yIndent1 = xOffset - 382 - yAxis2Left + yAxisLength       ' where "top" of string will be


        If iDebug > 0 Then
            txtTest.Text &= vbCrLf & "Y-AXIS LABEL ADJUSTMENTS:" & vbCrLf & "----------------------------------------------------"
            txtTest.Text &= vbCrLf & "For axis length and font size = " & CStr(yAxis2Left) & " pixels"
            txtTest.Text &= vbCrLf & "For size of graph ( in inches ) = " & CStr(yAxisLength) & " pixels" & vbCrLf & vbCrLf
        End If

        ' Rotate, show, restore
        initialState = e.Graphics.Save()
        xform.Reset()
        ' The translation is appended after the rotation, so it moves the already rotated text in
        ' screen pixels. Swapping the two steps changes where the title lands.
        xform.Rotate(angle, MatrixOrder.Append)
        e.Graphics.Transform = xform
        e.Graphics.TranslateTransform(xOffset, yOffset, MatrixOrder.Append)
        e.Graphics.DrawString(yAxisText, graphFont, Brushes.Black, yIndent1, yOffset)
        e.Graphics.Restore(initialState)
        ' Disposed only after Restore has put back the original transform.
        xform.Dispose()

        '------- Draw the graph
        '-----------------------------------------------------------------------------------------------------------

        '*************************  Begin  *********************************************************************************************************
        xLeft = xMin
        xRight = xMax
        yBottom = yMin
        yTop = yMax

        '------ Display entered values of graph sizes
        If iDebug > 0 Then
            txtTest.Text &= vbCrLf & "GRAPH PARAMETERS:" & vbCrLf & "---------------------------------------" & vbCrLf
            txtTest.Text &= "xLeft" & vbTab & "xRight" & vbTab & "yBottom" & vbTab & "yTop" & vbCrLf
            txtTest.Text &= NumberFormatting.FormatRounded(xLeft, nRound) & vbTab & NumberFormatting.FormatRounded(xRight, nRound) & vbTab & NumberFormatting.FormatRounded(yBottom, nRound) & vbTab & NumberFormatting.FormatRounded(yTop, nRound) & vbCrLf
        End If

        ' Total range of possible points
        xAxisDist = CLng(xRight - xLeft)
        xMajor = xAxisDist / xMajorGridInt
        xMinor = xMajor / xMinorGridInt

        yAxisDist = CLng(yTop - yBottom)
        yMajor = yAxisDist / yMajorGridInt
        yMinor = yMajor / yMinorGridInt
        If iDebug > 0 Then
            txtTest.Text &= vbCrLf & "xMajor" & vbTab & "xMinor" & vbTab & "yMajor" & vbTab & "yMinor" & vbCrLf
            txtTest.Text &= NumberFormatting.FormatRounded(xMajor, nRound) & vbTab & NumberFormatting.FormatRounded(xMinor, nRound) & vbTab & NumberFormatting.FormatRounded(yMajor, nRound) & vbTab & NumberFormatting.FormatRounded(yMinor, nRound) & vbCrLf
        End If

        '-------------------------------------------------  End   ------------------------------------------------------

        '----- Find top left location of graph
        pxLeft = CLng(XINDENT - (xLeft / xAxisDist * xSize))       ' Lower left , y index  ( (-)left side of graph - yPtr + yAxisDist/2 ) )
        pxBottom = CLng(YINDENT + yTop / yAxisDist * ySize)           ' Lower left , x location - XINDENT + 45

        '*************************  Begin  *********************************************************************************************************
        If iDebug > 0 Then
            txtTest.Text &= vbCrLf & "xAxisDist" & vbTab & "yAxisDist" & vbTab & "( ""real"" values )" & vbCrLf
            txtTest.Text &= CStr(xAxisDist) & vbTab & CStr(yAxisDist) & vbCrLf & vbCrLf
            txtTest.Text &= vbCrLf & "xCenter" & vbTab & "yCenter" & vbTab & "( in pixels )" & vbCrLf
            txtTest.Text &= CStr(pxLeft) & vbTab & CStr(pxBottom) & vbCrLf & vbCrLf
            txtTest.Text &= vbCrLf & "numberFontSize" & vbCrLf
            txtTest.Text &= CStr(numberFontSize) & vbCrLf & vbCrLf
        End If

        ' ------- Show gridlines
        xConvert = xSize * xMajor / xAxisDist               ' Horizontal length between vertical major gridlines
        yConvert = ySize * yMajor / yAxisDist               ' Vertical length between horizontal major gridlines

        '---- Major Vertical gridlines
        numberFont = New Font("Cambria", numberFontSize, FontStyle.Regular)
        numberColor = New SolidBrush(Color.Red)

        pt = New PointF

        ' Counts interior lines only, xMajorGridInt - 1 of them, because the border drawn below
        ' covers both edges.
        majorVerticalCount = CLng(xSize / xConvert - 1)
        For gridCounter = 1 To majorVerticalCount
            xGridPxLoc = CLng(XINDENT + gridCounter * xConvert)
            Using majorVerticalLine As New Pen(majorGridColor, CShort(gridLineWidth))
                e.Graphics.DrawLine(majorVerticalLine, xGridPxLoc, YINDENT, xGridPxLoc, YINDENT + ySize)
            End Using
        Next

        '----- Major Horizontal gridlnes
        majorHorizotalCount = CLng(ySize / yConvert - 1)
        For gridCounter = 1 To majorHorizotalCount
            yGridPxLoc = CLng(YINDENT + ySize - gridCounter * yConvert)
            Using majorHorizontalLine As New Pen(majorGridColor, CShort(gridLineWidth))
                e.Graphics.DrawLine(majorHorizontalLine, XINDENT, yGridPxLoc, XINDENT + xSize, yGridPxLoc)
            End Using
        Next

        '  DrawRectangle requires a rectangle
        borderRectangle = New Rectangle(XINDENT, YINDENT, CInt(xSize), CInt(ySize))
        Using BorderLine As New Pen(borderColor, CShort(borderWidth))
            e.Graphics.DrawRectangle(BorderLine, borderRectangle)
        End Using
        ' Set after the border so its outer half is not cut off. From here on, axes, ticks and
        ' numbers are clipped to the grid for the rest of this paint.
        e.Graphics.SetClip(borderRectangle)


        xConvertMinor = xSize * xMinor / xAxisDist
        yConvertMinor = ySize * yMinor / yAxisDist

        '---- Length of Minor Tick marks from old axis
        xAxis1 = CShort(NumberFormatting.Round((CSng(axisWidth) + 3.9) / 2, 0))
        xAxis2 = CShort(NumberFormatting.Round((CSng(axisWidth) + 2.9) / 2, 0))

        '   0 >= yBottom , similar for yTop
        '   Case 1: yBottom < 0 , yTop > 0 ,   X - axis in middle of graph

        If (yBottom < 0) And (yTop > 0) Then
            ' Draw AXIS

            Using XAxisLine As New Pen(axisColor, axisWidth)
                e.Graphics.DrawLine(XAxisLine, XINDENT, pxBottom, XINDENT + xSize, pxBottom)
            End Using

            ' ---- show gridlines
            majorVerticalCount = CLng(xSize / xConvertMinor - 1)
            For gridCounter = 1 To majorVerticalCount
                xGridPxLoc = CLng(XINDENT + gridCounter * xConvertMinor)
                Using minorVerticalLine As New Pen(minorGridColor, gridLineWidth)
                    e.Graphics.DrawLine(minorVerticalLine, xGridPxLoc, pxBottom - xAxis1, xGridPxLoc, pxBottom + xAxis2)
                End Using
            Next

            '   Draw X-axis numbers every "labelIncrement" points along the X-axis
            '   Right above the axis, centered above gridlines
            If iShowNumbers > 0 Then
                ' Recomputed because the minor tick loop reused majorVerticalCount.
                majorVerticalCount = CLng(xSize / xConvert - 1)
                For gridCounter = 1 To majorVerticalCount
                    xGridPxLoc = CLng(XINDENT + gridCounter * xConvert)
                    ' Labels count up from the left edge, so -10 to 10 in steps of 2 gives -8, -6,
                    ' ... 8.
                    xAxisNumber = xLeft + xMajor * gridCounter

                    numberText = CStr(xAxisNumber)
                    ' Padding uses the value rounded to a Long, so 2.5 is padded like 2 even
                    ' though its text is longer.
                    AddSpaceToAxisLabels(CLng(xAxisNumber), numberText, "x")   ' add spaces to string based on absolute value of number

                    ' Only an exact pixel match counts here, which skips the label on the gridline
                    ' at column pxLeft, the x = 0 line.
                    If xGridPxLoc <> pxLeft Then     ' No numbers on X = 0 line
                        If xAxisNumber > 0.0 Then xGridPxLoc = CLng(xGridPxLoc - numberFontSize / 4)
                        If numberFontSize < 8 And xAxisNumber > 0.0 Then xGridPxLoc += 1L
                        ' At font 8 the text starts 12 px left of the gridline, and each point
                        ' smaller moves it 1.5 px right.
                        pt.X = CSng(xGridPxLoc - 12 + (8 - numberFontSize) * 1.5)
                        ' The text top is 7 px below the axis line.
                        pt.Y = pxBottom + 7
                        e.Graphics.DrawString(numberText, numberFont, numberColor, pt)
                    End If
                Next

            End If

        ElseIf yBottom >= 0.0 Then

            '   CASE 2:   yBottom >= 0 , X - axis at the bottom of the graph
            Using XAxisLine As New Pen(axisColor, axisWidth)
                e.Graphics.DrawLine(XAxisLine, XINDENT, YINDENT + ySize, XINDENT + xSize, YINDENT + ySize)
            End Using

            '---- Draw the Minor Vertical grid lines
            majorVerticalCount = CLng(xSize / xConvertMinor - 1)
            For gridCounter = 1 To majorVerticalCount
                xGridPxLoc = CLng(XINDENT + gridCounter * xConvertMinor)
                Using minorVerticalLine As New Pen(minorGridColor, gridLineWidth)
                    e.Graphics.DrawLine(minorVerticalLine, xGridPxLoc, YINDENT + ySize - xAxis1, xGridPxLoc, YINDENT + ySize)
                End Using
            Next

            '---- Draw the Major Vertical grid lines
            '   Draw X-axis numbers every "Increment" points along the X-axis
            If iShowNumbers > 0 Then
                majorVerticalCount = CLng(xSize / xConvert - 1)
                For gridCounter = 1 To majorVerticalCount
                    xGridPxLoc = CLng(XINDENT + gridCounter * xConvert)
                    xAxisNumber = xLeft + xMajor * gridCounter

                    numberText = CStr(xAxisNumber)
                    AddSpaceToAxisLabels(CLng(xAxisNumber), numberText, "x")        ' add spaces to string based on absolute value of number

                    ' pxLeft can match an interior gridline only when xLeft < 0 < xRight.
                    If xGridPxLoc <> pxLeft Then                                    'No numbers on X = 0 line or on Y major grid
                        pt.X = CSng(xGridPxLoc - 12 + (8 - numberFontSize) * 1.5)
                        ' Places the numbers inside the grid, 17 px above the bottom edge at font
                        ' 8.
                        pt.Y = CSng(YINDENT + ySize - 17 + (8 - numberFontSize))
                        e.Graphics.DrawString(numberText, numberFont, numberColor, pt)
                    End If
                Next
            End If

        ElseIf yTop <= 0.0 Then
            ' CASE 3: yTop <= 0, X - axis at the TOP of the graph
            Using XAxisLine As New Pen(axisColor, axisWidth)
                e.Graphics.DrawLine(XAxisLine, XINDENT, YINDENT, XINDENT + xSize, YINDENT)
            End Using

            '---- Draw the Minor Vertical grid lines. From top of graph ( YINDENT ) to half-way below X-axis
            majorVerticalCount = CLng(xSize / xConvertMinor - 1)
            For gridCounter = 1 To majorVerticalCount
                xGridPxLoc = CLng(XINDENT + gridCounter * xConvertMinor)
                Using minorVerticalLine As New Pen(minorGridColor, gridLineWidth)
                    e.Graphics.DrawLine(minorVerticalLine, xGridPxLoc, YINDENT, xGridPxLoc, YINDENT + xAxis2)
                End Using
            Next

            '---- Draw the Major Vertical grid lines
            '   Draw X-axis numbers every "Increment" points along the X-axis
            If iShowNumbers > 0 Then
                majorVerticalCount = CLng(xSize / xConvert - 1)
                For gridCounter = 1 To majorVerticalCount
                    xGridPxLoc = CLng(XINDENT + gridCounter * xConvert)
                    xAxisNumber = xLeft + xMajor * gridCounter

                    numberText = CStr(xAxisNumber)
                    AddSpaceToAxisLabels(CLng(xAxisNumber), numberText, "x")        ' add spaces to string based on absolute value of number

                    If xGridPxLoc <> pxLeft Then

                        If xAxisNumber > 0.0 Then xGridPxLoc = CLng(xGridPxLoc - numberFontSize / 4)
                        pt.X = CSng(xGridPxLoc - 12 + (8 - numberFontSize) * 1.5)
                        ' Places the numbers just inside the top edge, under the axis.
                        pt.Y = CSng(YINDENT + 6)
                        e.Graphics.DrawString(numberText, numberFont, numberColor, pt)
                    End If
                Next
            End If
        End If

        '----------------------------------------------------
        '   Y - AXIS considerations
        '   Case 1:  xLeft < 0 , xRight > 0 , Y-axis through center of grpah
        If xLeft < 0.0 And xRight > 0.0 Then
            ' Draw the Y-axis
            Using YAxisLine As New Pen(axisColor, axisWidth)
                e.Graphics.DrawLine(YAxisLine, pxLeft, YINDENT, pxLeft, YINDENT + ySize)
            End Using


            '---- Draw the Minor HORIZONTAL grid lines
            majorHorizotalCount = CLng(ySize / yConvertMinor - 1)
            For gridCounter = 1 To majorHorizotalCount
                yGridPxLoc = CLng(YINDENT + ySize - gridCounter * yConvertMinor)
                Using minorHorizontalLine As New Pen(minorGridColor, gridLineWidth)
                    e.Graphics.DrawLine(minorHorizontalLine, pxLeft - xAxis1, yGridPxLoc, pxLeft + xAxis2, yGridPxLoc)
                End Using
            Next


            '---- Draw the Major HORIZONTAL grid lines
            '     Y-axis numbers every "Increment" points along the Y-axis
            '     Numbers right before the axis, at the height of the gridlines
            If iShowNumbers > 0 Then
                majorHorizotalCount = CLng(ySize / yConvert - 1)
                For gridCounter = 1 To majorHorizotalCount
                    yGridPxLoc = CLng(YINDENT + ySize - gridCounter * yConvert)
                    ' Counts up from yBottom because yGridPxLoc is measured up from the bottom
                    ' edge.
                    yAxisNumber = yBottom + yMajor * gridCounter

                    numberText = CStr(yAxisNumber)
                    AddSpaceToAxisLabels(CLng(yAxisNumber), numberText, "y")        ' Add spaces to string based on absolute value of number

                    ' An exact pixel match with pxBottom skips the y = 0 label only.
                    If yGridPxLoc <> pxBottom Then              ' No numbers on '0' line , Y = 0

                        ' At font 8 the text starts 32 px left of the y-axis. The padding from
                        ' AddSpaceToAxisLabels pushes shorter numbers toward the axis.
                        pt.X = CSng(pxLeft - 32 + (8 - numberFontSize) * 2.5)
                        '*** Move it one more space to the left if number is negative
                        If yAxisNumber < 0.0 Then pt.X = CSng(pt.X - numberFontSize / 4)
                        pt.Y = CSng(yGridPxLoc - 7 + (8 - numberFontSize))
                        e.Graphics.DrawString(numberText, numberFont, numberColor, pt)
                    End If
                Next
            End If


            '-------------------------------------------------------------------------------------------------------------
            '   CASE 2:   xLeft >= 0 , Y-axis at the LEFT side of the graph
        ElseIf xLeft >= 0.0 Then
            '  Draw the Y-axis
            Using YAxisLine As New Pen(axisColor, axisWidth)
                e.Graphics.DrawLine(YAxisLine, XINDENT, YINDENT, XINDENT, YINDENT + ySize)
            End Using


            '---- Draw the Minor HORIZONTAL grid lines
            majorHorizotalCount = CLng(ySize / yConvertMinor - 1)
            For gridCounter = 1 To majorHorizotalCount
                yGridPxLoc = CLng(YINDENT + ySize - gridCounter * yConvertMinor)
                Using minorHorizontalLine As New Pen(minorGridColor, gridLineWidth)
                    e.Graphics.DrawLine(minorHorizontalLine, XINDENT, yGridPxLoc, XINDENT + xAxis2, yGridPxLoc)
                End Using
            Next


            '-------  Draw the Major HORIZONTAL grid lines
            '---           Y-axis numbers every "Increment" points along the Y-axis
            '---           Numbers right ON the left side of the axis,
            If iShowNumbers > 0 Then

                majorHorizotalCount = CLng(ySize / yConvert - 1)
                For gridCounter = 1 To majorHorizotalCount
                    yGridPxLoc = CLng(YINDENT + ySize - gridCounter * yConvert)
                    yAxisNumber = yBottom + yMajor * gridCounter

                    numberText = CStr(yAxisNumber)

                    If yGridPxLoc <> pxBottom Then              ' No numbers on '0' line , Y = 0

                        ' A fixed position 5 px inside the left edge. These labels get no
                        ' padding, so they line up on the left.
                        pt.X = XINDENT + 5
                        pt.Y = CSng(yGridPxLoc - 7 + (8 - numberFontSize))
                        e.Graphics.DrawString(numberText, numberFont, numberColor, pt)
                    End If
                Next
            End If

            '-----------------------------------------------------------------------------------------------------
            ' CASE 3: xRight <= 0, Y-axis at the RIGHT side of the graph
        ElseIf xRight <= 0.0 Then
            '   Draw the Y-axis
            Using YAxisLine As New Pen(axisColor, axisWidth)
                e.Graphics.DrawLine(YAxisLine, XINDENT + xSize, YINDENT, XINDENT + xSize, YINDENT + ySize)
            End Using


            ' ------- Draw the Minor HORIZONTAL grid lines
            majorHorizotalCount = CLng(ySize / yConvertMinor - 1)
            For gridCounter = 1 To majorHorizotalCount
                yGridPxLoc = CLng(YINDENT + ySize - gridCounter * yConvertMinor)
                Using minorHorizontalLine As New Pen(minorGridColor, gridLineWidth)
                    e.Graphics.DrawLine(minorHorizontalLine, XINDENT + xSize - xAxis1, yGridPxLoc, XINDENT + xSize, yGridPxLoc)
                End Using
            Next

            '------- Draw the Major HORIZONTAL grid lines
            '---           Y-axis numbers every "Increment" points along the Y-axis
            '---           Numbers right ON the left side of the axis,
            If iShowNumbers > 0 Then
                majorHorizotalCount = CLng(ySize / yConvert - 1)
                For gridCounter = 1 To majorHorizotalCount
                    yGridPxLoc = CLng(YINDENT + ySize - gridCounter * yConvert)
                    yAxisNumber = yBottom + yMajor * gridCounter

                    numberText = CStr(yAxisNumber)
                    AddSpaceToAxisLabels(CLng(yAxisNumber), numberText, "y")        ' add spaces to string depending on absolute value of number

                    If yGridPxLoc <> pxBottom Then              ' No numbers on '0' line , Y = 0
                        ' For a 640 px grid, together with the adjustments below this gives a
                        ' start of 672 at font 6, 668 at font 7 and 664 at font 8.
                        pt.X = CSng(XINDENT + xSize - 36 + 2 * (8 - numberFontSize))
                        If numberFontSize = 6 Then pt.X += 4.0F
                        If numberFontSize = 7 Then pt.X += 2.0F
                        pt.Y = CSng(yGridPxLoc - 7 + (8 - numberFontSize))
                        e.Graphics.DrawString(numberText, numberFont, numberColor, pt)
                    End If
                Next
            End If
        End If

        '***********
        '---- Done with drawing graph
        '-----------------------------------------------------------------------------------------------------------
        numberFont.Dispose()
        numberColor.Dispose()
    End Sub

    '-------------------------------------------------------------------------------------------------------------
    ' Convert X and Y coordinates based on location on Cartesian plane
    '-------------------------------------------------------------------------------------------------------------
    Function ConvertX(ByVal xInput As Double)
        ' Maps a data x to a pixel column: xLeft gives 60 and xLeft + xAxisDist gives 60 + xSize.
        ' It uses xLeft and xAxisDist as set in Draw, so it is only meaningful after a paint.
        Return XINDENT + xSize * ((xInput - xLeft) / xAxisDist)
    End Function
    Function ConvertY(ByVal yInput As Double)
        ' Works in the opposite direction for y: yBottom maps to the bottom edge at 50 + ySize,
        ' and yBottom + yAxisDist maps to the top edge at 50.
        Return YINDENT + ySize - ySize * ((yInput - yBottom) / yAxisDist)
    End Function


    ' -----------------------------------------------------------------------------------------------
    ' Add spaces to the string before typing
    '--------------------------------------------------------------------------------------------------
    Private Sub AddSpaceToAxisLabels(ByVal axisText As Long, ByRef textString As String, ByVal variable As String)

        ' Left-pads labels according to the size of the integer part. For x: 5 gets 4 spaces, 50
        ' gets 2, 500 gets 1, 0 and -5 get 2, and -50 gets 1. For y: 5 gets 7, 50 gets 5, 500 gets
        ' 3, 0 and -5 get 6, -50 gets 4, and -500 gets 2.
        If variable = "x" Then
            '--- Estimate units (i.e. add 2 spaces to "1" if it less than 10, etc.)
            If axisText > 0 Then
                textString = " " & textString
            End If                                          'One space before positive numbers
            If axisText > 0 And axisText < 10 Then
                textString = " " & textString
            End If                                          ' < 10 : Extra space for positive (total 2)
            If Math.Abs(axisText) < 10 Then
                textString = " " & textString
            End If                                          ' < 10 : Extra space for negative (total 2)
            If Math.Abs(axisText) < 100 Then
                textString = " " & textString
            End If                                          ' < 100 : Extra space for negative and positive
        ElseIf variable = "y" Then

            If axisText > 0 Then
                textString = " " & textString
            End If
            If Math.Abs(axisText) < 10 Then
                textString = "  " & textString
            End If
            If Math.Abs(axisText) < 100 Then
                textString = "  " & textString
            End If
            If Math.Abs(axisText) < 1000 Then
                textString = "  " & textString
            End If
        End If


    End Sub

#End Region '--------------------------------------------------------------------------------

    Private Sub btnCloseForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseForm.Click
        Dim response As System.Windows.Forms.DialogResult
        ' Chr(34) puts the form caption in quotes.
        response = MessageBox.Show(String.Concat("Do you want to close " & Chr(34), Me.Text, Chr(34) & "?"), "Close", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If response = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        NumberFormatting.Print(Me)
    End Sub


 
End Class
