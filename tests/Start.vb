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
End Module
