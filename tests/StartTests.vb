''' <summary>
''' Opens the main window on the files beside the program and checks the grid, the English labels
''' and the band list. It then repeats the start with blank lines added around Setting.ini.
''' </summary>
Public Class StartTests
    <Fact>
    Sub StartShowsNumberedChannelsEnglishLabelsAndBands()
        Dim main = OpenForm1()

        ' There are sixteen rows, each numbered and empty, since the image starts cleared.
        Assert.Equal(16, main.DGV.Rows.Count)
        For row As Integer = 0 To 15
            Assert.Equal(row + 1, main.DGV(0, row).Value)
            Assert.Null(main.DGV(1, row).Value)
        Next
        Assert.Equal("RX", main.DGV.Columns(1).HeaderText)
        Assert.Equal("File", main.FileMenu.Text)
        Assert.Equal("Language", main.LanguageMenu.Text)
        Assert.Equal({"446-447", "463-465"}, main.ComboBox1.Items.Cast(Of String)())
        Assert.Equal(0, main.ComboBox1.SelectedIndex)
        Assert.Equal(5, main.ComboBox2.SelectedIndex)

        ' Blank lines in Setting.ini, before the first, in the head and after the last, are skipped.
        Dim ini As String = IO.Path.Combine(Application.StartupPath, "Setting.ini")
        Dim saved As String = IO.File.ReadAllText(ini)
        Try
            IO.File.WriteAllText(ini, vbLf & saved.Replace("[Frequency]", vbLf & "[Frequency]") & vbLf)
            main = OpenForm1()
            Assert.Equal(16, main.DGV.Rows.Count)
            ' Both bands still load, so the blank lines changed nothing.
            Assert.Equal(2, main.ComboBox1.Items.Count)
        Finally
            IO.File.WriteAllText(ini, saved)
        End Try
    End Sub
End Class
