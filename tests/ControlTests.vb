Imports System.IO

''' <summary>
''' Drives the main window's menu items, buttons, receive-mode list and password boxes as a user
''' would. Each test checks the effects on the shared image ReadData, on Setting.ini or on the grid.
''' Every test opens a fresh Form1 first, and dialogs are answered through Answer so that a modal
''' window cannot stall the run.
''' </summary>
Public Class ControlTests
    <Fact>
    Sub NewKeepsTheBandAndClearsTheChannels()
        Dim main = OpenForm1()
        EmptyChannels()
        ' A channel at 46397500 lies in the 463-465 band, so reading the image selects band 1.
        PutChannel(1, "46397500", &H670, &H8023, &H91)
        SelectIni()
        Assert.Equal(1, main.ComboBox1.SelectedIndex)

        ' Both controls share one handler, and each must keep the band.
        For Each control As ToolStripItem In {main.NewToolStripMenuItem, main.NewToolStripButton}
            ' Puts a value in the first channel so that the clear can be seen.
            main.DGV(2, 0).Value = "1"
            control.PerformClick()

            Assert.Equal(1, main.ComboBox1.SelectedIndex)
            Assert.Equal(1, main.DGV(0, 0).Value)
            Assert.All(Enumerable.Range(1, 11), Sub(c) Assert.Null(main.DGV(c, 0).Value))
        Next
    End Sub

    <Fact>
    Sub LanguageMenuSwitchesToChineseAndBack()
        ' Choosing a language rewrites the first line of Setting.ini, so the file is restored in
        ' Finally.
        Dim ini As String = Path.Combine(Application.StartupPath, "Setting.ini")
        Dim saved As String = File.ReadAllText(ini)
        Dim main = OpenForm1()
        Try
            ChooseLanguage(main, 1)
            Assert.Equal("Language = Chinese", File.ReadLines(ini).First())
            Assert.Equal("接收", main.DGV.Columns(1).HeaderText)
            Assert.Equal("语言", main.LanguageMenu.Text)

            ChooseLanguage(main, 0)
            Assert.Equal("Language = English", File.ReadLines(ini).First())
            Assert.Equal("RX", main.DGV.Columns(1).HeaderText)
        Finally
            File.WriteAllText(ini, saved)
        End Try
    End Sub

    ''' <summary>Opens Language from the menu and, once the dialog shows, picks an item and clicks OK.</summary>
    Private Sub ChooseLanguage(ByVal main As Form1, ByVal item As Integer)
        ' The default instance is the one LanguageMenu_Click shows, so act reaches the open
        ' dialog.
        Dim dialog As Form4 = Analog1.My.MyProject.Forms.Form4
        Answer(dialog, AddressOf main.LanguageMenu.PerformClick,
               Sub()
                   dialog.ComboBox1.SelectedIndex = item
                   dialog.Button1.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Sub ExitClosesTheMainWindow()
        Dim main = OpenForm1()
        main.ExitToolStripMenuItem.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Sub OnlyAUsersPickInComboBox6WritesTheReceiveBit()
        Dim main = OpenForm1()
        EmptyChannels()
        PutChannel(1, "44600625", &H670, &H8023, &H91)
        SelectIni()
        Assert.Equal(&H91, ReadData(8, 8))

        UserPicks(main.ComboBox6, 1)
        ' Rows 8, 10 and so on up to 38 hold the flag bytes of the sixteen channels. A pick of 1
        ' sets bit 3 in each, so &H91 becomes &H99.
        Assert.All(Enumerable.Range(0, 16), Sub(k) Assert.Equal(8, ReadData(2 * k + 8, 8) And 8))
        Assert.Equal(&H99, ReadData(8, 8))
        SelectIni()
        Assert.Equal(1, main.ComboBox6.SelectedIndex)

        UserPicks(main.ComboBox6, 0)
        Assert.All(Enumerable.Range(0, 16), Sub(k) Assert.Equal(0, ReadData(2 * k + 8, 8) And 8))
        Assert.Equal(&H91, ReadData(8, 8))
    End Sub

    ''' <summary>Selects an item and commits it, as a pick from the drop-down list does.</summary>
    Private Sub UserPicks(ByVal box As ComboBox, ByVal index As Integer)
        box.SelectedIndex = index
        ' Setting SelectedIndex alone raises no SelectionChangeCommitted, so the protected raiser
        ' is called by reflection.
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    <Fact>
    Sub PasswordBoxesWriteClearOrLeaveRow123()
        Dim main = OpenForm1()
        Dim row123 = Function() Enumerable.Range(4, 8).Select(Function(c) ReadData(123, c)).ToArray()

        main.TextBox2.Text = "ab12"
        ' The character codes of the text fill the first four bytes, and the rest stay &HFF.
        Assert.Equal(New Byte() {97, 98, 49, 50, &HFF, &HFF, &HFF, &HFF}, row123())

        main.TextBox1.Text = "ab12"
        Assert.All(row123(), Sub(b) Assert.Equal(&HFF, b))
        Assert.True(MIMACLEAR)

        main.TextBox2.Text = "7"
        main.TextBox2.Text = ""
        ' Emptying the box leaves the 55 that was written for "7".
        Assert.Equal(New Byte() {55, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF, &HFF}, row123())
    End Sub
End Class
