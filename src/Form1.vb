Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Language_set1()
        ' One row a channel, numbered from 1 in the first column.
        DGV.Rows.Add(CHMAX)
        For index As Integer = 0 To CHMAX - 1
            DGV(0, index).Value = index + 1
        Next
        Form1_Asetup()
        SelectIni()
        NewLoad()
    End Sub
End Class
