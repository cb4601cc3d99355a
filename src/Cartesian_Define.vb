''' <summary>
''' Collects a Cartesian graph's ranges, grid counts, labels, font sizes, line widths and display
''' flags, checks them, and opens a graph form. Load fills each combo box with a " Select"
''' placeholder at index 0 and then numbers, and picks defaults. Create Graph parses every input
''' into the Public Shared fields, stops at the first rule broken, and only then shows the graph
''' form modally. Radio buttons and the print-options dialog write straight into the same Shared
''' fields, so those values stay until something changes them, even after a failed Create Graph. The
''' graph and print-options forms are made once with this form and reused on every button click.
''' </summary>
Public Class Cartesian_Define
    Public frmCartesian_Show As New Cartesian_Show
    Public frmPrint_Options As New Print_Options
    ''' <summary>
    ''' tempDbl is only scratch space for swapping a reversed min/max pair; inchSize holds the
    ''' numeric graph-size choice parsed from the combo text.
    ''' </summary>
    Public Shared xMin, xMax, yMin, yMax, inchSize, tempDbl As Double
    ''' <summary>
    ''' These are counts of intervals, not spacings; Create Graph accepts them only when they are
    ''' whole numbers of at least 1.
    ''' </summary>
    Public Shared xMajorGridInt, xMinorGridInt, yMajorGridInt, yMinorGridInt As Double
    Public Shared graphTitle, xAxisText, yAxisText As String
    Public Shared titleFontSize, axisFontSize, numberFontSize As Short
    Public Shared borderWidth, axisWidth, gridLineWidth As Short
    Public Shared iShowDetail As Short = 0         ' iShowDetail determines whether error parameters are shown on the graph
    Public Shared iShowNumbers As Short = 1        ' iShowNumbers determines whether numbers are shown on the axis of the graph

    ''' <summary>
    ''' Start from Form1's default constants and are replaced by Form1's current values each time
    ''' the Print Options dialog closes.
    ''' </summary>
    Public Shared printDevice As Short = Form1.DEFAULT_PRINT_DEVICE
    Public Shared printOrientation As Short = Form1.DEFAULT_PRINT_ORIENTATION
    Public Shared marginLeft As Single = Form1.DEFAULT_MARGIN_LEFT
    Public Shared marginRight As Single = Form1.DEFAULT_MARGIN_RIGHT
    Public Shared marginTop As Single = Form1.DEFAULT_MARGIN_TOP
    Public Shared marginBottom As Single = Form1.DEFAULT_MARGIN_BOTTOM

    Private Sub Cartesian_Define_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' One counter is reused by every fill loop below; each For sets its own start value.
        Dim iCtr As Short = 1

        '=========== Clear Text Input Boxes ============================
        txtGraphTitle.Text = ""
        txtX_AxisLabel.Text = ""
        txtY_AxisLabel.Text = ""

        '=========== Populate Combo Boxes with Options =================
        cboGraphSize.Items.Clear()
        cboGraphSize.Items.Add(" Select")
        ' Because index 0 is the placeholder, index n holds n inches, up to
        ' Cartesian_Show.MAXINCHES.
        For iCtr = 1 To Cartesian_Show.MAXINCHES
            cboGraphSize.Items.Add("     " & iCtr.ToString)
        Next

        cboTitleFont.Items.Clear()
        cboTitleFont.Items.Add(" Select")
        ' Single digits get five leading spaces and two-digit sizes three, so the numbers line up;
        ' the padded text is what CShort parses at Create Graph.
        For iCtr = 6 To 9
            cboTitleFont.Items.Add("     " & iCtr.ToString)
        Next
        For iCtr = 10 To 18
            cboTitleFont.Items.Add("   " & iCtr.ToString)
        Next
        ' Items run 6 to 18 from index 1, so index k means size k + 5; index 9 is 14.
        cboTitleFont.SelectedIndex = 9

        cboAxisFont.Items.Clear()
        cboAxisFont.Items.Add(" Select")
        For iCtr = 6 To 9
            cboAxisFont.Items.Add("     " & iCtr.ToString)
        Next
        For iCtr = 10 To 18
            cboAxisFont.Items.Add("   " & iCtr.ToString)
        Next
        ' Index 5 is size 10.
        cboAxisFont.SelectedIndex = 5

        cboNumberFont.Items.Clear()
        cboNumberFont.Items.Add(" Select")
        For iCtr = 6 To 9
            cboNumberFont.Items.Add("     " & iCtr.ToString)
        Next
        ' A one-pass loop, so the number font choices stop at 10 (items 6, 7, 8, 9, 10).
        For iCtr = 10 To 10
            cboNumberFont.Items.Add("   " & iCtr.ToString)
        Next
        ' Index 3 is size 8.
        cboNumberFont.SelectedIndex = 3

        cboBorderWidth.Items.Clear()
        cboBorderWidth.Items.Add(" Select")
        For iCtr = 1 To 5
            cboBorderWidth.Items.Add("     " & iCtr.ToString)
        Next
        ' Width lists hold 1 to 5 from index 1, so the index equals the width: 2 here, 2 for the
        ' axis, and 1 for grid lines.
        cboBorderWidth.SelectedIndex = 2

        cboAxisWidth.Items.Clear()
        cboAxisWidth.Items.Add(" Select")
        For iCtr = 1 To 5
            cboAxisWidth.Items.Add("     " & iCtr.ToString)
        Next
        cboAxisWidth.SelectedIndex = 2

        cboGridLineWidth.Items.Clear()
        cboGridLineWidth.Items.Add(" Select")
        For iCtr = 1 To 5
            cboGridLineWidth.Items.Add("     " & iCtr.ToString)
        Next
        cboGridLineWidth.SelectedIndex = 1

        '=========== Set Initial Default Checked Radio Buttons =========
        radShowErrorCheckNo.Checked = True
        radNumbersYes.Checked = True

        ' Initial focus goes to the Close button rather than the first text box.
        btnCloseForm.Select()
    End Sub

    Private Sub btnCreateGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateGraph.Click

        '=================================================================================
        '=================================================================================
        '
        '   Input and Confirm User-Entered Values
        '
        '=================================================================================
        '=================================================================================

        Try
            ' Each CDbl throws on blank or non-numeric text, which jumps to the Catch; any fields
            ' assigned before the failing line keep their new values.
            xMin = CDbl(txtMinX.Text)
            xMax = CDbl(txtMaxX.Text)
            yMin = CDbl(txtMinY.Text)
            yMax = CDbl(txtMaxY.Text)
            xMajorGridInt = CDbl(txtN_MajorX.Text)
            xMinorGridInt = CDbl(txtN_MinorX.Text)
            yMajorGridInt = CDbl(txtN_MajorY.Text)
            yMinorGridInt = CDbl(txtN_MinorY.Text)

            ' Empty label boxes give empty strings, so title and axis labels are optional.
            If txtGraphTitle.Text = "" Then
                graphTitle = ""
            Else
                graphTitle = txtGraphTitle.Text
            End If
            If txtX_AxisLabel.Text = "" Then
                xAxisText = ""
            Else
                xAxisText = txtX_AxisLabel.Text
            End If
            If txtY_AxisLabel.Text = "" Then
                yAxisText = ""
            Else
                yAxisText = txtY_AxisLabel.Text
            End If
            ' A combo left on " Select" (or with nothing chosen, index -1) is forced to a default
            ' and that choice becomes visible to the user. The defaults equal the Load defaults
            ' except the number font, which falls back to index 1, size 6, instead of 8.
            If cboGraphSize.SelectedIndex < 1 Then cboGraphSize.SelectedIndex = 4
            inchSize = CDbl(cboGraphSize.SelectedItem)
            If cboTitleFont.SelectedIndex < 1 Then cboTitleFont.SelectedIndex = 9
            titleFontSize = CShort(cboTitleFont.SelectedItem)
            If cboAxisFont.SelectedIndex < 1 Then cboAxisFont.SelectedIndex = 5
            axisFontSize = CShort(cboAxisFont.SelectedItem)
            If cboNumberFont.SelectedIndex < 1 Then cboNumberFont.SelectedIndex = 1
            numberFontSize = CShort(cboNumberFont.SelectedItem)
            If cboBorderWidth.SelectedIndex < 1 Then cboBorderWidth.SelectedIndex = 2
            borderWidth = CShort(cboBorderWidth.SelectedItem)
            If cboAxisWidth.SelectedIndex < 1 Then cboAxisWidth.SelectedIndex = 2
            axisWidth = CShort(cboAxisWidth.SelectedItem)
            If cboGridLineWidth.SelectedIndex < 1 Then cboGridLineWidth.SelectedIndex = 1
            gridLineWidth = CShort(cboGridLineWidth.SelectedItem)

        Catch ex As Exception
            ' One generic message covers every parse failure; no box is focused, so the user must
            ' find the bad entry.
            Dim result As DialogResult = MessageBox.Show("There is a problem with the input information.  Please review your entries and adjust as necessary.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        '=================================================================================
        '=================================================================================
        '
        '   Check that data entered are integers
        '
        '=================================================================================
        '=================================================================================
        If Int(xMin) - xMin <> 0 Then
            Dim result As DialogResult = MessageBox.Show("The minimum value of ""x"" is not an integer.  Please enter an integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMinX.Select()
            Exit Sub
        End If
        If Int(xMax) - xMax <> 0 Then
            Dim result As DialogResult = MessageBox.Show("The maximum value of ""x"" is not an integer.  Please enter an integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMaxX.Select()
            Exit Sub
        End If
        If Int(xMajorGridInt) - xMajorGridInt <> 0 Then
            Dim result As DialogResult = MessageBox.Show("The number of major grid intervals on the x-axis is not an integer.  Please enter an integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MajorX.Select()
            Exit Sub
        End If
        If Int(xMinorGridInt) - xMinorGridInt <> 0 Then
            Dim result As DialogResult = MessageBox.Show("The number of minor grid intervals within each major grid interval on the x-axis is not an integer.  Please enter an integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MinorX.Select()
            Exit Sub
        End If
        If Int(yMin) - yMin <> 0 Then
            Dim result As DialogResult = MessageBox.Show("The minimum value of ""y"" is not an integer.  Please enter an integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMinY.Select()
            Exit Sub
        End If
        If Int(yMax) - yMax <> 0 Then
            Dim result As DialogResult = MessageBox.Show("The maximum value of ""y"" is not an integer.  Please enter an integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMaxY.Select()
            Exit Sub
        End If
        If Int(yMajorGridInt) - yMajorGridInt <> 0 Then
            Dim result As DialogResult = MessageBox.Show("The number of major grid intervals on the y-axis is not an integer.  Please enter an integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MajorY.Select()
            Exit Sub
        End If
        If Int(yMinorGridInt) - yMinorGridInt <> 0 Then
            Dim result As DialogResult = MessageBox.Show("The number of minor grid intervals within each major grid interval on the y-axis is not an integer.  Please enter an integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MinorY.Select()
            Exit Sub
        End If

        '=================================================================================
        '=================================================================================
        '
        '   Check that data entered makes sense and adjust as necessary
        '
        '=================================================================================
        '=================================================================================
        If xMin = xMax Then
            Dim result As DialogResult = MessageBox.Show("The minimum and maximum values of ""x"" are the same.  Please change at least one of the values.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMinX.Select()
            Exit Sub
        ElseIf xMin > xMax Then
            Dim result As DialogResult = MessageBox.Show("The minimum and maximum values of ""x"" appear to be reversed.  The values have been adjusted in order to proceed.", "Data Value Problem", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tempDbl = xMin
            xMin = xMax
            xMax = tempDbl
        End If
        If yMin = yMax Then
            Dim result As DialogResult = MessageBox.Show("The minimum and maximum values of ""y"" are the same.  Please change at least one of the values.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMinY.Select()
            Exit Sub
        ElseIf yMin > yMax Then
            Dim result As DialogResult = MessageBox.Show("The minimum and maximum values of ""y"" appear to be reversed.  The values have been adjusted in order to proceed.", "Value Adjustment Required", MessageBoxButtons.OK, MessageBoxIcon.Information)
            tempDbl = yMin
            yMin = yMax
            yMax = tempDbl
        End If
        ' Runs after the integer checks, so a passing count is a whole number of at least 1, which
        ' also keeps the Mod below from dividing by zero. The box is reset to "1" and the user
        ' must press Create Graph again.
        If xMajorGridInt < 1 Then
            Dim result As DialogResult = MessageBox.Show("The number of major grid intervals on the x-axis is less than 1.  Please enter a positive integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MajorX.Text = "1"
            txtN_MajorX.Select()
            Exit Sub
        End If
        If xMinorGridInt < 1 Then
            Dim result As DialogResult = MessageBox.Show("The number of minor grid intervals on the x-axis is less than 1.  Please enter a positive integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MinorX.Text = "1"
            txtN_MinorX.Select()
            Exit Sub
        End If
        If yMajorGridInt < 1 Then
            Dim result As DialogResult = MessageBox.Show("The number of major grid intervals on the y-axis is less than 1.  Please enter a positive integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MajorY.Text = "1"
            txtN_MajorY.Select()
            Exit Sub
        End If
        If yMinorGridInt < 1 Then
            Dim result As DialogResult = MessageBox.Show("The number of minor grid intervals on the y-axis is less than 1.  Please enter a positive integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MinorY.Text = "1"
            txtN_MinorY.Select()
            Exit Sub
        End If
        ' The span must split evenly into the major intervals: x from 0 to 10 with 4 intervals
        ' gives 10 Mod 4 = 2 and is refused, while 5 intervals gives 0. The suggested replacement
        ' is the span itself (10), which always divides evenly. Minor counts are not tested
        ' against the span.
        If (xMax - xMin) Mod xMajorGridInt <> 0 Then
            Dim result As DialogResult = MessageBox.Show("In order for the App to show meaningful grid lines, the distance between the minimum and maximum values of ""x"", currently " & NumberFormatting.FormatRounded(xMax - xMin, 0) & ", must be a multiple of the number of x-axis major grid intervals, currently " & NumberFormatting.FormatRounded(xMajorGridInt, 0) & ".  Please adjust your inputs accordingly.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MajorX.Text = CStr(xMax - xMin)
            txtN_MajorX.Select()
            Exit Sub
        ElseIf (yMax - yMin) Mod yMajorGridInt <> 0 Then
            Dim result As DialogResult = MessageBox.Show("In order for the App to show meaningful grid lines, the distance between the minimum and maximum values of ""y"", currently " & NumberFormatting.FormatRounded(yMax - yMin, 0) & ", must be a multiple of the number of y-axis major grid intervals, currently " & NumberFormatting.FormatRounded(yMajorGridInt, 0) & ".  Please adjust your inputs accordingly.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MajorY.Text = CStr(yMax - yMin)
            txtN_MajorY.Select()
            Exit Sub
        End If

        '=================================================================================
        '=================================================================================
        '
        '   Proceed to Generate Graph
        '
        '=================================================================================
        '=================================================================================
        frmCartesian_Show.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies only the range and grid-count boxes; the y-axis label is left alone.
    ''' </summary>
    Private Sub btnSameAsX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSameAsX.Click
        txtMinY.Text = txtMinX.Text
        txtMaxY.Text = txtMaxX.Text
        txtN_MajorY.Text = txtN_MajorX.Text
        txtN_MinorY.Text = txtN_MinorX.Text
    End Sub

    ''' <summary>
    ''' Sets the flag whenever the event fires, without reading Checked; the event fires both when
    ''' this button becomes checked and when it is cleared.
    ''' </summary>
    Private Sub radYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radShowErrorCheckYes.CheckedChanged
        iShowDetail = 1
    End Sub

    Private Sub radNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radShowErrorCheckNo.CheckedChanged
        iShowDetail = 0
    End Sub

    ''' <summary>
    ''' Same pattern as the detail flag: each button's handler writes its fixed value on any
    ''' CheckedChanged.
    ''' </summary>
    Private Sub radNumbersYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNumbersYes.CheckedChanged
        iShowNumbers = 1
    End Sub

    Private Sub radNumbersNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radNumbersNo.CheckedChanged
        iShowNumbers = 0
    End Sub

    ''' <summary>
    ''' Double-clicking any input box empties it; the handlers below do the same for each box.
    ''' </summary>
    Private Sub txtGraphTitle_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGraphTitle.DoubleClick
        txtGraphTitle.Text = ""
    End Sub

    Private Sub txtMinX_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMinX.DoubleClick
        txtMinX.Text = ""
    End Sub

    Private Sub txtMaxX_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaxX.DoubleClick
        txtMaxX.Text = ""
    End Sub

    Private Sub txtN_MajorX_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtN_MajorX.DoubleClick
        txtN_MajorX.Text = ""
    End Sub

    Private Sub txtN_MinorX_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtN_MinorX.DoubleClick
        txtN_MinorX.Text = ""
    End Sub

    Private Sub txtX_AxisLabel_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtX_AxisLabel.DoubleClick
        txtX_AxisLabel.Text = ""
    End Sub

    Private Sub txtMinY_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMinY.DoubleClick
        txtMinY.Text = ""
    End Sub

    Private Sub txtMaxY_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMaxY.DoubleClick
        txtMaxY.Text = ""
    End Sub

    Private Sub txtN_MajorY_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtN_MajorY.DoubleClick
        txtN_MajorY.Text = ""
    End Sub

    Private Sub txtN_MinorY_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtN_MinorY.DoubleClick
        txtN_MinorY.Text = ""
    End Sub

    Private Sub txtY_AxisLabel_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtY_AxisLabel.DoubleClick
        txtY_AxisLabel.Text = ""
    End Sub

    Private Sub btnCloseForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseForm.Click
        Dim result As DialogResult
        ' The prompt names the form by its own caption.
        result = MessageBox.Show("Do you want to close """ & Me.Text & """?", "Close", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the dialog closes; the six print settings are then copied from Form1
    ''' however the dialog was closed, so cancelling still overwrites them with Form1's current
    ''' values.
    ''' </summary>
    Private Sub btnPrintOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintOptions.Click
        frmPrint_Options.ShowDialog()
        printDevice = Form1.printDevice
        printOrientation = Form1.printOrientation
        marginLeft = Form1.marginLeft
        marginRight = Form1.marginRight
        marginTop = Form1.marginTop
        marginBottom = Form1.marginBottom
    End Sub

    ''' <summary>
    ''' Passes this form itself to the shared printing helper.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        NumberFormatting.Print(Me)
    End Sub

    Private Sub cboGraphSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGraphSize.SelectedIndexChanged
        ' Reads the number-font combo, not the graph size, so changing the size refreshes
        ' numberFontSize from whatever that combo currently holds. The " Select" placeholder is
        ' left for Create Graph's fallback.
        If cboNumberFont.SelectedIndex > 0 Then numberFontSize = CShort(cboNumberFont.SelectedItem)
    End Sub
End Class
