''' <summary>
''' Loads and saves the program's Setting.ini, localises the user interface from a language .dat
''' file, and fills Form1's option lists. Language_set1 reads the ini into the shared SetLang buffer
''' and parses it into the public fields. Language_set2 writes that same buffer back, so
''' Language_set1 must have filled SetLang and FileLong first. SelectIni picks the .dat file from
''' LangFlag, fills LangStr by numeric id, then calls LangChanged to push those strings into the
''' forms. Form1_Asetup builds the lists that NewLoad and NewLoad1 later select default entries
''' from.
''' </summary>
Module Module1_Setting
    Public CHnum As Integer
    Public RXFQMax As Integer
    Public RXFQMin As Integer
    ''' <summary>
    ''' Number of frequency bands: the count of matched fqvalue, datamin and datamax lines divided
    ''' by three. Form1_Asetup lists this many FREQSELECT entries.
    ''' </summary>
    Public Com1Max As Integer
    Public CHMAX As Integer
    Public CB1Flag As Boolean = False
    ''' <summary>
    ''' One more than the number of lines read from Setting.ini, because the read loop also stores
    ''' the closing Nothing. FileLong - 2 is therefore the index of the last real line.
    ''' </summary>
    Public FileLong As Integer
    Public ReadOrWrite As String
    Public AllKey As String
    Public HANDSRT As String
    Public DatFirstName As String
    Public SaveComport As String
    ''' <summary>
    ''' Band text indexed by the single character before the '=' in its key, so only slots 0 to 9
    ''' can be written.
    ''' </summary>
    Public FREQSELECT(100) As String

    ''' <summary>
    ''' Per-band lower and upper limits, indexed the same way as FREQSELECT.
    ''' </summary>
    Public SetRXFQMax(100) As Integer
    Public SetRXFQMin(100) As Integer
    ''' <summary>
    ''' Raw lines of Setting.ini, filled by Language_set1 and written back by Language_set2.
    ''' </summary>
    Dim SetLang(1000) As String
    ''' <summary>
    ''' Interface strings by numeric id; SelectIni only stores ids from 1000 to 2000.
    ''' </summary>
    Public LangStr(2000) As String
    Public LangFlag As Boolean
    Public INILen As Integer
    ''' <summary>
    ''' Every key match below works on the line with all spaces removed, so positions are fixed. For
    ''' example, a nine-letter key such as masterkey has its '=' at position 10 and its value from
    ''' position 11.
    ''' </summary>
    Public Sub Language_set1()
        Dim Ystr As String
        Dim EqualPos As Integer
        Dim Setlanguage As String
        Dim Setstr As String
        Dim I5 As Integer
        Dim I6 As Integer
        Dim FrequencyStart As Integer
        Dim FrequencyEnd As Integer
        Dim Newinipath As String = Application.StartupPath + "\Setting.ini"
        Dim sr As IO.StreamReader
        Try
            sr = New IO.StreamReader(Newinipath)
            ' After the loop, I5 counts the lines plus the Nothing entry that ended it. If the
            ' read fails, I5 keeps the count of lines stored so far.
            I5 = 0
            Do
                SetLang(I5) = sr.ReadLine()
                I5 = I5 + 1
            Loop Until SetLang(I5 - 1) Is Nothing
            sr.Close()
            FileLong = I5
        Catch ex As Exception
            FileLong = I5
        End Try

        ' Only the first line decides the language. Anything other than language=chinese, in any
        ' case or spacing, selects English.
        Setlanguage = LCase(Replace(SetLang(0), " ", ""))
        If Setlanguage = "language=chinese" Then
            LangFlag = True
        Else
            LangFlag = False
        End If
        For I6 = 0 To I5
            ' Headers must match exactly, case included. If a header is absent, FrequencyStart or
            ' FrequencyEnd stays 0.
            If SetLang(I6) = "[Frequency]" Then
                FrequencyStart = I6 + 1
            End If
            If SetLang(I6) = "[Channel]" Then
                FrequencyEnd = I6 - 1
            End If
        Next

        ' 得到大项的设置
        For I5 = 0 To FrequencyStart
            ' The top-level keys are searched from the first line down to the first line after
            ' [Frequency].
            Setstr = Mid(Replace(SetLang(I5), " ", ""), 1, 9).ToLower
            If Setstr = "masterkey" Then
                ' Takes exactly six characters after the '='; a longer value is cut and a shorter
                ' one is taken as it is.
                AllKey = Mid(Replace(SetLang(I5), " ", ""), 11, 6)
            End If
            Setstr = Mid(Replace(SetLang(I5), " ", ""), 1, 9).ToLower
            If Setstr = "radioname" Then
                DatFirstName = Mid(Replace(SetLang(I5), " ", ""), 11, Len(Replace(SetLang(I5), " ", "")) - 10)
            End If
            Setstr = Mid(Replace(SetLang(I5), " ", ""), 1, 7).ToLower
            If Setstr = "comport" Then
                ' Example: 'Comport = COM3' becomes 'Comport=COM3', and Mid from position 9 for 12
                ' - 8 = 4 characters gives 'COM3'.
                SaveComport = Mid(Replace(SetLang(I5), " ", ""), 9, Len(Replace(SetLang(I5), " ", "")) - 8)
            End If
        Next

        Dim Index As Integer
        Index = 0
        ' 得到频率参数
        For I5 = FrequencyStart To FrequencyEnd
            Ystr = Replace(SetLang(I5), " ", "")
            EqualPos = InStr(1, Ystr, "=")


            If EqualPos <> 0 Then
                ' The key is everything before the one character that sits just before '=', and
                ' that character is the band index. Example: 'FqValue1 = 400-470' becomes
                ' 'FqValue1=400-470', with EqualPos 9, key 'fqvalue', index 1, and value '400-470'
                ' (Mid from 10 for 16 - 9 = 7 characters).
                Setstr = Mid(Ystr, 1, EqualPos - 2).ToLower
                If Setstr = "fqvalue" Then
                    FREQSELECT(Val(Mid(Ystr, EqualPos - 1, 1))) = Mid(Ystr, EqualPos + 1, Len(Ystr) - EqualPos)
                    Index = Index + 1
                    ' The GoTo only skips the remaining key tests for this line.
                    GoTo EndLine
                ElseIf Setstr = "datamin" Then
                    SetRXFQMin(Val(Mid(Ystr, EqualPos - 1, 1))) = Val(Mid(Ystr, EqualPos + 1, Len(Ystr) - EqualPos))
                    Index = Index + 1
                    GoTo EndLine
                ElseIf Setstr = "datamax" Then
                    SetRXFQMax(Val(Mid(Ystr, EqualPos - 1, 1))) = Val(Mid(Ystr, EqualPos + 1, Len(Ystr) - EqualPos))
                    Index = Index + 1
                End If
            End If
EndLine:
        Next
        ' Floating-point division assigned to an Integer rounds to the nearest value, with ties
        ' going to even. So 6 matches give 2, 7 give 2 (2.33) and 8 give 3 (2.67).
        Com1Max = Index / 3

        '得到通道数
        For I5 = FrequencyEnd To FileLong - 2
            ' Scans from the line before [Channel] to the last real line. The value is read from
            ' position 9 to the end of the line.
            If Mid(Replace(SetLang(I5), " ", ""), 1, 7).ToUpper = "CHANNEL" Then
                CHMAX = CInt(Val(Mid(Replace(SetLang(I5), " ", ""), 9, Len(Replace(SetLang(I5), " ", "")) - 8)))

            End If
            ' 取得文件头
            Setstr = Mid(Replace(SetLang(I5), " ", ""), 1, 13).ToLower
            If Setstr = "communication" Then
                ' Takes up to 21 characters starting right after 'Communication='.
                HANDSRT = Mid(Replace(SetLang(I5), " ", ""), 15, 21)
            End If
        Next


    End Sub
    ''' <summary>
    ''' Opening the writer replaces the whole file, so every line to keep must already be in
    ''' SetLang. If Language_set1 has not run, FileLong is 0 and the file is left empty.
    ''' </summary>
    Public Sub Language_set2()
        Dim I4 As Integer
        Dim Newinipath As String = Application.StartupPath + "\Setting.ini"
        Dim sw As IO.StreamWriter
        ' 写 Comport
        sw = New IO.StreamWriter(Newinipath)

        If LangFlag = True Then
            SetLang(0) = "Language = Chinese"
        Else
            SetLang(0) = "Language = English"
        End If

        SetLang(1) = "Comport = " + SaveComport
        ' Stops at FileLong - 2 so that the Nothing slot stored at the end of the read is not
        ' written.
        For I4 = 0 To FileLong - 2
            sw.WriteLine(SetLang(I4))
            sw.Flush()
        Next

        sw.Close()
    End Sub
    ''' <summary>
    ''' Relies on LangFlag, set by Language_set1, to choose between Chinese.dat and English.dat.
    ''' </summary>
    Public Sub SelectIni()
        Dim datpath As String
        Dim labelstr(1000) As String
        Dim indexFlag As Integer
        Dim I7 As Integer
        Dim idstr As String
        Dim textstr As String
        Dim I0 As Integer
        indexFlag = 0
        If (LangFlag = True) Then
            datpath = Application.StartupPath + "\Chinese.dat"
        Else
            datpath = Application.StartupPath + "\English.dat"
        End If
        Dim sr As IO.StreamReader
        sr = New IO.StreamReader(datpath)
        Do
            labelstr(indexFlag) = sr.ReadLine()
            indexFlag = indexFlag + 1
        Loop Until labelstr(indexFlag - 1) Is Nothing
        INILen = indexFlag
        sr.Close()

        ' Runs one slot past the Nothing entry. That slot is unset, so InStr returns 0 and the
        ' slot is skipped.
        For I0 = 0 To INILen
            indexFlag = InStr(1, labelstr(I0), "=")

            If indexFlag <> 0 Then
                ' Example: '1008 = Channel' yields id '1008' and text 'Channel', which is stored
                ' in LangStr(1008).
                idstr = Trim(Mid(labelstr(I0), 1, InStr(1, labelstr(I0), "=") - 1))
                textstr = Trim(Right(labelstr(I0), Len(labelstr(I0)) - InStr(1, labelstr(I0), "=")))
                ' The text is stored only when the numeric id lies in 1000 to 2000. Lines whose id
                ' is outside that range, or not numeric (Val gives 0), are dropped.
                For I7 = 1000 To 2000
                    If I7 = Val(idstr) Then
                        LangStr(I7) = textstr
                        Exit For
                    End If
                Next

            End If
        Next

        ' LangChanged applies the new strings first. Then Form4's language box is set to 1 for
        ' Chinese or 0 for English, and ReadToLoad runs last.
        LangChanged()
        If (LangFlag = True) Then
            Form4.ComboBox1.SelectedIndex = 1
        Else
            Form4.ComboBox1.SelectedIndex = 0
        End If

        ReadToLoad()
    End Sub
    Public Sub LangChanged()
        With Form1
            .DGV.Columns(0).HeaderText = LangStr(1008)
            .DGV.Columns(1).HeaderText = LangStr(1009)
            .DGV.Columns(2).HeaderText = LangStr(1010)
            .DGV.Columns(3).HeaderText = LangStr(1011)
            .DGV.Columns(4).HeaderText = LangStr(1012)
            .DGV.Columns(5).HeaderText = LangStr(1013)
            .DGV.Columns(6).HeaderText = LangStr(1014)
            .DGV.Columns(7).HeaderText = LangStr(1015)
            .DGV.Columns(8).HeaderText = LangStr(1016)
            .DGV.Columns(9).HeaderText = LangStr(1017)
            .DGV.Columns(10).HeaderText = LangStr(1018)
            .DGV.Columns(11).HeaderText = LangStr(1019)

            '主菜单
            .FileMenu.Text = LangStr(1101)
            .NewToolStripMenuItem.Text = LangStr(1102)
            .OpenToolStripMenuItem.Text = LangStr(1103)
            .SaveToolStripMenuItem.Text = LangStr(1104)
            .PrintToolStripMenuItem.Text = LangStr(1105)
            .PrintPreviewToolStripMenuItem.Text = LangStr(1106)
            .PrintSetupToolStripMenuItem.Text = LangStr(1107)
            .ExitToolStripMenuItem.Text = LangStr(1108)
            .EditMenu.Text = LangStr(1109)
            .ReadMenu.Text = LangStr(1110)
            .WriteMenu.Text = LangStr(1111)
            .SetMenu.Text = LangStr(1112)
            .ComportMenu.Text = LangStr(1113)
            .LanguageMenu.Text = LangStr(1114)
            .AboutMenu.Text = LangStr(1115)

            '工具栏
            .NewToolStripButton.Text = LangStr(1201)
            .OpenToolStripButton.Text = LangStr(1202)
            .SaveToolStripButton.Text = LangStr(1203)
            .ToolStripButton2.Text = LangStr(1204)
            .ToolStripButton1.Text = LangStr(1205)
            .PrintToolStripButton.Text = LangStr(1206)
            .PrintPreviewToolStripButton.Text = LangStr(1207)
            .HelpToolStripButton.Text = LangStr(1208)

            'Chanel(Form3)
            Form3.Text = LangStr(1211)

            'Form4
            Form4.Text = LangStr(1212)

            'Form5
            Form5.Text = LangStr(1213)

            'Form1
            '设置菜单

            .GroupBox1.Text = LangStr(1301)
            .Label1.Text = LangStr(1302)
            .Label2.Text = LangStr(1303)
            .Label3.Text = LangStr(1304)
            .Label4.Text = LangStr(1305)
            .Label5.Text = LangStr(1306)
            .Label6.Text = LangStr(1307)
            .Label7.Text = LangStr(1308)
            .Label8.Text = LangStr(1331)
            .Label9.Text = LangStr(1310)
            .Label10.Text = LangStr(1311)
            .CheckBox1.Text = LangStr(1312)
            .CheckBox2.Text = LangStr(1313)
            .CheckBox3.Text = LangStr(1314)
            .ComboBox8.Items.Clear()
            .ComboBox8.Items.Add(LangStr(1401))
            .ComboBox8.Items.Add(LangStr(1403))

            Try
                ' Uses bits 2 and 3 of ReadData(125, 4), shifted down and reduced by one. &H4
                ' gives 0, &H8 gives 1, and 0 gives -1 (no selection). &HC gives 2, which is past
                ' the two items, so the Catch picks 0.
                .ComboBox8.SelectedIndex = (ReadData(125, 4) And &HC) \ 4 - 1
            Catch
                .ComboBox8.SelectedIndex = 0
            End Try

            .ComboBox7.Items.Clear()
            .ComboBox7.Items.Add(LangStr(1404))
            .ComboBox7.Items.Add(LangStr(1405))
            Try
                ' Bit 5 alone gives index 0 or 1.
                .ComboBox7.SelectedIndex = (ReadData(125, 4) And &H20) \ &H20
            Catch
                .ComboBox7.SelectedIndex = 0
            End Try

            .ComboBox6.Items.Clear()
            .ComboBox6.Items.Add(LangStr(1332))
            .ComboBox6.Items.Add(LangStr(1333))
            Try
                .ComboBox6.SelectedIndex = 0
            Catch
                .ComboBox6.SelectedIndex = 1
            End Try

            '信道编辑
            .Column2.Items.Clear()
            ' RxOrTXZA721Mhz is called before each read of RXTXZA721Index. The 14 entries, indexes
            ' 0 to 13, are added to both Column2 and Column4.
            RxOrTXZA721Mhz()
            For index As Integer = 0 To 13
                .Column2.Items.Add(RXTXZA721Index(index))
            Next

            .Column4.Items.Clear()
            RxOrTXZA721Mhz()
            For index As Integer = 0 To 13
                .Column4.Items.Add(RXTXZA721Index(index))
            Next
            .Column6.Items.Clear()
            .Column6.Items.Add(LangStr(1409))
            .Column6.Items.Add(LangStr(1410))

            .Column7.Items.Clear()
            .Column7.Items.Add(LangStr(1415))
            .Column7.Items.Add(LangStr(1416))
            .Column8.Items.Clear()
            .Column8.Items.Add(LangStr(1411))
            .Column8.Items.Add(LangStr(1412))
            .Column9.Items.Clear()
            .Column9.Items.Add(LangStr(1413))
            .Column9.Items.Add(LangStr(1414))
            .Column10.Items.Clear()
            .Column10.Items.Add(LangStr(1409))
            .Column10.Items.Add(LangStr(1410))
            .Column11.Items.Clear()
            .Column11.Items.Add(LangStr(1409))
            .Column11.Items.Add(LangStr(1410))
            .Column12.Items.Clear()
            .Column12.Items.Add(LangStr(1409))
            .Column12.Items.Add(LangStr(1410))

            .CTCDCS.Items.Clear()
            ' The 259 entries, indexes 0 to 258, are added after CTCIndexLoadZA721 runs.
            CTCIndexLoadZA721()
            For index As Integer = 0 To 258
                .CTCDCS.Items.Add(CTCIndex(index))
            Next

            '扫描设置
            .Label15.Text = LangStr(1315)
            .Label12.Text = LangStr(1318)
            .Label11.Text = LangStr(1319)
            .Label14.Text = LangStr(1320)
            .Label13.Text = LangStr(1321)
            .Label16.Text = LangStr(1329)
            .ComboBox13.Items.Clear()
            .ComboBox13.Items.Add(LangStr(1316))
            .ComboBox13.Items.Add(LangStr(1317))
            ' Bits 4 and 5, shifted down: &H10 gives index 1. &H20 and &H30 are past the two items
            ' and fall back to 0.
            Try
                .ComboBox13.SelectedIndex = (ReadData(125, 4) And &H30) \ &H10
            Catch
                .ComboBox13.SelectedIndex = 0
            End Try
            .ComboBox10.Items.Clear()
            .ComboBox10.Items.Add(LangStr(1316))
            .ComboBox10.Items.Add(LangStr(1317))
            ' Unlike the selections above, these take ReadData values directly without a Try. A
            ' value outside the list range (0 to 1 here, 0 to 4 for ComboBox9, 0 to 3 for
            ' ComboBox11 and ComboBox12) raises an exception to the caller. ComboBox10 and
            ' ComboBox12 both read offset 6, but their lists differ.
            .ComboBox10.SelectedIndex = ReadData(125, 6)

            .ComboBox9.Items.Clear()
            .ComboBox9.Items.Add(LangStr(1322))
            .ComboBox9.Items.Add(LangStr(1323))
            .ComboBox9.Items.Add(LangStr(1324))
            .ComboBox9.Items.Add(LangStr(1325))
            .ComboBox9.Items.Add(LangStr(1326))
            .ComboBox9.SelectedIndex = ReadData(125, 9)
            .ComboBox12.Items.Clear()
            .ComboBox12.Items.Add(LangStr(1322))
            .ComboBox12.Items.Add(LangStr(1323))
            .ComboBox12.Items.Add(LangStr(1325))
            .ComboBox12.Items.Add(LangStr(1330))
            .ComboBox12.SelectedIndex = ReadData(125, 6)
            .ComboBox11.Items.Clear()
            .ComboBox11.Items.Add(LangStr(1322))
            .ComboBox11.Items.Add(LangStr(1323))
            .ComboBox11.Items.Add(LangStr(1325))
            .ComboBox11.Items.Add(LangStr(1330))
            .ComboBox11.SelectedIndex = ReadData(125, 9)

        End With
        ' Strings 1001 and 1002 are shared by Button1 and Button2 across several dialogs.
        Form2.Button1.Text = LangStr(1001)
        Form2.Button2.Text = LangStr(1002)
        Form3.Button1.Text = LangStr(1001)
        Form3.Button2.Text = LangStr(1002)
        Form3.GroupBox1.Text = LangStr(1216)
        Form4.Button1.Text = LangStr(1001)
        Form4.Button2.Text = LangStr(1002)
        Form4.Label1.Text = LangStr(1212)
        Form6.Button1.Text = LangStr(1001)
        Form6.Button2.Text = LangStr(1002)
        Form6.Button3.Text = LangStr(1409)
        Form7.Button1.Text = LangStr(1001)
        Form8.Label1.Text = LangStr(1217)
        Form8.Button1.Text = LangStr(1001)
        Form8.Button2.Text = LangStr(1002)


    End Sub
    Public Sub Form1_Asetup()
        Dim j3 As Integer

        With Form1
            .ComboBox1.Items.Clear()
            Try
                ' The empty Catch means the first Add that fails, such as one given a Nothing
                ' entry, ends the loop while keeping the items already added.
                For j3 = 0 To Com1Max - 1
                    .ComboBox1.Items.Add(FREQSELECT(j3))
                Next
            Catch
            End Try
            Try
                ' Throws, and is ignored, when no band was added.
                .ComboBox1.Text = .ComboBox1.Items(0)
            Catch
            End Try
            '----- 选择 And Setup---------
            '写Setup中第二项的信息

            .ComboBox3.Items.Clear()
            .ComboBox3.Items.Add("OFF")
            For j3 = 1 To 10
                ' The list is OFF, then 30 to 300 in steps of 30, 11 items in all; index 6 (used
                ' by NewLoad) is 180.
                .ComboBox3.Items.Add(j3 * 30)
            Next

            .ComboBox4.Items.Clear()
            .ComboBox4.Items.Add("OFF")
            For j3 = 1 To 9
                ' The list is OFF, then 1 to 9.
                .ComboBox4.Items.Add(j3)
            Next

            .ComboBox5.Items.Clear()
            For j3 = 1 To 6
                ' Adds six values from 0.5 to 3.0; Format uses the current culture's decimal
                ' separator.
                .ComboBox5.Items.Add(Format(j3 * 0.5, "0.0"))
            Next
        End With
    End Sub
    ''' <summary>
    ''' Resets Form1 for a new file by selecting the first band, clearing grid cells and choosing
    ''' fixed defaults. ComboBox3 to ComboBox5 must already be filled by Form1_Asetup, or the
    ''' SelectedIndex assignments throw.
    ''' </summary>
    Public Sub NewLoad()
        Dim index As Integer
        Dim incol As Integer
        With Form1
            Try
                .ComboBox1.SelectedIndex = 0
            Catch
            End Try
            For index = 0 To .DGV.Rows.Count - 1
                ' Column 0 is skipped, so its values survive the reset.
                For incol = 1 To .DGV.Columns.Count - 1
                    .DGV(incol, index).Value = Nothing
                Next
            Next

            .ComboBox2.SelectedIndex = 5
            .ComboBox3.SelectedIndex = 6
            .ComboBox4.SelectedIndex = 0
            .ComboBox5.SelectedIndex = 0
            .ComboBox6.SelectedIndex = 0
            .ComboBox7.SelectedIndex = 0
            .ComboBox8.SelectedIndex = 0
        End With
    End Sub
    '---New功能 、 从对话窗口新建
    Public Sub NewLoad1(ByVal index As Integer)
        ' Performs the same reset as NewLoad without selecting a band. The index argument is
        ' reused as the row counter, so the value passed in has no effect.
        Dim incol As Integer
        With Form1
            For index = 0 To .DGV.Rows.Count - 1
                For incol = 1 To .DGV.Columns.Count - 1
                    .DGV(incol, index).Value = Nothing
                Next
            Next

            .ComboBox2.SelectedIndex = 5
            .ComboBox3.SelectedIndex = 6
            .ComboBox4.SelectedIndex = 0
            .ComboBox5.SelectedIndex = 0
            .ComboBox6.SelectedIndex = 0
            .ComboBox7.SelectedIndex = 0
            .ComboBox8.SelectedIndex = 0
        End With
    End Sub

End Module
