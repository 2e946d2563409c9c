''' <summary>
''' Language dialog: OK sets the flag from the list, then relabels and rereads.
''' </summary>
Public Class Form4

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Item 1 is Chinese.
        LangFlag = (ComboBox1.SelectedIndex = 1)
        Language_set2()
        SelectIni()
    End Sub
End Class
