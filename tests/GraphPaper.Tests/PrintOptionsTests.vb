''' <summary>
''' Tests the Print Options dialog opened from a define dialog. It must show Form1's Shared print
''' settings, write them back only on a valid OK, and leave the define dialogs seeing the same
''' values. Because the values are Shared they outlive each test, so Dispose restores the ones these
''' tests change.
''' </summary>
Public Class PrintOptionsTests
    Implements IDisposable

    ''' <summary>Print settings are Shared, so each test puts back the defaults.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' The right and bottom margins are not changed by these tests, so they are not reset.
        Form1.printDevice = Form1.DEFAULT_PRINT_DEVICE
        Form1.printOrientation = Form1.DEFAULT_PRINT_ORIENTATION
        Form1.marginLeft = Form1.DEFAULT_MARGIN_LEFT
        Form1.marginTop = Form1.DEFAULT_MARGIN_TOP
    End Sub

    <Fact>
    Public Sub ChoiceReachesForm1AndTheDefineDialog()
        Ui.WithDialog(Function(main) main.frmCartesian_Define,
            Sub(define)
                Dim shown As Print_Options = Nothing
                Dim seen = Ui.Answering(Sub() define.btnPrintOptions.PerformClick(),
                    Sub(window)
                        shown = DirectCast(window, Print_Options)
                        ' The defaults are preview, landscape and a top margin of 0.3.
                        Assert.True(shown.radPreview.Checked And shown.radLandscape.Checked)
                        Assert.Equal("0.3", shown.txtMarginTop.Text)
                        shown.radPrinter.Checked = True
                        shown.radPortrait.Checked = True
                        shown.txtMarginLeft.Text = "0.5"
                        shown.btnOK.PerformClick()
                    End Sub)

                Assert.Equal("Print Options", seen.Single().Caption)
                ' The define dialog keeps one Print_Options, so the settings are read again on
                ' each showing.
                Assert.Same(define.frmPrint_Options, shown)
                Assert.Equal(CShort(Printing.printDevice.printer), Form1.printDevice)
                Assert.Equal(CShort(Printing.printOrientation.portrait), Form1.printOrientation)
                Assert.Equal(0.5F, Form1.marginLeft)
                ' After OK the define dialog's Shared print values match Form1's.
                Assert.Equal(CShort(Printing.printDevice.printer), Cartesian_Define.printDevice)
                Assert.Equal(CShort(Printing.printOrientation.portrait), Cartesian_Define.printOrientation)
                Assert.Equal(0.5F, Cartesian_Define.marginLeft)
            End Sub)
    End Sub

    <Fact>
    Public Sub MarginThatIsNotANumberIsRefused()
        Ui.WithDialog(Function(main) main.frmPolar_Define,
            Sub(define)
                ' Set before the dialog opens, to show that it reads the margin when shown.
                Form1.marginLeft = 0.7F
                Dim seen = Ui.Answering(Sub() define.btnPrintOptions.PerformClick(),
                    Sub(window)
                        Dim options = DirectCast(window, Print_Options)
                        Assert.Equal("0.7", options.txtMarginLeft.Text)
                        options.radFile.Checked = True
                        ' "1/2" fails CSng, so OK stores nothing, not even the File choice.
                        options.txtMarginTop.Text = "1/2"
                        options.btnOK.PerformClick()
                        options.btnCancel.PerformClick()
                    End Sub,
                    Ui.Reply(DialogResult.OK))

                ' seen(0) is the options window and seen(1) the error box answered OK.
                Assert.Equal("Data Entry Error", seen(1).Caption)
                Assert.StartsWith("There is a problem with the input information.", seen(1).Message)
                Assert.Equal(Form1.DEFAULT_PRINT_DEVICE, Form1.printDevice)
                Assert.Equal(Form1.DEFAULT_MARGIN_TOP, Form1.marginTop)
                Assert.Equal(Form1.DEFAULT_PRINT_DEVICE, Polar_Define.printDevice)
                ' The margin set at the start survives the refused entry.
                Assert.Equal(0.7F, Polar_Define.marginLeft)
            End Sub)
    End Sub

End Class
