Imports System.Reflection

''' <summary>
''' Answers the modal windows that an action opens, as a user would: each window that appears is
''' recorded and handed to the next answer in turn.
''' </summary>
Friend Module Ui

    Public Class Seen
        Public Caption As String
        Public Message As String
    End Class

    ''' <summary>
    ''' Runs the action; every modal window it opens gets the next answer. A window left without
    ''' an answer is cancelled, and the list of windows tells the test what happened. An answer
    ''' that throws closes its window, and the action's caller gets the exception.
    ''' </summary>
    Public Function Answering(ByVal action As Action, ByVal ParamArray answers() As Action(Of Form)) As List(Of Seen)
        Dim seen As New List(Of Seen)
        Dim failure As Exception = Nothing
        Dim handled As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Using ticker As New Timer With {.Interval = 50}
            AddHandler ticker.Tick,
                Sub()
                    For Each window As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If handled.Contains(window) OrElse Not window.Visible OrElse Not window.Modal Then Continue For
                        handled.Add(window)
                        seen.Add(New Seen With {.Caption = window.Text, .Message = MessageOf(window)})
                        If seen.Count <= answers.Length Then
                            ' Posted, so an answer that opens another window does not hold up this tick.
                            Dim answer As Action(Of Form) = answers(seen.Count - 1)
                            window.BeginInvoke(
                                Sub()
                                    Try
                                        answer(window)
                                    Catch ex As Exception
                                        failure = ex
                                        window.Close()
                                    End Try
                                End Sub)
                        Else
                            window.DialogResult = DialogResult.Cancel
                        End If
                    Next
                End Sub
            ticker.Start()
            action()
        End Using
        If failure IsNot Nothing Then Throw New Exception("An answer failed.", failure)
        Return seen
    End Function

    ''' <summary>Runs a test on a define dialog that Form1 holds, shown as a user sees it.</summary>
    Public Sub WithDialog(Of T As Form)(ByVal pick As Func(Of Form1, T), ByVal test As Action(Of T))
        Using main As New Form1
            Dim dialog As T = pick(main)
            dialog.Show()
            test(dialog)
        End Using
    End Sub

    ''' <summary>
    ''' Sets up a define dialog, clicks its Create Graph and answers each window with OK, a graph
    ''' window by closing it. Returns the windows seen.
    ''' </summary>
    Public Function Create(ByVal createGraph As Button, ByVal setUp As Action) As List(Of Seen)
        setUp()
        Return Answering(Sub() createGraph.PerformClick(), Reply(DialogResult.OK), CloseIt)
    End Function

    ''' <summary>Answers a message box with the given button.</summary>
    Public Function Reply(ByVal button As DialogResult) As Action(Of Form)
        Return Sub(window) window.DialogResult = button
    End Function

    ''' <summary>
    ''' Answers a graph window: its picture, drawn by its Paint handler, goes to inspect with the
    ''' window, which is then closed.
    ''' </summary>
    Public Function OnWindow(Of T As Form)(ByVal inspect As Action(Of T, Bitmap)) As Action(Of Form)
        Return Sub(window)
                   Using picture As New Bitmap(window.ClientSize.Width, window.ClientSize.Height)
                       window.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
                       inspect(DirectCast(window, T), picture)
                   End Using
                   window.Close()
               End Sub
    End Function

    ''' <summary>Closes a window as its Close box would, without asking.</summary>
    Public ReadOnly CloseIt As Action(Of Form) = Sub(window) window.Close()

    ''' <summary>The text of a message box; Mono keeps it in a non-public property.</summary>
    Private Function MessageOf(ByVal window As Form) As String
        Dim text As PropertyInfo = window.GetType().GetProperty("UIAMessage", BindingFlags.Instance Or BindingFlags.NonPublic)
        If text Is Nothing Then Return ""
        Return CStr(text.GetValue(window))
    End Function

End Module
