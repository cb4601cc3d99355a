''' <summary>
''' Tests the start-up choice of main form and the main window's close button, which asks before
''' closing and closes only on Yes.
''' </summary>
Public Class MainWindowTests

    ''' <summary>Subclass that reaches the start file's protected choice of main form.</summary>
    Private Class Start
        Inherits GraphPaper.My.MyApplication
        ''' <summary>
        ''' OnCreateMainForm is protected, so this public wrapper calls it and returns the MainForm
        ''' it sets.
        ''' </summary>
        Public Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub StartOpensGraphDesignerWithThisYearsCopyright()
        Using main As Form = New Start().CreateMainForm()
            main.Show()
            Assert.IsType(Of Form1)(main)
            Assert.Equal("Graph Designer", main.Text)
            Assert.Equal("Copyright 2011-" & Now.Year & ", Springfield", DirectCast(main, Form1).lblCopyright.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CloseAsksAndOnlyYesCloses()
        Using main As New Form1
            main.Show()
            Dim seen = Ui.Answering(Sub() main.btnCloseForm.PerformClick(), Ui.Reply(DialogResult.No))
            Assert.Equal("Do you want to close ""Graph Designer""?", seen.Single().Message)
            Assert.True(main.Visible)

            Ui.Answering(Sub() main.btnCloseForm.PerformClick(), Ui.Reply(DialogResult.Yes))
            ' Yes does more than hide the window: it is disposed.
            Assert.True(main.IsDisposed)
        End Using
    End Sub

End Class
