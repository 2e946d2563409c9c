Public Class MessageBoxTests
    <Fact>
    Sub FormMsgBoxAsksOrTellsAndForm7MsgBoxTells()
        OpenForm1()
        ' Mode 1 sets no Visible property, so it runs on a new Form6, before mode 0 hides Button1 and Button3.
        Analog1.My.MyProject.Forms.Form6 = Nothing
        Dim ask As Form6 = Analog1.My.MyProject.Forms.Form6
        Answer(ask, Sub() FormMsgBox(1, "Overwrite?"), AddressOf ask.Button3.PerformClick)
        Assert.Equal("Overwrite?", ask.Label1.Text)
        Assert.Equal(LangStr(1410), ask.Button1.Text)
        Assert.Equal(LangStr(1409), ask.Button3.Text)
        Assert.Equal(DialogResult.No, ask.DialogResult)

        Dim shown As Boolean() = Nothing
        Answer(ask, Sub() FormMsgBox(0, "Done"),
               Sub()
                   shown = {ask.Button1.Visible, ask.Button2.Visible, ask.Button3.Visible}
                   ask.Button2.PerformClick()
               End Sub)
        Assert.Equal({False, True, False}, shown)
        Assert.Equal("Done", ask.Label1.Text)
        Assert.Equal(LangStr(1001), ask.Button2.Text)

        Dim tell As Form7 = Analog1.My.MyProject.Forms.Form7
        Answer(tell, Sub() Form7MsgBox(0, "Written"), AddressOf tell.Button1.PerformClick)
        Assert.Equal("Written", tell.Label1.Text)
        Assert.Equal(DialogResult.OK, tell.DialogResult)
    End Sub
End Class
