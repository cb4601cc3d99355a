''' <summary>
''' Checks that double-clicking any visible text box in either define dialog empties it.
''' OnDoubleClick is protected on Control, so it is called by reflection to raise the event. The
''' recursive walk reaches boxes nested in containers, not only those placed directly on the form.
''' </summary>
Public Class EntryBoxTests

    <Fact>
    Public Sub DoubleClickEmptiesEveryEntryBoxOfBothDialogs()
        Dim doubleClick = GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Using main As New Form1
            For Each define As Form In {main.frmCartesian_Define, main.frmPolar_Define}
                define.Show()
                Dim boxes As New List(Of TextBox)
                Dim gather As Action(Of Control) =
                    Sub(parent)
                        For Each child As Control In parent.Controls
                            If TypeOf child Is TextBox AndAlso child.Visible Then boxes.Add(DirectCast(child, TextBox))
                            gather(child)
                        Next
                    End Sub
                gather(define)
                ' At least seven boxes must be found, so the test cannot pass by finding none.
                Assert.True(boxes.Count >= 7)
                For Each box In boxes
                    box.Text = "12"
                    doubleClick.Invoke(box, {EventArgs.Empty})
                    Assert.True(box.Text = "", box.Name & " in " & define.Text)
                Next
            Next
        End Using
    End Sub

End Class
