Public Class DialogTests
    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub MessageBoxShowsItsTextAndRunsEachButtonsOwnCallback()
        Dim pressed As New List(Of Tuple(Of String, GenericMessageBoxSwift))
        Using box As New GenericMessageBoxSwift("Keep this account?", "Yes", "No",
                Sub(dialog) pressed.Add(Tuple.Create("first", dialog)),
                Sub(dialog) pressed.Add(Tuple.Create("second", dialog)))
            box.Show()
            Assert.Equal("Keep this account?", Find(Of Label)(box, "Label1").Text)
            Assert.Equal("Yes", Find(Of Button)(box, "PepButton1").Text)
            Assert.Equal("No", Find(Of Button)(box, "PepButton2").Text)
            Find(Of Button)(box, "PepButton2").PerformClick()
            Find(Of Button)(box, "PepButton1").PerformClick()
            Assert.Equal({"second", "first"}, pressed.ConvertAll(Function(p) p.Item1))
            Assert.All(pressed, Sub(p) Assert.Same(box, p.Item2))
        End Using
    End Sub

    <Theory>
    <InlineData("PepButton1", DialogResult.OK)>
    <InlineData("PepButton2", DialogResult.Cancel)>
    Public Sub AccountPickerReturnsWhatItsButtonSays(button As String, expected As DialogResult)
        Using picker As New AccountSelected()
            Dim list = Find(Of ListBox)(picker, "ListBox1")
            list.Items.AddRange({"first@example", "second@example"})
            list.SelectedIndex = 1
            AddHandler picker.Shown,
                Sub()
                    Find(Of Button)(picker, button).PerformClick()
                    ' A button that sets no result would leave the dialog open for good.
                    If picker.DialogResult = DialogResult.None Then picker.DialogResult = DialogResult.Abort
                End Sub
            Assert.Equal(expected, picker.ShowDialog())
            Assert.Equal("second@example", list.SelectedItem)
        End Using
    End Sub
End Class
