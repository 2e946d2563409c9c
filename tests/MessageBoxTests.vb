''' <summary>
''' Shows both message dialogs through Answer. It checks which buttons each mode shows, their texts
''' from LangStr, and the result that the clicked button leaves.
''' </summary>
Public Class MessageBoxTests
    <Fact>
    Sub FormMsgBoxAsksOrTellsAndForm7MsgBoxTells()
        OpenForm1()
        ' The default Form6 instance is the window FormMsgBox shows, so its controls can be read
        ' after it closes.
        Dim ask As Form6 = Analog1.My.MyProject.Forms.Form6
        Dim shown As Boolean() = Nothing
        ' Shows FormMsgBox, notes which buttons are visible and clicks pick.
        Dim showAndPick = Sub(mode As Integer, text As String, pick As Button)
                              Answer(ask, Sub() FormMsgBox(mode, text),
                                     Sub()
                                         shown = {ask.Button1.Visible, ask.Button2.Visible, ask.Button3.Visible}
                                         pick.PerformClick()
                                     End Sub)
                          End Sub
        showAndPick(0, "Done", ask.Button2)
        ' Mode 0 only tells, so it shows Button2 alone.
        Assert.Equal({False, True, False}, shown)
        Assert.Equal("Done", ask.Label1.Text)
        Assert.Equal(LangStr(1001), ask.Button2.Text)

        ' Mode 1 on the same Form6 shows again the buttons that mode 0 hid.
        showAndPick(1, "Overwrite?", ask.Button3)
        Assert.Equal({True, True, True}, shown)
        Assert.Equal("Overwrite?", ask.Label1.Text)
        Assert.Equal(LangStr(1410), ask.Button1.Text)
        Assert.Equal(LangStr(1409), ask.Button3.Text)
        ' Button3 closes the dialog with No.
        Assert.Equal(DialogResult.No, ask.DialogResult)

        Dim tell As Form7 = Analog1.My.MyProject.Forms.Form7
        ' Form7 closes with OK from its one button.
        Answer(tell, Sub() Form7MsgBox(0, "Written"), AddressOf tell.Button1.PerformClick)
        Assert.Equal("Written", tell.Label1.Text)
        Assert.Equal(DialogResult.OK, tell.DialogResult)
    End Sub
End Class
