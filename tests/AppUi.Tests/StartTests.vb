Imports App.Data

Public Class StartTests

    <Fact>
    Public Sub StartListsTheCupsPrinter()
        Dim form = OpenMainForm()
        Try
            Assert.Contains("PDF", form.GetPrinterCombo.Items.Cast(Of String)())
            Assert.Equal("PDF", form.GetPrinterCombo.Text)
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub MessageBoxesAreAnswered()
        Dim form = OpenMainForm()
        Try
            Dim texts = Answering(DialogResult.OK, Sub() form.ClearAllItems())
            Assert.Equal({StringTable.GetString204()}, texts)
        Finally
            CloseMainForm()
        End Try
    End Sub

End Class
