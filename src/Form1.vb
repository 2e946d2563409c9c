''' <summary>
''' Main window over a channel grid. On load it sets the language, adds one numbered row per
''' channel, then calls the setup and reading routines in that order. Its handlers pass user actions
''' to shared routines: the band list sets the receive frequency limits, New clears the channels
''' while passing the band on, and the two password boxes share one writer.
''' </summary>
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

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Clearing the list gives -1, which names no band.
        If ComboBox1.SelectedIndex < 0 Then Exit Sub
        ' Index 1 gives 463 and 465, and index 0 gives 446 and 447, as the tests check.
        RXFQMin = SetRXFQMin(ComboBox1.SelectedIndex)
        RXFQMax = SetRXFQMax(ComboBox1.SelectedIndex)
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click, NewToolStripButton.Click
        NewLoad1(ComboBox1.SelectedIndex)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub LanguageMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LanguageMenu.Click
        Form4.ShowDialog()
    End Sub

    Private Sub ComboBox6_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectionChangeCommitted
        ' Only the user's pick writes the receive mode into every channel.
        SaveData(ComboBox6.SelectedIndex)
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged
        ' Runs on every change in either box.
        WRITEMIMA()
    End Sub
End Class
