''' <summary>
''' Dialog for the print device, orientation and margins. It shows Form1's Shared print settings
''' each time it opens, and OK writes the choice back to them.
''' </summary>
Public Class Print_Options

    Private Sub Print_Options_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' Each caller reuses its dialog, so the fields are read on every showing, not only at Load.
        If Not Me.Visible Then Exit Sub
        radPrinter.Checked = (Form1.printDevice = Printing.printDevice.printer)
        radPreview.Checked = (Form1.printDevice = Printing.printDevice.preview)
        radFile.Checked = (Form1.printDevice = Printing.printDevice.file)
        radPortrait.Checked = (Form1.printOrientation = Printing.printOrientation.portrait)
        radLandscape.Checked = (Form1.printOrientation = Printing.printOrientation.landscape)
        txtMarginLeft.Text = CStr(Form1.marginLeft)
        txtMarginRight.Text = CStr(Form1.marginRight)
        txtMarginTop.Text = CStr(Form1.marginTop)
        txtMarginBottom.Text = CStr(Form1.marginBottom)
        btnOK.Select()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim left, right, top, bottom As Single

        ' All four margins are parsed before anything is stored, so a bad entry changes nothing.
        Try
            left = CSng(txtMarginLeft.Text)
            right = CSng(txtMarginRight.Text)
            top = CSng(txtMarginTop.Text)
            bottom = CSng(txtMarginBottom.Text)
        Catch ex As Exception
            Dim result As DialogResult = MessageBox.Show("There is a problem with the input information.  Please review your entries and adjust as necessary.", "Data Entry Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        If radPrinter.Checked Then Form1.printDevice = Printing.printDevice.printer
        If radPreview.Checked Then Form1.printDevice = Printing.printDevice.preview
        If radFile.Checked Then Form1.printDevice = Printing.printDevice.file
        If radPortrait.Checked Then Form1.printOrientation = Printing.printOrientation.portrait
        If radLandscape.Checked Then Form1.printOrientation = Printing.printOrientation.landscape
        Form1.marginLeft = left
        Form1.marginRight = right
        Form1.marginTop = top
        Form1.marginBottom = bottom
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
