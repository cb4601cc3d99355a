Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Threading

''' <summary>
''' Print on a graph window, with the printer stand-in (stubs/pdf-printer.sh) as default printer:
''' it writes each printed page to a PDF file under $HOME/PDF.
''' </summary>
Public Class PrintTests
    Implements IDisposable

    ''' <summary>
    ''' The folder where each printed page appears as a PDF.
    ''' </summary>
    Private ReadOnly pdfFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The printer test switches to portrait, so orientation is reset along with the device.
        Form1.printDevice = Form1.DEFAULT_PRINT_DEVICE
        Form1.printOrientation = Form1.DEFAULT_PRINT_ORIENTATION
    End Sub

    ''' <summary>Creates the default Cartesian graph, clicks Print on its window, then closes it.</summary>
    Private Function PrintGraphWindow(ByVal ParamArray answers() As Action(Of Form)) As List(Of Ui.Seen)
        ' The first answer prints and closes the graph window; any further answers handle windows
        ' that Print opens.
        Dim printAndClose As Action(Of Form) =
            Sub(window)
                DirectCast(window, Cartesian_Show).btnPrint.PerformClick()
                window.Close()
            End Sub
        Dim seen As List(Of Ui.Seen) = Nothing
        Ui.WithDialog(Function(main) main.frmCartesian_Define,
            Sub(define) seen = Ui.Answering(Sub() define.btnCreateGraph.PerformClick(), {printAndClose}.Concat(answers).ToArray()))
        Return seen
    End Function

    Private Function PdfFiles() As String()
        ' Creating the folder first keeps GetFiles from throwing when nothing has printed yet; it
        ' does nothing if the folder exists.
        Directory.CreateDirectory(pdfFolder)
        Return Directory.GetFiles(pdfFolder, "*.pdf")
    End Function

    ''' <summary>Waits for the one new PDF that the action prints and returns its page size.</summary>
    Private Function PrintedPage(ByVal action As Action) As Size
        ' Files present before the action are excluded, so only the new page is read.
        Dim before = PdfFiles()
        action()
        ' 150 tries 200 ms apart wait up to 30 seconds.
        For attempt As Integer = 1 To 150
            For Each pdf In PdfFiles().Except(before)
                ' The MediaBox holds the page width and height in PDF points. A file still being
                ' written may not match yet, so the loop tries again.
                Dim box = Regex.Match(File.ReadAllText(pdf), "/MediaBox\s*\[\s*0 0 (\d+) (\d+)\s*\]")
                If box.Success Then Return New Size(CInt(box.Groups(1).Value), CInt(box.Groups(2).Value))
            Next
            Thread.Sleep(200)
        Next
        Throw New TimeoutException("No PDF was printed.")
    End Function

    <Fact>
    Public Sub PrinterPrintsAPageInTheChosenOrientation()
        Form1.printDevice = Printing.printDevice.printer
        ' The default orientation is landscape, so the first page must be wider than it is tall.
        Dim landscape = PrintedPage(Sub() PrintGraphWindow())
        Assert.True(landscape.Width > landscape.Height)

        Form1.printOrientation = Printing.printOrientation.portrait
        Dim portrait = PrintedPage(Sub() PrintGraphWindow())
        Assert.True(portrait.Width < portrait.Height)
    End Sub

    <Fact>
    Public Sub PreviewShowsTheLandscapePage()
        Form1.printDevice = Printing.printDevice.preview
        Dim page As Rectangle
        Dim seen = PrintGraphWindow(
            Sub(window)
                ' The preview is given an upright page of the turned paper size, so its bounds are
                ' still wider than tall.
                page = DirectCast(window, PrintPreviewDialog).Document.DefaultPageSettings.Bounds
                window.Close()
            End Sub)

        ' Two records: the graph window and the preview.
        Assert.Equal(2, seen.Count)
        Assert.True(page.Width > page.Height)
    End Sub

    <Fact>
    Public Sub FileShowsTheMessageAndPrintsNothing()
        Form1.printDevice = Printing.printDevice.file
        Dim before = PdfFiles()
        Dim seen = PrintGraphWindow(Ui.Reply(DialogResult.OK))

        ' seen(1) is the message that follows the graph window.
        Assert.StartsWith("Print to file option is not currently active.", seen(1).Message)
        ' Waits so any print job has time to appear before checking that none did.
        Thread.Sleep(2000)
        Assert.Empty(PdfFiles().Except(before))
    End Sub

End Class
