''' <summary>
''' Tests for the Cartesian define dialog and graph window, driven through the real forms. Each test
''' fills in lists and boxes of the define dialog, presses a button, and checks three things: the
''' captions and messages of the windows that open, the Shared values left on Cartesian_Define and
''' Cartesian_Show, and chosen pixels of a picture of the graph window. The pixel positions follow
''' from the grid starting at (60, 50) with 80 px to the inch, so 6 inches is 480 px. Items and
''' IsColor are the helpers these checks read through.
''' </summary>
Public Class CartesianTests

    ''' <summary>
    ''' Trims every entry so the comparisons ignore surrounding spaces; Cast throws if any entry is
    ''' not a String.
    ''' </summary>
    Private Shared Function Items(ByVal list As ComboBox) As String()
        Return list.Items.Cast(Of String)().Select(Function(item) item.Trim()).ToArray()
    End Function

    ''' <summary>
    ''' Compares ARGB values because Color equality also compares names, so a pixel read back by
    ''' GetPixel never equals Color.Black by Equals even when the colour is the same.
    ''' </summary>
    Private Shared Function IsColor(ByVal picture As Bitmap, ByVal x As Integer, ByVal y As Integer, ByVal color As Color) As Boolean
        Return picture.GetPixel(x, y).ToArgb() = color.ToArgb()
    End Function

    <Fact>
    Public Sub DefineOpensWithListsAndDefaults()
        Using main As New Form1
            main.Show()
            Dim seen = Ui.Answering(Sub() main.btnCartesianGraph.PerformClick(),
                Sub(window)
                    Dim define = DirectCast(window, Cartesian_Define)
                    ' Entry 0 is the Select prompt, so index n picks n inches for n from 1 to 8.
                    Assert.Equal({"Select", "1", "2", "3", "4", "5", "6", "7", "8"}, Items(define.cboGraphSize))
                    Assert.Equal(14, define.cboTitleFont.Items.Count)
                    Assert.Equal(6, define.cboNumberFont.Items.Count)
                    Assert.Equal(6, define.cboGridLineWidth.Items.Count)
                    ' Read in the order title font, axis font, number font, border width, axis
                    ' width and grid line width.
                    Assert.Equal({"14", "10", "8", "2", "2", "1"},
                                 {define.cboTitleFont, define.cboAxisFont, define.cboNumberFont, define.cboBorderWidth, define.cboAxisWidth, define.cboGridLineWidth}.Select(Function(list) CStr(list.SelectedItem).Trim()))
                    Assert.True(define.radNumbersYes.Checked)
                    window.Close()
                End Sub)
            ' The define dialog is already closed here, so its caption comes from what was
            ' recorded while it was shown.
            Assert.Equal("Define a Cartesian Graph", seen.Single().Caption)
        End Using
    End Sub

    <Fact>
    Public Sub CreateDrawsTheGraphAtTheChosenSizeFontsAndWidths()
        Ui.WithDialog(Function(main) main.frmCartesian_Define,
            Sub(define)
                define.txtGraphTitle.Text = "Paper"
                define.txtX_AxisLabel.Text = "time"
                define.txtY_AxisLabel.Text = "height"
                ' Index 6 is the 6-inch entry after Select, giving the 480 px grid checked below.
                define.cboGraphSize.SelectedIndex = 6
                ' Index 13 is the last of the 14 title sizes, checked below as 18 points.
                define.cboTitleFont.SelectedIndex = 13
                define.cboBorderWidth.SelectedIndex = 5
                Dim seen = Ui.Answering(Sub() define.btnCreateGraph.PerformClick(),
                    Ui.OnWindow(Of Cartesian_Show)(
                        Sub(graph, picture)
                            ' 6 inches is 480 px from (60, 50); -10 to 10 puts both axes at 300 and 290.
                            Assert.Equal("Paper", graph.lblGraphTitle.Text)
                            Assert.Equal(18.0F, graph.lblGraphTitle.Font.Size)
                            ' The title label is as wide as the 480 px grid.
                            Assert.Equal(480, graph.lblGraphTitle.Width)
                            Assert.Equal("time", graph.lblXaxis.Text)
                            ' The grid's bottom edge is at 50 + 480 = 530, so the x label starts
                            ' just below it.
                            Assert.Equal(535, graph.lblXaxis.Top)
                            ' Border width 5 covers x 58 to 62.
                            Assert.True(IsColor(picture, 62, 100, Color.Black) And IsColor(picture, 540, 100, Color.Black))
                            Assert.False(IsColor(picture, 63, 100, Color.Black))
                            ' Column 300 = 60 + 240 and row 290 = 50 + 240 are the middle of the
                            ' grid, where 0 falls for -10 to 10.
                            Assert.True(IsColor(picture, 300, 100, Color.Red))
                            Assert.True(IsColor(picture, 100, 290, Color.Red))
                            ' The default 20 intervals over 480 px are 24 px apart, so the first
                            ' grid line is at 60 + 24 = 84.
                            Assert.True(IsColor(picture, 84, 100, Color.LightBlue))
                            ' The y label is drawn turned, to the left of the grid.
                            Assert.Contains(Enumerable.Range(50, 480).SelectMany(Function(y) Enumerable.Range(15, 40).Select(Function(x) picture.GetPixel(x, y).ToArgb())), Function(argb) argb = Color.Black.ToArgb())
                        End Sub))
                ' Only the graph window is recorded, so the define dialog raised no message for
                ' the default entries.
                Assert.Equal("Cartesian Graph", seen.Single().Caption)
            End Sub)
    End Sub

    <Fact>
    Public Sub AxesSitWhereTheRangesPutThem()
        ' The 4-inch grid spans x 60 to 380 and y 50 to 370; pixels outside it are clipped.
        For Each range In {(Low:="-10", High:="10", Column:=220, Row:=210),
                           (Low:="0", High:="10", Column:=60, Row:=369),
                           (Low:="-10", High:="0", Column:=379, Row:=50)}
            ' For -10 to 10, zero is mid-grid at 60 + 160 = 220 and 50 + 160 = 210. For 0 to 10,
            ' the y-axis is on the left edge at 60 and the x-axis on the last row inside, 369. For
            ' -10 to 0, the y-axis is on the last column inside, 379, and the x-axis on the top
            ' row, 50.
            Ui.WithDialog(Function(main) main.frmCartesian_Define,
                Sub(define)
                    define.txtMinX.Text = range.Low
                    define.txtMaxX.Text = range.High
                    define.txtN_MajorX.Text = "10"
                    ' Copies the x range and intervals into y, so both axes cross at the same
                    ' fraction of the grid.
                    define.btnSameAsX.PerformClick()
                    Ui.Answering(Sub() define.btnCreateGraph.PerformClick(),
                        Ui.OnWindow(Of Cartesian_Show)(
                            Sub(graph, picture)
                                ' The messages name the range so a failure shows which case broke.
                                Assert.True(IsColor(picture, range.Column, 100, Color.Red), "y-axis for " & range.Low)
                                Assert.True(IsColor(picture, 100, range.Row, Color.Red), "x-axis for " & range.Low)
                            End Sub))
                End Sub)
        Next
    End Sub

    <Fact>
    Public Sub NumbersNoLeavesTheNumbersOff()
        ' One count per pass: index 0 is the default Yes pass, index 1 the pass where No is
        ' pressed.
        Dim redBelowAxis As New List(Of Integer)
        For Each choice In {True, False}
            Ui.WithDialog(Function(main) main.frmCartesian_Define,
                Sub(define)
                    If Not choice Then define.radNumbersNo.PerformClick()
                    Ui.Answering(Sub() define.btnCreateGraph.PerformClick(),
                        Ui.OnWindow(Of Cartesian_Show)(
                            Sub(graph, picture)
                                ' Numbers sit in the band under the x-axis at row 210; the y-axis
                                ' at column 220 is left out.
                                redBelowAxis.Add(Aggregate x In Enumerable.Range(62, 316), y In Enumerable.Range(217, 12)
                                                 Where Math.Abs(x - 220) > 5 AndAlso IsColor(picture, x, y, Color.Red) Into Count())
                            End Sub))
                End Sub)
        Next
        ' With numbers on, the band has red pixels; with them off it must have none.
        Assert.True(redBelowAxis(0) > 0)
        Assert.Equal(0, redBelowAxis(1))
    End Sub

    <Fact>
    Public Sub EntryChecksStopCreateGraphWithTheirMessage()
        Ui.WithDialog(Function(main) main.frmCartesian_Define,
            Sub(define)
                ' "ten" cannot be parsed at all, so the general input message appears.
                Dim seen = Ui.Create(define.btnCreateGraph, Sub() define.txtMaxY.Text = "ten")
                Assert.StartsWith("There is a problem with the input information.", seen.Single().Message)

                ' 2.5 parses but is not whole, which gets its own message.
                seen = Ui.Create(define.btnCreateGraph, Sub() define.txtMaxY.Text = "2.5")
                Assert.Equal("The maximum value of ""y"" is not an integer.  Please enter an integer value to proceed.", seen.Single().Message)

                ' -10 equals the default minimum of y, leaving an empty range.
                seen = Ui.Create(define.btnCreateGraph, Sub() define.txtMaxY.Text = "-10")
                Assert.StartsWith("The minimum and maximum values of ""y"" are the same.", seen.Single().Message)
                ' Puts the maximum back so the later checks reach their own messages.
                define.txtMaxY.Text = "10"

                seen = Ui.Create(define.btnCreateGraph, Sub() define.txtN_MinorX.Text = "0")
                Assert.StartsWith("The number of minor grid intervals on the x-axis is less than 1.", seen.Single().Message)
                ' After the message the dialog resets the minor count to 1.
                Assert.Equal("1", define.txtN_MinorX.Text)

                seen = Ui.Create(define.btnCreateGraph, Sub() define.txtN_MajorX.Text = "3")
                Assert.Contains("currently 20, must be a multiple of the number of x-axis major grid intervals, currently 3.", seen.Single().Message)
                ' After the message the major box holds 20, the count the message quotes.
                Assert.Equal("20", define.txtN_MajorX.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReversedRangeIsSwappedAfterANotice()
        Ui.WithDialog(Function(main) main.frmCartesian_Define,
            Sub(define)
                Dim seen = Ui.Create(define.btnCreateGraph,
                    Sub()
                        define.txtMinX.Text = "10"
                        define.txtMaxX.Text = "-10"
                    End Sub)
                ' The notice comes first and the graph still opens, in that order.
                Assert.Equal({"Data Value Problem", "Cartesian Graph"}, seen.Select(Function(window) window.Caption))
                ' The Shared range holds the values swapped into ascending order.
                Assert.Equal(-10.0, Cartesian_Show.xMin)
                Assert.Equal(10.0, Cartesian_Show.xMax)
            End Sub)
    End Sub

    <Fact>
    Public Sub NumberFontLeftOnSelectFallsBackWhetherTheSizeIsChosenOrNot()
        ' -1 leaves no graph size chosen and 5 chooses one; in both cases a number font left on
        ' Select ends as 6 points.
        For Each size In {-1, 5}
            Ui.WithDialog(Function(main) main.frmCartesian_Define,
                Sub(define)
                    Dim seen = Ui.Create(define.btnCreateGraph,
                        Sub()
                            define.cboNumberFont.SelectedIndex = 0
                            define.cboGraphSize.SelectedIndex = size
                        End Sub)
                    Assert.Equal("Cartesian Graph", seen.Single().Caption)
                    Assert.Equal(6S, Cartesian_Define.numberFontSize)
                End Sub)
        Next
    End Sub

    <Fact>
    Public Sub CopyXCopiesTheFourNumbersIntoY()
        Ui.WithDialog(Function(main) main.frmCartesian_Define,
            Sub(define)
                define.txtMinX.Text = "1"
                define.txtMaxX.Text = "7"
                define.txtN_MajorX.Text = "3"
                define.txtN_MinorX.Text = "4"
                define.txtX_AxisLabel.Text = "x"
                define.btnSameAsX.PerformClick()
                ' The four numbers are copied but the axis label is not, so the y label stays
                ' empty.
                Assert.Equal({"1", "7", "3", "4", ""}, {define.txtMinY.Text, define.txtMaxY.Text, define.txtN_MajorY.Text, define.txtN_MinorY.Text, define.txtY_AxisLabel.Text})
            End Sub)
    End Sub

    <Fact>
    Public Sub CloseOnTheGraphWindowAsksAndYesClosesItOnly()
        Ui.WithDialog(Function(main) main.frmCartesian_Define,
            Sub(define)
                Dim keptByNo As Boolean
                ' The graph's close button asks each time; the first question is answered No and
                ' the second Yes.
                Dim seen = Ui.Answering(Sub() define.btnCreateGraph.PerformClick(),
                    Sub(window)
                        Dim graph = DirectCast(window, Cartesian_Show)
                        graph.btnCloseForm.PerformClick()
                        keptByNo = graph.Visible
                        graph.btnCloseForm.PerformClick()
                    End Sub,
                    Ui.Reply(DialogResult.No), Ui.Reply(DialogResult.Yes))
                Assert.Equal("Do you want to close ""Cartesian Graph""?", seen(1).Message)
                Assert.True(keptByNo)
                ' Three records: the graph window and the two questions, with seen(1) the first
                ' question.
                Assert.Equal(3, seen.Count)
                ' Yes closes the graph window only; the define dialog stays shown.
                Assert.True(define.Visible)
            End Sub)
    End Sub

End Class
