<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Start
    ''' <summary>
    ''' Opens a new main window as the program does at its start: an empty image, then Form1's
    ''' Load with the data files beside the program.
    ''' </summary>
    Function OpenForm1() As Form1
        Array.Clear(ReadData, 0, ReadData.Length)
        Analog1.My.MyProject.Forms.Form1 = Nothing
        Dim main As Form1 = Analog1.My.MyProject.Forms.Form1
        main.Show()
        Return main
    End Function

    ''' <summary>
    ''' Sets the sixteen channels' rows (7 to 38) to &amp;HFF, as a read of a radio with no channel gives.
    ''' </summary>
    Sub EmptyChannels()
        For row As Integer = 7 To 38
            For col As Integer = 0 To 11
                ReadData(row, col) = &HFF
            Next
        Next
    End Sub

    ''' <summary>
    ''' Writes channel 1 to 16 as the radio stores it: the frequency's eight digits from byte 7
    ''' down to byte 4, then the tone and the code, low byte first, and the flag byte.
    ''' </summary>
    Sub PutChannel(ByVal channel As Integer, ByVal freq As String, ByVal tone As Integer, ByVal code As Integer, ByVal flags As Byte)
        Dim row As Integer = 2 * channel + 5
        For i As Integer = 0 To 3
            ReadData(row, 7 - i) = Convert.ToByte(freq.Substring(2 * i, 2), 16)
        Next
        ReadData(row + 1, 4) = tone And &HFF
        ReadData(row + 1, 5) = tone >> 8
        ReadData(row + 1, 6) = code And &HFF
        ReadData(row + 1, 7) = code >> 8
        ReadData(row + 1, 8) = flags
    End Sub

    ''' <summary>
    ''' Runs show, which opens dialog modally, and calls act once the dialog shows. Fails, rather
    ''' than hang, when the dialog is still open two seconds later.
    ''' </summary>
    Sub Answer(ByVal dialog As Form, ByVal show As Action, ByVal act As Action)
        Dim stuck As Boolean = False
        Dim limit As New Timer With {.Interval = 2000}
        AddHandler limit.Tick, Sub()
                                   limit.Stop()
                                   stuck = dialog.Visible
                                   dialog.Close()
                               End Sub
        Dim pick As EventHandler = Nothing
        pick = Sub()
                   If Not dialog.Visible Then Return
                   RemoveHandler Application.Idle, pick
                   act()
               End Sub
        AddHandler Application.Idle, pick
        limit.Start()
        show()
        limit.Dispose()
        RemoveHandler Application.Idle, pick
        Assert.False(stuck, dialog.Name & " did not close")
        Assert.False(dialog.Visible)
    End Sub
End Module
