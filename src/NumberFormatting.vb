''' <summary>
''' Converts doubles into display strings and sends a form to the printer. Most formatting goes
''' through the module's own Round, which scales by a power of ten before rounding; the format
''' helpers then apply a digit pattern to the rounded value. WriteFraction combines Round,
''' FormatRounded and the two constants to search for the smallest denominator that turns a decimal
''' into a fraction. Print reads its device, orientation and margin settings from Form1 and applies
''' them before printing.
''' </summary>
Module NumberFormatting
    '>>>>>>>>>>>>>>>>>>>>>>>>
    '
    'NumberFormatting is a collection of frequently used functions
    '
    '>>>>>>>>>>>>>>>>>>>>>>>>
    Public Const MAXINDEX As Long = 1000000
    ''' <summary>
    ''' SMALLTOLERANCE is how close i times the value must be to a whole number for i to be accepted
    ''' as the denominator. MAXINDEX is the largest denominator tried.
    ''' </summary>
    Public Const SMALLTOLERANCE As Double = 0.0000005

#Region "BEGIN_Fraction_Writing_Output"
    ''' <summary>
    ''' Tries denominators 1, 2, 3 and so on until i times the value is nearly whole. For 0.75 the
    ''' products are 0.75, 1.5 and 2.25, then 3 at i = 4, so both outputs are "3/4". If no
    ''' denominator up to MAXINDEX fits, the numerator stays 0 and both outputs are "0".
    ''' </summary>
    Public Sub WriteFraction(ByVal inputValue As Double, ByRef fractionString As String, ByRef mixedNumberString As String)
        Dim nInteger As Long
        Dim nNumerator As Long
        Dim nDenominator As Long

        nDenominator = 1
        Dim i As Integer = 1

        Do
            If Math.Abs(i * inputValue - Round(i * inputValue, 0)) < SMALLTOLERANCE Then
                '' Set denominator to smallest valid, and set the numerator.
                nDenominator = i
                nNumerator = Round(i * inputValue, 0)
                Exit Do
            End If
            '' Increase the trial denominator by 1
            i += 1
        Loop While i <= MAXINDEX

        If (nDenominator = 1) Then
            fractionString = FormatRounded(nNumerator, 0)
        Else
            fractionString = FormatRounded(nNumerator, 0) & "/" & FormatRounded(nDenominator, 0)
        End If

        If nDenominator = 1 Then
            mixedNumberString = FormatRounded(nNumerator, 0)
        Else
            ' The \ operator truncates toward zero. For -2.5 the fraction is -5/2, so the whole
            ' part is -2 and the remainder is -1. Abs on the next branch then gives "-2 1/2". For
            ' -0.5 the whole part is 0, so the sign stays on the numerator: "-1/2".
            nInteger = nNumerator \ nDenominator
            nNumerator = nNumerator - nInteger * nDenominator

            If nInteger = 0 Then
                mixedNumberString = FormatRounded(nNumerator, 0) & "/" & FormatRounded(nDenominator, 0)
            Else
                mixedNumberString = FormatRounded(nInteger, 0) & " " & FormatRounded(Math.Abs(nNumerator), 0) & "/" & FormatRounded(nDenominator, 0)
            End If
        End If
    End Sub
#End Region

#Region "BEGIN_Integer_Writing_Output"
    '' DISPLAY EACH INTEGER W/O pre-pending zeros
    Public Function Spaced_6_Integer(ByVal num As Long) As String
        ' Adds spaces for each threshold the value falls below, then applies digit grouping. For
        ' 5, every test passes, giving 11 spaces before "5". For 1234, only the first two tests
        ' pass, giving 4 spaces before "1,234".
        Dim nextStr As String = ""
        If num < 100000 Then nextStr &= "  "
        If num < 10000 Then nextStr &= "  "
        If num < 1000 Then nextStr &= "   "
        If num < 100 Then nextStr &= "  "
        If num < 10 Then nextStr &= "  "
        nextStr &= Format(num, "#,##0")
        Return nextStr
    End Function
#End Region

#Region "BEGIN_Printing"
    Public Sub Print(ByVal printForm As Form)
        Dim myPrint As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
        myPrint = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
        myPrint.Form = printForm

        ''[ printDevice ]
        Select Case Form1.printDevice
            Case Printing.printDevice.printer
                myPrint.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
            Case Printing.printDevice.preview
                myPrint.PrintAction = System.Drawing.Printing.PrintAction.PrintToPreview
            Case Printing.printDevice.file
                MessageBox.Show("Print to file option is not currently active.  Please select another option.", _
                              "Non-Numerical parameter", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
        End Select

        ''[ printOrientation ]
        Select Case Form1.printOrientation
            Case Printing.printOrientation.portrait
                myPrint.PrinterSettings.DefaultPageSettings.Landscape = False
            Case Printing.printOrientation.landscape
                myPrint.PrinterSettings.DefaultPageSettings.Landscape = True
        End Select

        ''[ printMargin top, bottom, left, right ]
        myPrint.PrinterSettings.DefaultPageSettings.Margins.Left = Form1.marginLeft * 100
        myPrint.PrinterSettings.DefaultPageSettings.Margins.Right = Form1.marginRight * 100
        myPrint.PrinterSettings.DefaultPageSettings.Margins.Top = Form1.marginTop * 100
        myPrint.PrinterSettings.DefaultPageSettings.Margins.Bottom = Form1.marginBottom * 100

        ''[ Print ]
        myPrint.Print()

    End Sub
#End Region


#Region "BEGIN_Number_Writing_Output"
    ''' <summary>
    ''' Scales by 10^nDecimals, rounds to a whole number and scales back. Math.Round rounds halves
    ''' to the even neighbour, so Round(2.5, 0) gives 2 and Round(3.5, 0) gives 4.
    ''' </summary>
    Public Function Round(ByVal myNum As Double, ByVal nDecimals As Short)
        Round = Math.Round(myNum * 10 ^ nDecimals) / 10 ^ nDecimals
    End Function
    Public Function FormatPercent(ByVal x As Double) As String
        ' A fraction becomes a percent with one decimal: 0.1234 becomes 12.34, then 12.3, shown as
        ' "12.3 %".
        FormatPercent = Format(Round(x * 100, 1), "##0.0") & " %"
    End Function
    ''' <summary>
    ''' The "#" places drop trailing zeros, so FormatRounded(1234.5, 2) gives "1,234.5". Any n
    ''' outside 0 to 6 falls back to four places.
    ''' </summary>
    Public Function FormatRounded(ByVal x As Double, ByVal n As Short) As String
        '' THIS IS GOOD FOR POINT COORDINATES, LENGHTS, ETC.
        FormatRounded = ""
        Select Case n
            Case 0 : FormatRounded = Format(Round(x, 0), "#,##0")
            Case 1 : FormatRounded = Format(Round(x, 1), "#,##0.#")
            Case 2 : FormatRounded = Format(Round(x, 2), "#,##0.##")
            Case 3 : FormatRounded = Format(Round(x, 3), "#,##0.###")
            Case 4 : FormatRounded = Format(Round(x, 4), "#,##0.####")
            Case 5 : FormatRounded = Format(Round(x, 5), "#,##0.#####")
            Case 6 : FormatRounded = Format(Round(x, 6), "#,##0.######")
            Case Else : FormatRounded = Format(Round(x, 4), "#,##0.####")
        End Select
    End Function

    ''' <summary>
    ''' The "0" places keep trailing zeros, so FormatRoundedFixed(1234.5, 2) gives "1,234.50". An n
    ''' outside 0 to 6 gives four places.
    ''' </summary>
    Public Function FormatRoundedFixed(ByVal x As Double, ByVal n As Short) As String
        '' THIS IS GOOD FOR POINT COORDINATES, LENGHTS, ETC.
        FormatRoundedFixed = ""
        Select Case n
            Case 0 : FormatRoundedFixed = Format(Round(x, 0), "#,##0")
            Case 1 : FormatRoundedFixed = Format(Round(x, 1), "#,##0.0")
            Case 2 : FormatRoundedFixed = Format(Round(x, 2), "#,##0.00")
            Case 3 : FormatRoundedFixed = Format(Round(x, 3), "#,##0.000")
            Case 4 : FormatRoundedFixed = Format(Round(x, 4), "#,##0.0000")
            Case 5 : FormatRoundedFixed = Format(Round(x, 5), "#,##0.00000")
            Case 6 : FormatRoundedFixed = Format(Round(x, 6), "#,##0.000000")
            Case Else : FormatRoundedFixed = Format(Round(x, 4), "#,##0.0000")
        End Select
    End Function
#End Region

    ''' <summary>
    ''' Only 6, 9 and 12 are handled; any other n returns an empty string.
    ''' </summary>
    Public Function RF_NoLeadingZero(ByVal x As Double, ByVal n As Short) As String
        RF_NoLeadingZero = ""
        Select Case n
            Case 6 : RF_NoLeadingZero = RF6_NoLeadingZero(x)
            Case 9 : RF_NoLeadingZero = RF9_NoLeadingZero(x)
            Case 12 : RF_NoLeadingZero = RF12_NoLeadingZero(x)
        End Select
        Exit Function
    End Function

#Region "Nano"
    Public Function RF6_NoLeadingZero(ByVal x As Double)
        ' "#,###" prints no zero before the point, so 0.5 becomes ".500 000". The spaces in the
        ' pattern are literal and split the decimals into groups of three.
        RF6_NoLeadingZero = Format(Round(x, 6), "#,###.000 000")
    End Function
    Public Function RF9_NoLeadingZero(ByVal x As Double) As String
        RF9_NoLeadingZero = Format(Round(x, 9), "#,###.000 000 000")
    End Function
    Public Function RF12_NoLeadingZero(ByVal x As Double) As String
        RF12_NoLeadingZero = Format(Round(x, 12), "#,###.000 000 000 000")
    End Function
#End Region
End Module
