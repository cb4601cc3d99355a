''' <summary>
''' Tests for the Polar define dialog and graph window. It checks the dialog's lists and defaults
''' and the entry checks that stop Create Graph. Pixels are checked at points worked out from a 320
''' px plot centred at (250, 240). IsWhite finds where anything was drawn, and Blue counts the blue
''' text and axes, so comparing areas tells angle labels from the rest.
''' </summary>
Public Class PolarTests

    ''' <summary>
    ''' Not white means something was drawn at that pixel.
    ''' </summary>
    Private Shared Function IsWhite(ByVal picture As Bitmap, ByVal x As Integer, ByVal y As Integer) As Boolean
        Return picture.GetPixel(x, y).ToArgb() = Color.White.ToArgb()
    End Function

    ''' <summary>
    ''' Blue-tinted pixels in the given columns and rows: the numbers, labels and axes are drawn in
    ''' SteelBlue, the circles and spokes in greys.
    ''' </summary>
    Private Shared Function Blue(ByVal picture As Bitmap, ByVal columns As IEnumerable(Of Integer), ByVal rows As IEnumerable(Of Integer)) As Integer
        ' Counts pixels whose blue exceeds red by more than 40. CInt makes the subtraction
        ' Integer, so red above blue gives a negative number instead of a Byte overflow.
        Return Aggregate x In columns, y In rows Let pixel = picture.GetPixel(x, y) Where CInt(pixel.B) - pixel.R > 40 Into Count()
    End Function

    <Fact>
    Public Sub DefineOpensWithTheAngleListAndDefaults()
        Using main As New Form1
            main.Show()
            Dim seen = Ui.Answering(Sub() main.btnPolarGraph.PerformClick(),
                Sub(window)
                    Dim define = DirectCast(window, Polar_Define)
                    Assert.Equal(ChrW(&H3B8) & " - axis", define.lblThetaAxis.Text)
                    ' Index 0 shows no angle labels, 1 degrees and 2 radians, as the Create test
                    ' uses them.
                    Assert.Equal({"Don't Show", "Degrees", "Radians"}, define.cbo_DegreesRadians.Items.Cast(Of String)().Select(Function(item) item.Trim()))
                    Assert.Equal({"Select", "1", "2", "3", "4", "5", "6", "7"}, define.cboGraphSize.Items.Cast(Of String)().Select(Function(item) item.Trim()))
                    Assert.Equal({"14", "10", "8", "2", "2", "1"},
                                 {define.cboTitleFont, define.cboAxisFont, define.cboNumberFont, define.cboBorderWidth, define.cboAxisWidth, define.cboGridLineWidth}.Select(Function(list) CStr(list.SelectedItem).Trim()))
                    ' Numbers start at No here, unlike the Cartesian dialog.
                    Assert.True(define.radNumbersNo.Checked)
                    window.Close()
                End Sub)
            Assert.Equal("Define a Polar Graph", seen.Single().Caption)
        End Using
    End Sub

    <Fact>
    Public Sub CreateDrawsCirclesSpokesAxesNumbersAndAngleLabels()
        ' The 4-inch plot is 320 px square from (90, 80), so the centre is (250, 240) and the ten
        ' circles are 16 px apart.
        Dim labelPixels As New List(Of Integer)
        For Each angles In {0, 1, 2}
            Dim shown As Integer = angles
            Ui.WithDialog(Function(main) main.frmPolar_Define,
                Sub(define)
                    define.cbo_DegreesRadians.SelectedIndex = shown
                    ' Numbers stay at No with no angle labels, and are Yes with them.
                    If shown > 0 Then define.radNumbersYes.PerformClick()
                    Dim seen = Ui.Answering(Sub() define.btnCreateGraph.PerformClick(),
                        Ui.OnWindow(Of Polar_Show)(
                            Sub(graph, picture)
                                ' (250, 100) lies on the vertical axis, 140 px above the centre
                                ' and inside the outer circle of radius 160.
                                Assert.Equal(Color.SteelBlue.ToArgb(), picture.GetPixel(250, 100).ToArgb())
                                ' Outer circle at 7.5 degrees, and the 15 degree spoke between circles.
                                Assert.False(IsWhite(picture, 250 + 159, 240 - 21))
                                ' The offset (101, 27) is about 104 px out, between the circles at
                                ' 96 and 112, at about 15 degrees.
                                Assert.False(IsWhite(picture, 250 + 101, 240 - 27))
                                ' r numbers sit under the axis, right of the centre.
                                Assert.Equal(shown > 0, Blue(picture, Enumerable.Range(260, 150), Enumerable.Range(244, 12)) > 0)
                                ' Blue over the whole picture minus blue inside the square 80 to
                                ' 419 by 70 to 409 leaves the blue outside the plot, which is the
                                ' angle labels.
                                labelPixels.Add(Blue(picture, Enumerable.Range(0, 1008), Enumerable.Range(0, 730)) - Blue(picture, Enumerable.Range(80, 340), Enumerable.Range(70, 340)))
                            End Sub))
                    Assert.Equal("Polar Graph", seen.Single().Caption)
                End Sub)
        Next
        ' There are no labels for Don't Show, some for degrees, and more pixels of them for
        ' radians.
        Assert.Equal(0, labelPixels(0))
        Assert.True(labelPixels(1) > 0)
        Assert.True(labelPixels(2) > labelPixels(1))
    End Sub

    <Fact>
    Public Sub EntryChecksStopCreateGraphWithTheirMessage()
        Ui.WithDialog(Function(main) main.frmPolar_Define,
            Sub(define)
                ' "three" cannot be parsed, so the general input message appears; the next line
                ' restores the box.
                Dim seen = Ui.Create(define.btnCreateGraph, Sub() define.txtN_MajorY.Text = "three")
                Assert.StartsWith("There is a problem with the input information.", seen.Single().Message)
                define.txtN_MajorY.Text = "3"

                seen = Ui.Create(define.btnCreateGraph, Sub() define.txtMaxR.Text = "9.5")
                Assert.StartsWith("The maximum value of ""x"" is not an integer.", seen.Single().Message)

                seen = Ui.Create(define.btnCreateGraph, Sub() define.txtMaxR.Text = "-10")
                ' A negative maximum is refused before any interval checks.
                Assert.StartsWith("The value of ""x"" must be positive.", seen.Single().Message)
                define.txtMaxR.Text = "10"

                seen = Ui.Create(define.btnCreateGraph, Sub() define.txtN_MajorR.Text = "0")
                Assert.StartsWith("The number of major grid intervals on the x-axis is less than 1.", seen.Single().Message)
                ' After the message the dialog resets the major count to 1.
                Assert.Equal("1", define.txtN_MajorR.Text)

                seen = Ui.Create(define.btnCreateGraph, Sub() define.txtN_MajorR.Text = "3")
                Assert.Contains("currently 10, must be a multiple of the number of x-axis major grid intervals, currently 3.", seen.Single().Message)
                define.txtN_MajorR.Text = "5"

                ' 4 quadrants of 46 major and 2 minor intervals make 368.
                seen = Ui.Create(define.btnCreateGraph, Sub() define.txtN_MajorY.Text = "46")
                Assert.Equal("Ugly Graph Error", seen.Single().Caption)
                Assert.Contains("greater than 360", seen.Single().Message)
                ' With the minor count reset to 1, the total becomes 4 × 46 × 1 = 184.
                Assert.Equal("1", define.txtN_MinorY.Text)
            End Sub)
    End Sub

End Class
