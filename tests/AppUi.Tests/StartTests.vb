Public Class StartTests

    ''' <summary>
    ''' The program's own main form loads and lists the CUPS printer.
    ''' </summary>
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

End Class
