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
        ''' Draws the form into an image, which raises its Paint handlers, and prints that image
        ''' inside the margins of PrinterSettings.DefaultPageSettings, scaled down where it does not
        ''' fit. PrintToPreview shows the page in a print preview dialog; any other action prints.
        ''' </summary>
        Public Sub Print()
            Using picture As New Bitmap(Form.Width, Form.Height)
                Form.DrawToBitmap(picture, New Rectangle(0, 0, picture.Width, picture.Height))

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

    End Class

End Namespace
