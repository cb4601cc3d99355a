''' <summary>
''' Main menu form that opens the Cartesian and polar definition dialogs modally and asks for
''' confirmation before closing. It creates one instance of each dialog with the form. Its Public
''' Shared fields hold plot ranges, grid intervals, labels, font sizes, line widths and print
''' settings, which other forms can reach without an instance of this form.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' These dialogs are created once with this form, so each button click reopens the same
    ''' instance rather than a new one.
    ''' </summary>
    Public frmCartesian_Define As New Cartesian_Define
    Public frmPolar_Define As New Polar_Define
    Public frmPrint_Options As New Print_Options

    ''' <summary>
    ''' Each character is built by parsing a hexadecimal code point, converting it to a string and
    ''' taking its single character with CChar.
    ''' </summary>
    Public Shared theta As Char = CChar(Char.ConvertFromUtf32(Int32.Parse("03B8", System.Globalization.NumberStyles.HexNumber)))
    Public Shared pi As Char = CChar(Char.ConvertFromUtf32(Int32.Parse("03C0", System.Globalization.NumberStyles.HexNumber)))
    Public Shared degreeSign As Char = CChar(Char.ConvertFromUtf32(Int32.Parse("00B0", System.Globalization.NumberStyles.HexNumber)))

    Public Shared xMin As Double
    Public Shared xMax As Double
    Public Shared yMin As Double
    Public Shared yMax As Double
    Public Shared inchSize As Double
    Public Shared tempDbl As Double
    Public Shared xMajorGridInt As Double
    Public Shared xMinorGridInt As Double
    Public Shared yMajorGridInt As Double
    Public Shared yMinorGridInt As Double

    Public Shared graphTitle As String
    Public Shared xAxisText As String
    Public Shared yAxisText As String

    Public Shared titleFontSize As Short
    Public Shared axisFontSize As Short
    Public Shared numberFontSize As Short

    Public Shared borderWidth As Short
    Public Shared axisWidth As Short
    Public Shared gridLineWidth As Short

    ''' <summary>
    ''' Print settings start from their paired DEFAULT constants, and being Shared, hold one value
    ''' for the whole application.
    ''' </summary>
    Public Const DEFAULT_PRINT_DEVICE As Short = 1
    Public Shared printDevice As Short = DEFAULT_PRINT_DEVICE

    Public Const DEFAULT_PRINT_ORIENTATION As Short = 1
    Public Shared printOrientation As Short = DEFAULT_PRINT_ORIENTATION

    Public Const DEFAULT_MARGIN_LEFT As Single = 0.2
    Public Shared marginLeft As Single = DEFAULT_MARGIN_LEFT

    Public Const DEFAULT_MARGIN_RIGHT As Single = 0.2
    Public Shared marginRight As Single = DEFAULT_MARGIN_RIGHT

    Public Const DEFAULT_MARGIN_TOP As Single = 0.3
    Public Shared marginTop As Single = DEFAULT_MARGIN_TOP

    Public Const DEFAULT_MARGIN_BOTTOM As Single = 0.2
    Public Shared marginBottom As Single = DEFAULT_MARGIN_BOTTOM

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim currentYear As Short = Year(Now())
        lblCopyright.Text = "Copyright 2011-" & CStr(currentYear) & ", Springfield"

        ' Gives the close button focus, so pressing Enter or Space at startup triggers its
        ' confirmation prompt.
        btnCloseForm.Select()

    End Sub

    Private Sub btnCartesianGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCartesianGraph.Click

        ' ShowDialog blocks until the dialog closes, so this menu cannot be used meanwhile.
        frmCartesian_Define.ShowDialog()

    End Sub

    Private Sub btnPolarGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPolarGraph.Click

        frmPolar_Define.ShowDialog()

    End Sub

    Private Sub btnCloseForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseForm.Click
        ' Doubled quotes put literal quote marks around the form's title in the prompt; only Yes
        ' closes the form.
        Dim answer As DialogResult = MessageBox.Show(("Do you want to close """ & Me.Text & """?"), "Close", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If answer = System.Windows.Forms.DialogResult.Yes Then Me.Close()
    End Sub

End Class
'-----------------------------------------------------------------------------------------------------------------------
