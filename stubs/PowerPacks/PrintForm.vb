' Stand-in for PowerPacks' PrintForm (Microsoft.VisualBasic.PowerPacks.Printing.PrintForm), with
' only the members that NumberFormatting.Print uses. It prints a picture of the form through
' System.Drawing.Printing.
Imports System.Drawing.Printing

Namespace Printing

    Public Class PrintForm

        Public Property Form As Form
        Public Property PrintAction As PrintAction = PrintAction.PrintToPrinter
        Public Property PrinterSettings As New PrinterSettings

        ''' <summary>
        ''' Draws the form's client area into an image, which raises its Paint handlers, and prints
        ''' that image inside the margins of PrinterSettings.DefaultPageSettings, scaled down where it
        ''' does not fit. PrintToPreview shows the page in a print preview dialog; any other action
        ''' prints it.
        ''' </summary>
        Public Sub Print()
            Using picture As New Bitmap(Form.ClientSize.Width, Form.ClientSize.Height)
                Draw(Form, picture, Point.Empty)

                Using document As New PrintDocument
                    document.PrinterSettings = PrinterSettings
                    document.DefaultPageSettings = PrinterSettings.DefaultPageSettings
                    AddHandler document.PrintPage,
                        Sub(sender As Object, e As PrintPageEventArgs)
                            Dim area As Rectangle = e.MarginBounds
                            Dim scale As Single = Math.Min(1.0F, Math.Min(area.Width / picture.Width, area.Height / picture.Height))
                            e.Graphics.DrawImage(picture, area.Left, area.Top, picture.Width * scale, picture.Height * scale)
                        End Sub

                    If PrintAction = PrintAction.PrintToPreview Then
                        ' Mono's preview draws every page upright, so a landscape page is given to it
                        ' as an upright page of the turned paper size.
                        Dim page As PageSettings = CType(document.DefaultPageSettings.Clone(), PageSettings)
                        If page.Landscape Then
                            page.PaperSize = New PaperSize(page.PaperSize.PaperName, page.PaperSize.Height, page.PaperSize.Width)
                            page.Landscape = False
                            document.DefaultPageSettings = page
                        End If
                        Using preview As New PrintPreviewDialog
                            preview.Document = document
                            preview.ShowDialog()
                        End Using
                    Else
                        document.Print()
                    End If
                End Using
            End Using
        End Sub

        ''' <summary>
        ''' Draws the control at origin in the picture, then its visible child controls over it, back
        ''' to front: Mono's DrawToBitmap draws the control alone.
        ''' </summary>
        Private Sub Draw(ByVal control As Control, ByVal picture As Bitmap, ByVal origin As Point)
            control.DrawToBitmap(picture, New Rectangle(origin, control.Size))
            For i As Integer = control.Controls.Count - 1 To 0 Step -1
                Dim child As Control = control.Controls(i)
                If child.Visible Then Draw(child, picture, New Point(origin.X + child.Left, origin.Y + child.Top))
            Next
        End Sub

    End Class

End Namespace
