' Collects the settings for a polar graph (r range, r and angle grid interval counts, title, size,
' fonts, line widths and print options) and stores them in public Shared fields that can be read
' without a reference to this form. The Load handler fills the combo boxes and sets defaults. The
' Create Graph button parses every input inside one Try block, then runs a fixed sequence of
' checks; the first failure shows a message, focuses the offending field and exits. Only when
' every check passes is the Polar_Show instance opened modally. The print options button copies
' the print settings held by Form1 back into this class after its dialog closes.
Partial Public Class Polar_Define
    Public Const MAXINCHES As Short = 7     'maximum allowed graph width and height (inches)
    Public Const MAXQINTERVALS As Short = 360 'maximum allowed number of angle grid intervals
    ''' <summary>
    ''' Parsed from txtMinR and txtMaxR; the checks require both to be whole numbers and rMax to be
    ''' above zero.
    ''' </summary>
    Public Shared rMin As Double
    Public Shared rMax As Double
    Public Shared inchSize As Double    'length of width and height of graph (inches)
    Public Shared tempDbl As Double
    ''' <summary>
    ''' Grid interval counts are converted straight from text into Short, so empty, non-numeric or
    ''' out-of-range text throws and is reported by the single catch handler.
    ''' </summary>
    Public Shared rMajorGridInt As Short
    Public Shared rMinorGridInt As Short
    Public Shared qMajorGridInt As Short
    Public Shared qMinorGridInt As Short
    ''' <summary>
    ''' Derived as 4 × qMajorGridInt × qMinorGridInt and capped by MAXQINTERVALS; for example 6
    ''' major and 5 minor intervals give 120.
    ''' </summary>
    Public Shared qTotalIntervals As Short
    ''' <summary>
    ''' Holds the index of cbo_DegreesRadians: 0 for "Don't Show", 1 for "Degrees" and 2 for
    ''' "Radians", matching the order in which the items are added on load.
    ''' </summary>
    Public Shared qAxisShow As Short
    Public Shared graphTitle As String
    Public Shared xAxisText As String
    Public Shared yAxisText As String
    ''' <summary>
    ''' Font sizes and line widths are converted from the padded combo item text, such as "     8",
    ''' so the item order in the Load handler decides each value.
    ''' </summary>
    Public Shared titleFontSize As Short
    Public Shared axisFontSize As Short
    Public Shared numberFontSize As Short
    Public Shared borderWidth As Short
    Public Shared axisWidth As Short
    Public Shared gridLineWidth As Short

    Public Shared iShowDetail As Short = 0   'show error check values toggle
    Public Shared iShowNumbers As Short = 0  'show r-axis numbers toggle
    ''' <summary>
    ''' Start from Form1's defaults and are overwritten only after the print options dialog is
    ''' shown.
    ''' </summary>
    Public Shared printDevice As Short = Form1.DEFAULT_PRINT_DEVICE
    Public Shared printOrientation As Short = Form1.DEFAULT_PRINT_ORIENTATION
    Public Shared marginLeft As Single = Form1.DEFAULT_MARGIN_LEFT   'in inches
    Public Shared marginRight As Single = Form1.DEFAULT_MARGIN_RIGHT 'in inches
    Public Shared marginTop As Single = Form1.DEFAULT_MARGIN_TOP   'in inches
    Public Shared marginBottom As Single = Form1.DEFAULT_MARGIN_BOTTOM 'in inches
    ''' <summary>
    ''' One instance of each dialog is created with this form and reused on every ShowDialog call.
    ''' </summary>
    Public frmPolar_Show As Polar_Show = New Polar_Show
    Public frmPrint_Options As Print_Options = New Print_Options

    Private Sub Polar_Define_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Reused as the counter for every fill loop below.
        Dim intIndex As Short = 1
        ' Builds the label from Form1.theta, so the angle axis caption follows that shared value.
        lblThetaAxis.Text = Form1.theta & " - axis"
        txtGraphTitle.Text = ""


        cbo_DegreesRadians.Items.Clear()
        cbo_DegreesRadians.Items.Add("  Don't Show")
        cbo_DegreesRadians.Items.Add("  Degrees")
        cbo_DegreesRadians.Items.Add("  Radians")
        cbo_DegreesRadians.EndUpdate()
        cbo_DegreesRadians.SelectedIndex = 0


        qAxisShow = 0

        ' Item 0 is a " Select" placeholder, so index i holds i inches, up to MAXINCHES; no
        ' default is selected here, and Create Graph falls back to index 4.
        cboGraphSize.Items.Clear()
        cboGraphSize.Items.Add(" Select")
        For intIndex = 1 To MAXINCHES
            cboGraphSize.Items.Add("     " & intIndex.ToString)
        Next
        ' Single digits get five spaces of padding and two-digit values three, so the numbers line
        ' up. Index 1..4 holds 6..9 and index 5..13 holds 10..18, so the default index 9 is 14 pt.
        cboTitleFont.Items.Clear()
        cboTitleFont.Items.Add(" Select")
        For intIndex = 6 To 9
            cboTitleFont.Items.Add("     " & intIndex.ToString)
        Next
        For intIndex = 10 To 18
            cboTitleFont.Items.Add("   " & intIndex.ToString)
        Next
        cboTitleFont.SelectedIndex = 9
        cboAxisFont.Items.Clear()
        cboAxisFont.Items.Add(" Select")
        For intIndex = 6 To 9
            cboAxisFont.Items.Add("     " & intIndex.ToString)
        Next
        For intIndex = 10 To 18
            cboAxisFont.Items.Add("   " & intIndex.ToString)
        Next
        ' Index 5 in the same layout is 10 pt.
        cboAxisFont.SelectedIndex = 5
        ' This list stops at 10 pt, so index 1..5 holds 6..10 and the default index 3 is 8 pt.
        cboNumberFont.Items.Clear()
        cboNumberFont.Items.Add(" Select")
        For intIndex = 6 To 9
            cboNumberFont.Items.Add("     " & intIndex.ToString)
        Next
        For intIndex = 10 To 10
            cboNumberFont.Items.Add("   " & intIndex.ToString)
        Next
        cboNumberFont.SelectedIndex = 3
        ' In the three width lists index i holds i, so the defaults give a border of 2, an axis of
        ' 2 and grid lines of 1.
        cboBorderWidth.Items.Clear()
        cboBorderWidth.Items.Add(" Select")
        For intIndex = 1 To 5
            cboBorderWidth.Items.Add("     " & intIndex.ToString)
        Next
        cboBorderWidth.SelectedIndex = 2
        cboAxisWidth.Items.Clear()
        cboAxisWidth.Items.Add(" Select")
        For intIndex = 1 To 5
            cboAxisWidth.Items.Add("     " & intIndex.ToString)
        Next
        cboAxisWidth.SelectedIndex = 2
        cboGridLineWidth.Items.Clear()
        cboGridLineWidth.Items.Add(" Select")
        For intIndex = 1 To 5
            cboGridLineWidth.Items.Add("     " & intIndex.ToString)
        Next
        cboGridLineWidth.SelectedIndex = 1


        ' Setting Checked raises the CheckedChanged handlers, which set iShowDetail and
        ' iShowNumbers to 0.
        radShowErrorCheckNo.Checked = True
        radNumbersNo.Checked = True

        ' Puts initial focus on the close button rather than on an input field.
        btnCloseForm.Select()

    End Sub

    Private Sub btnCreateGraph_Click(sender As System.Object, e As System.EventArgs) Handles btnCreateGraph.Click

        Dim ErrPtr As Exception
        Dim ErrResponse As DialogResult

        'start retrieving and testing form information
        Try
            ' Implicit conversions from the text boxes; an empty or non-numeric entry throws here
            ' and skips every later assignment.
            rMin = txtMinR.Text
            rMax = txtMaxR.Text
            qAxisShow = cbo_DegreesRadians.SelectedIndex
            rMajorGridInt = txtN_MajorR.Text
            rMinorGridInt = txtN_MinorR.Text
            qMajorGridInt = txtN_MajorY.Text
            qMinorGridInt = txtN_MinorY.Text
            ' Computed in Short arithmetic before the range checks. A large product such as 4 ×
            ' 200 × 50 = 40000 exceeds the Short range, throws an overflow and lands in the
            ' generic error message.
            qTotalIntervals = 4 * qMajorGridInt * qMinorGridInt

            If txtGraphTitle.Text = "" Then
                graphTitle = ""
            Else
                graphTitle = txtGraphTitle.Text
            End If

            ' An unselected list is set to index 4, which also updates the visible selection, so
            ' inchSize becomes 4 inches.
            If Not cboGraphSize.SelectedIndex > 0 Then cboGraphSize.SelectedIndex = 4
            inchSize = cboGraphSize.SelectedItem

            ' The same fallback pattern applies to each list below. The number font falls back to
            ' index 1, which is 6 pt, while the load default is index 3.
            If Not cboTitleFont.SelectedIndex > 0 Then cboTitleFont.SelectedIndex = 9
            titleFontSize = cboTitleFont.SelectedItem
            If Not cboAxisFont.SelectedIndex > 0 Then cboAxisFont.SelectedIndex = 5
            axisFontSize = cboAxisFont.SelectedItem
            If Not cboNumberFont.SelectedIndex > 0 Then cboNumberFont.SelectedIndex = 1
            numberFontSize = cboNumberFont.SelectedItem
            If Not cboBorderWidth.SelectedIndex > 0 Then cboBorderWidth.SelectedIndex = 2
            borderWidth = cboBorderWidth.SelectedItem
            If Not cboAxisWidth.SelectedIndex > 0 Then cboAxisWidth.SelectedIndex = 2
            axisWidth = cboAxisWidth.SelectedItem
            If Not cboGridLineWidth.SelectedIndex > 0 Then cboGridLineWidth.SelectedIndex = 1
            gridLineWidth = cboGridLineWidth.SelectedItem

        Catch ErrPtr
            ' The message covers any failed conversion without naming the field, and the exit
            ' leaves the shared fields partly updated.
            ErrResponse = MessageBox.Show("There is a problem with the input information.  Please review your entries and adjust as necessary.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        'ERROR CHECKING area

        'verify the correct data entry for the r-axis
        If Int(rMin) - rMin <> 0.0 Then
            ' Int rounds toward negative infinity, so 2.5 gives 2 and −3.5 gives −4. Either
            ' nonzero difference rejects the entry, while whole negative values pass.
            ErrResponse = MessageBox.Show("The minimum value of ""x"" is not an integer.  Please enter an integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMinR.Select()
            Exit Sub
        End If
        If Int(rMax) - rMax <> 0.0 Then
            ErrResponse = MessageBox.Show("The maximum value of ""x"" is not an integer.  Please enter an integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMaxR.Select()
            Exit Sub
        End If
        ' Only rMax must be positive; rMin may be zero or negative.
        If rMax <= 0.0 Then
            ErrResponse = MessageBox.Show("The value of ""x"" must be positive.  Please enter a positive integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtMaxR.Select()
            Exit Sub
        End If

        If Int(rMajorGridInt) - rMajorGridInt <> 0 Then
            ErrResponse = MessageBox.Show("The number of major grid intervals on the x-axis is not an integer.  Please enter an integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MajorR.Select()
            Exit Sub
        End If
        If Int(rMinorGridInt) - rMinorGridInt <> 0 Then
            ErrResponse = MessageBox.Show("The number of minor grid intervals within each major grid interval on the x-axis is not an integer.  Please enter an integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MinorR.Select()
            Exit Sub
        End If
        If Int(qMajorGridInt) - qMajorGridInt <> 0 Then
            ErrResponse = MessageBox.Show("The number of major grid intervals on the y-axis is not an integer.  Please enter an integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MajorY.Select()
            Exit Sub
        End If
        If Int(qMinorGridInt) - qMinorGridInt <> 0 Then
            ErrResponse = MessageBox.Show("The number of minor grid intervals within each major grid interval on the y-axis is not an integer.  Please enter an integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MinorY.Select()
            Exit Sub
        End If

        'verify that major and minor grid intervals are positive for the r and angle axes
        If rMajorGridInt < 1 Then
            ' Writes "1" into the field as a suggested value, but the user must press Create Graph
            ' again for it to be used.
            ErrResponse = MessageBox.Show("The number of major grid intervals on the x-axis is less than 1.  Please enter a positive integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MajorR.Text = "1"
            txtN_MajorR.Select()
            Exit Sub
        End If
        If rMinorGridInt < 1 Then
            ErrResponse = MessageBox.Show("The number of minor grid intervals on the x-axis is less than 1.  Please enter a positive integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MinorR.Text = "1"
            txtN_MinorR.Select()
            Exit Sub
        End If
        If qMajorGridInt < 1 Then
            ErrResponse = MessageBox.Show("The number of major grid intervals on the y-axis is less than 1.  Please enter a positive integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MajorY.Text = "1"
            txtN_MajorY.Select()
            Exit Sub
        End If
        If qMinorGridInt < 1 Then
            ErrResponse = MessageBox.Show("The number of minor grid intervals on the y-axis is less than 1.  Please enter a positive integer value to proceed.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MinorY.Text = "1"
            txtN_MinorY.Select()
            Exit Sub
        End If


        'Verify that the grid intervals will work out
        If (rMax - rMin) Mod rMajorGridInt <> 0.0 Then
            ' Mod on the Double range requires it to split evenly into major intervals. For
            ' example, rMin 0 and rMax 10 with 4 intervals leaves 2 and is rejected, while 5
            ' intervals leaves 0 and passes, giving 2 units per interval.
            ErrResponse = MessageBox.Show("In order for the App to show meaningful grid lines, the distance between the minimum and maximum values of ""r"", currently " & FormatRounded(rMax - rMin, 0) & ", must be a multiple of the number of x-axis major grid intervals, currently " & FormatRounded(rMajorGridInt, 0) & ".  Please adjust your inputs accordingly.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MajorR.Select()
            Exit Sub
        End If
        ' For example, 12 major and 10 minor give 4 × 12 × 10 = 480, which is rejected. Resetting
        ' the minor count to 1 would give 48 on the next attempt.
        If qTotalIntervals > MAXQINTERVALS Then
            ErrResponse = MessageBox.Show("The number of angle grid intervals on the graph is greater than " & MAXQINTERVALS & ".  This will make for a very ugly graph.  Please adjust the angle interval inputs to reduce the total number of angle grid intervals.", "Ugly Graph Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtN_MinorY.Text = "1"
            txtN_MinorY.Select()
            Exit Sub
        End If

        'send user to figures form
        frmPolar_Show.ShowDialog()

    End Sub

    ''' <summary>
    ''' Each of these four handlers sets its flag whenever that button's Checked state changes,
    ''' without reading whether it became checked or unchecked.
    ''' </summary>
    Private Sub radShowErrorCheckYes_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radShowErrorCheckYes.CheckedChanged
        iShowDetail = 1
    End Sub

    Private Sub radShowErrorCheckNo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radShowErrorCheckNo.CheckedChanged
        iShowDetail = 0
    End Sub

    Private Sub radNumbersYes_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radNumbersYes.CheckedChanged
        iShowNumbers = 1
    End Sub

    Private Sub radNumbersNo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radNumbersNo.CheckedChanged
        iShowNumbers = 0
    End Sub

    ''' <summary>
    ''' Double-clicking a text box clears it for quick re-entry; the handlers below do the same for
    ''' the numeric fields.
    ''' </summary>
    Private Sub txtGraphTitle_DoubleClick(sender As Object, e As System.EventArgs) Handles txtGraphTitle.DoubleClick
        txtGraphTitle.Text = ""
    End Sub

    Private Sub txtMinR_DoubleClick(sender As Object, e As System.EventArgs) Handles txtMinR.DoubleClick
        txtMinR.Text = ""
    End Sub

    Private Sub txtMaxR_DoubleClick(sender As Object, e As System.EventArgs) Handles txtMaxR.DoubleClick
        txtMaxR.Text = ""
    End Sub

    Private Sub txtN_MajorR_DoubleClick(sender As Object, e As System.EventArgs) Handles txtN_MajorR.DoubleClick
        txtN_MajorR.Text = ""
    End Sub

    Private Sub txtN_MinorR_DoubleClick(sender As Object, e As System.EventArgs) Handles txtN_MinorR.DoubleClick
        txtN_MinorR.Text = ""
    End Sub

    Private Sub txtN_MajorY_DoubleClick(sender As Object, e As System.EventArgs) Handles txtN_MajorY.DoubleClick
        txtN_MajorY.Text = ""
    End Sub

    Private Sub txtN_MinorY_DoubleClick(sender As Object, e As System.EventArgs) Handles txtN_MinorY.DoubleClick
        txtN_MinorY.Text = ""
    End Sub

    Private Sub btnCloseForm_Click(sender As System.Object, e As System.EventArgs) Handles btnCloseForm.Click

        ' Asks for confirmation using the form's own caption before closing.
        Dim ErrResponse As DialogResult = MessageBox.Show("Do you want to close """ & Me.Text & """?", "Close", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If ErrResponse = DialogResult.Yes Then
            Me.Close()
        End If


    End Sub

    Private Sub btnPrintOptions_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintOptions.Click

        ' The dialog is modal, so the copies below run only after it closes, and they run however
        ' it was dismissed.
        frmPrint_Options.ShowDialog()

        printDevice = Form1.printDevice
        printOrientation = Form1.printOrientation
        marginLeft = Form1.marginLeft
        marginRight = Form1.marginRight
        marginTop = Form1.marginTop
        marginBottom = Form1.marginBottom

    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click

        ' Passes this form itself to the shared print routine.
        Call NumberFormatting.Print(Me)

    End Sub

    Private Sub cbo_DegreesRadians_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbo_DegreesRadians.SelectedIndexChanged
        ' Keeps qAxisShow in step with the list; Create Graph also reads the index again before
        ' validation.
        qAxisShow = cbo_DegreesRadians.SelectedIndex
    End Sub
End Class
