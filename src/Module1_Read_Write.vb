' Moves channel and setting data between the two-dimensional array ReadData and the controls on
' Form1. ReadToLoad decodes each channel's pair of rows into the DGV grid: a frequency, two tone
' codes and six flag bits. It lists every non-empty channel in ComboBox14, then unpacks the shared
' setting bytes in rows 125 and 126 into check boxes and combo boxes. WRITEMIMA works the other
' way for the password: it writes TextBox2's characters into row 123 through MCodeWRITE and
' records in MIMACLEAR whether it cleared the password. NUMtoHEX turns each stored number into two
' hex digits, so multi-byte fields can be joined as text. Option Strict Off lets the mixed Object,
' Integer and Byte expressions below convert implicitly.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO.Ports
Module Module1_Read_Write
    ''' <summary>
    ''' Set by WRITEMIMA: True after the eight password bytes were filled with &amp;HFF, False after
    ''' a new password was written.
    ''' </summary>
    Public MIMACLEAR As Boolean = False  '監視碼控制
    ''' <summary>
    ''' Pads with a leading zero only below 16, so a byte always gives two digits: 10 gives "0A" and
    ''' 200 gives "C8". A value above 255 gives more than two digits.
    ''' </summary>
    Public Function NUMtoHEX(ByVal num As Integer) As String  '輸入10進位整數，輸出16進位字串，一位數則自動加0
        Dim strHEX As String
        If num < 16 Then strHEX = Replace("0" & (Hex(num)), " ", "") Else strHEX = Replace((Hex(num)), " ", "")
        Return strHEX
    End Function
    '-------------------------------------------------------------------
    Public Sub ReadToLoad()
        '更新頻道資料
        Dim STRFQ, STRCTCS, STRDCSN As String
        Dim SINTFQ As Integer
        Dim SINGFQ As Single
        Dim SINTCOM1 As Integer

        '清空Combo14內容
        Form1.ComboBox14.Items.Clear()
        ' "OFF" sits at index 0, so channel entries start at index 1; the working-channel lookup
        ' at the end of ReadToLoad depends on this.
        Form1.ComboBox14.Items.Add("OFF")

        ' Channel n (zero-based, one per grid row) uses ReadData row 2n+7 for its frequency and
        ' row 2n+8 for tones and flags; channel 0 uses rows 7 and 8. The frequency bytes are
        ' joined from column 7 down to column 4, so column 7 gives the leading digits.
        For SINTFQ = 0 To (Form1.DGV.Rows.Count - 1)
            '資料整理
            STRFQ = NUMtoHEX(ReadData(2 * (SINTFQ + 1) + 5, 7)) & NUMtoHEX(ReadData(2 * (SINTFQ + 1) + 5, 6)) & NUMtoHEX(ReadData(2 * (SINTFQ + 1) + 5, 5)) & NUMtoHEX(ReadData(2 * (SINTFQ + 1) + 5, 4))

            '如果STRFQ為不存在
            If STRFQ = "FFFFFFFF" Then
                '那該頻道1是空白
                Form1.DGV.Item(1, SINTFQ).Value = Nothing
            Else
                '否則需要載入DGV，不管給的數值是空白還是正確的數值都直接放
                Form1.ComboBox14.Items.Add(SINTFQ + 1)  'DGV加入可選頻率答案
                '資料整理                 
                SINGFQ = (Val(STRFQ) / 100000)
                '解析是否為MIMA 29
                If (SINGFQ > RXFQMin) And (SINGFQ < RXFQMax) Then

                Else
                    '如果不是MIMA29(範圍外)
                    For SINTCOM1 = 0 To (Com1Max - 1)
                        ' The condition is tested again after each selection, using RXFQMin and
                        ' RXFQMax at that moment. The loop therefore stops at the first index
                        ' whose range holds the frequency; with no match, ComboBox1 is left at
                        ' index Com1Max - 1.
                        Form1.ComboBox1.SelectedIndex = SINTCOM1
                        If (RXFQMin < (Val(STRFQ) / 100000)) And ((Val(STRFQ) / 100000) < RXFQMax) Then Exit For
                    Next
                End If
                ' Val reads the hex digits as a decimal number, so a stored "44600625" becomes
                ' 44600625 / 100000 = 446.00625 and is shown as "446.00625".
                Form1.DGV.Item(1, SINTFQ).Value = Format((Val(STRFQ) / 100000), "000.00000")
                '其他頻道補捉關鍵數值
                If STRFQ = "44600625" Then
                    ' An exact eight-digit match replaces the formatted frequency with a short
                    ' label, so "44600625" shows as "1" instead of "446.00625". Any other value
                    ' keeps the formatted number.
                    Form1.DGV.Item(1, SINTFQ).Value = "1"
                ElseIf STRFQ = "44601875" Then
                    Form1.DGV.Item(1, SINTFQ).Value = "2"
                ElseIf STRFQ = "44603125" Then
                    Form1.DGV.Item(1, SINTFQ).Value = "3"
                ElseIf STRFQ = "44604375" Then
                    Form1.DGV.Item(1, SINTFQ).Value = "4"
                ElseIf STRFQ = "44605625" Then
                    Form1.DGV.Item(1, SINTFQ).Value = "5"
                ElseIf STRFQ = "44606875" Then
                    Form1.DGV.Item(1, SINTFQ).Value = "6"
                ElseIf STRFQ = "44608125" Then
                    Form1.DGV.Item(1, SINTFQ).Value = "7"
                ElseIf STRFQ = "44609375" Then
                    Form1.DGV.Item(1, SINTFQ).Value = "8"

                ElseIf STRFQ = "46397500" Then
                    ' A second label set with an "a" suffix is used for these five values; the
                    ' checks run in order and at most one matches.
                    Form1.DGV.Item(1, SINTFQ).Value = "1a"
                ElseIf STRFQ = "46412500" Then
                    Form1.DGV.Item(1, SINTFQ).Value = "2a"
                ElseIf STRFQ = "46417500" Then
                    Form1.DGV.Item(1, SINTFQ).Value = "3a"
                ElseIf STRFQ = "46432500" Then
                    Form1.DGV.Item(1, SINTFQ).Value = "4a"
                ElseIf STRFQ = "46437500" Then
                    Form1.DGV.Item(1, SINTFQ).Value = "5a"
                End If
            End If

            '第一欄為空白則跳過，因為欄位二三四只有碼，因此只要有一筆資料就會緊接在欄位一的後面，不會有不同行情況
            If (Form1.DGV.Item(1, SINTFQ).Value <> Nothing) Then
                '資料整理
                STRCTCS = NUMtoHEX(ReadData(2 * (SINTFQ + 1) + 6, 5)) & NUMtoHEX(ReadData(2 * (SINTFQ + 1) + 6, 4))
                ' The first tone (column 2) comes from columns 5 and 4 of the second channel row,
                ' and the second tone (column 4) from columns 7 and 6. Each pair has its high byte
                ' first, so column 5 = &H06 and column 4 = &H70 give "0670". Rows whose column 1
                ' is empty skip this block, and their cells in columns 2 to 11 are left as they
                ' were.
                STRDCSN = NUMtoHEX(ReadData(2 * (SINTFQ + 1) + 6, 7)) & NUMtoHEX(ReadData(2 * (SINTFQ + 1) + 6, 6))

                '如果CTCS不存在
                If STRCTCS = "FFFF" Then
                    '那該頻道2是"OFF"
                    Form1.DGV.Item(2, SINTFQ).Value = "OFF"
                Else
                    '否則需要載入DGV，不管給的數值是空白還是正確的數值都直接放
                    '資料整理
                    If Left(STRCTCS, 1) = "0" Then
                        ' A leading "0" means a tenths value: "0670" gives 670 / 10 = "67.0".
                        STRCTCS = Format(Val(STRCTCS) / 10, "0.0")
                    ElseIf Left(STRCTCS, 1) = "8" Then
                        ' A leading "8" keeps the next three digits between "D" and "N": "8023"
                        ' gives "D023N".
                        STRCTCS = Replace("D" & Mid(STRCTCS, 2, 3) & "N", " ", "")   '前1，中3，尾1，共5碼
                    ElseIf Left(STRCTCS, 1) = "C" Then
                        ' A leading "C" gives the same form with an "I" suffix: "C023" gives
                        ' "D023I".
                        STRCTCS = Replace("D" & Mid(STRCTCS, 2, 3) & "I", " ", "")   '前1，中3，尾1，共5碼
                    Else
                        ' Any other leading digit is also read as tenths: "1318" gives "131.8",
                        ' which the table below maps to "20".
                        STRCTCS = Format(Val(STRCTCS) / 10, "0.0")
                    End If

                    ' The 38 tenths values map in order to the labels "1" to "38". The match is on
                    ' exact text, so the "0.0" format above must produce the same spelling as
                    ' these literals.
                    If STRCTCS = "67.0" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "1"
                    ElseIf STRCTCS = "71.9" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "2"
                    ElseIf STRCTCS = "74.4" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "3"
                    ElseIf STRCTCS = "77.0" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "4"
                    ElseIf STRCTCS = "79.7" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "5"
                    ElseIf STRCTCS = "82.5" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "6"
                    ElseIf STRCTCS = "85.4" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "7"
                    ElseIf STRCTCS = "88.5" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "8"
                    ElseIf STRCTCS = "91.5" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "9"
                    ElseIf STRCTCS = "94.8" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "10"
                    ElseIf STRCTCS = "97.4" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "11"
                    ElseIf STRCTCS = "100.0" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "12"
                    ElseIf STRCTCS = "103.5" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "13"
                    ElseIf STRCTCS = "107.2" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "14"
                    ElseIf STRCTCS = "110.9" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "15"
                    ElseIf STRCTCS = "114.8" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "16"
                    ElseIf STRCTCS = "118.8" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "17"
                    ElseIf STRCTCS = "123.0" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "18"
                    ElseIf STRCTCS = "127.3" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "19"
                    ElseIf STRCTCS = "131.8" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "20"
                    ElseIf STRCTCS = "136.5" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "21"
                    ElseIf STRCTCS = "141.3" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "22"
                    ElseIf STRCTCS = "146.2" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "23"
                    ElseIf STRCTCS = "151.4" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "24"
                    ElseIf STRCTCS = "156.7" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "25"
                    ElseIf STRCTCS = "162.2" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "26"
                    ElseIf STRCTCS = "167.9" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "27"
                    ElseIf STRCTCS = "173.8" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "28"
                    ElseIf STRCTCS = "179.9" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "29"
                    ElseIf STRCTCS = "186.2" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "30"
                    ElseIf STRCTCS = "192.8" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "31"
                    ElseIf STRCTCS = "203.5" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "32"
                    ElseIf STRCTCS = "210.7" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "33"
                    ElseIf STRCTCS = "218.1" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "34"
                    ElseIf STRCTCS = "225.7" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "35"
                    ElseIf STRCTCS = "233.6" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "36"
                    ElseIf STRCTCS = "241.8" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "37"
                    ElseIf STRCTCS = "250.3" Then
                        Form1.DGV.Item(2, SINTFQ).Value = "38"
                    Else
                        ' "D…N" and "D…I" codes and any tenths value not in the table are shown as
                        ' they are.
                        Form1.DGV.Item(2, SINTFQ).Value = STRCTCS
                    End If
                End If

                '如果DCSN不存在
                If STRDCSN = "FFFF" Then
                    '那該頻道4是"off"
                    Form1.DGV.Item(4, SINTFQ).Value = "off"
                Else
                    '否則需要載入DGV，不管給的數值是空白還是正確的數值都直接放
                    '資料整理
                    If Left(STRDCSN, 1) = "0" Then
                        ' Same decoding as the first tone, but with lowercase "d", "n", "i" and
                        ' "off", so the two columns can be told apart.
                        STRDCSN = Format(Val(STRDCSN) / 10, "0.0")
                    ElseIf Left(STRDCSN, 1) = "8" Then
                        STRDCSN = Replace("d" & Mid(STRDCSN, 2, 3) & "n", " ", "")   '前1，中3，尾1，共5碼
                    ElseIf Left(STRDCSN, 1) = "C" Then
                        STRDCSN = Replace("d" & Mid(STRDCSN, 2, 3) & "i", " ", "")   '前1，中3，尾1，共5碼
                    Else
                        STRDCSN = Format(Val(STRDCSN) / 10, "0.0")
                    End If

                    If STRDCSN = "67.0" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "1"
                    ElseIf STRDCSN = "71.9" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "2"
                    ElseIf STRDCSN = "74.4" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "3"
                    ElseIf STRDCSN = "77.0" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "4"
                    ElseIf STRDCSN = "79.7" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "5"
                    ElseIf STRDCSN = "82.5" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "6"
                    ElseIf STRDCSN = "85.4" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "7"
                    ElseIf STRDCSN = "88.5" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "8"
                    ElseIf STRDCSN = "91.5" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "9"
                    ElseIf STRDCSN = "94.8" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "10"
                    ElseIf STRDCSN = "97.4" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "11"
                    ElseIf STRDCSN = "100.0" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "12"
                    ElseIf STRDCSN = "103.5" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "13"
                    ElseIf STRDCSN = "107.2" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "14"
                    ElseIf STRDCSN = "110.9" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "15"
                    ElseIf STRDCSN = "114.8" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "16"
                    ElseIf STRDCSN = "118.8" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "17"
                    ElseIf STRDCSN = "123.0" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "18"
                    ElseIf STRDCSN = "127.3" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "19"
                    ElseIf STRDCSN = "131.8" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "20"
                    ElseIf STRDCSN = "136.5" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "21"
                    ElseIf STRDCSN = "141.3" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "22"
                    ElseIf STRDCSN = "146.2" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "23"
                    ElseIf STRDCSN = "151.4" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "24"
                    ElseIf STRDCSN = "156.7" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "25"
                    ElseIf STRDCSN = "162.2" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "26"
                    ElseIf STRDCSN = "167.9" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "27"
                    ElseIf STRDCSN = "173.8" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "28"
                    ElseIf STRDCSN = "179.9" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "29"
                    ElseIf STRDCSN = "186.2" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "30"
                    ElseIf STRDCSN = "192.8" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "31"
                    ElseIf STRDCSN = "203.5" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "32"
                    ElseIf STRDCSN = "210.7" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "33"
                    ElseIf STRDCSN = "218.1" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "34"
                    ElseIf STRDCSN = "225.7" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "35"
                    ElseIf STRDCSN = "233.6" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "36"
                    ElseIf STRDCSN = "241.8" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "37"
                    ElseIf STRDCSN = "250.3" Then
                        Form1.DGV.Item(4, SINTFQ).Value = "38"
                    Else
                        ' Unmatched values and "d…n" or "d…i" codes go into column 4 unchanged.
                        Form1.DGV.Item(4, SINTFQ).Value = STRDCSN
                    End If
                End If
                ' Each flag is one bit of column 8 in the channel's second row. (byte And mask) \
                ' mask gives 0 or 1, which picks the first or second item of that column's list,
                ' so each list needs at least two items. For example, &H51 (64+16+1) selects item
                ' 1 for columns 5, 8 and 10 and item 0 for columns 7, 9 and 11.
                Form1.DGV.Item(5, SINTFQ).Value = Form1.Column6.Items.Item((ReadData((2 * (SINTFQ + 1) + 6), 8) And 16) \ 16)
                Form1.DGV.Item(7, SINTFQ).Value = Form1.Column8.Items.Item((ReadData((2 * (SINTFQ + 1) + 6), 8) And 4) \ 4)
                Form1.DGV.Item(8, SINTFQ).Value = Form1.Column9.Items.Item((ReadData((2 * (SINTFQ + 1) + 6), 8) And 1) \ 1)
                Form1.DGV.Item(9, SINTFQ).Value = Form1.Column10.Items.Item((ReadData((2 * (SINTFQ + 1) + 6), 8) And 32) \ 32)
                Form1.DGV.Item(10, SINTFQ).Value = Form1.Column11.Items.Item((ReadData((2 * (SINTFQ + 1) + 6), 8) And 64) \ 64)
                Form1.DGV.Item(11, SINTFQ).Value = Form1.Column12.Items.Item((ReadData((2 * (SINTFQ + 1) + 6), 8) And 128) \ 128)
            End If
        Next

        '將FM設定開啟
        With Form1
            ' ReadData(125, 4) is a packed settings byte: bit 1 → CheckBox1, bit 0 → CheckBox2,
            ' bits 2–3 → ComboBox8, bits 4–5 → ComboBox13, bit 6 → ComboBox7.
            .CheckBox1.Checked = CBool(ReadData(125, 4) And &H2)
            .CheckBox2.Checked = CBool(ReadData(125, 4) And &H1)
            ' This uses row 126, column 9; the squelch value below uses row 125, column 9.
            .CheckBox3.Checked = CBool(ReadData(126, 9) And &H1)

            '接收載入
            Try
                ' Bit 3 of ReadData(8, 8), which is also the flag byte of channel 0 read above.
                ' Each Try below falls back to index 0 when the stored value is not a valid index,
                ' because SelectedIndex throws on an out-of-range value.
                .ComboBox6.SelectedIndex = (ReadData(8, 8) And 8) \ 8
            Catch
                .ComboBox6.SelectedIndex = 0
            End Try
            '音量
            Try
                ' The two-bit field is stored one higher than the index: 3 selects index 2, and 0
                ' would give -1, so it is raised to 0.
                If ((ReadData(125, 4) And &HC) \ 4 - 1) < 0 Then
                    .ComboBox8.SelectedIndex = 0
                Else
                    .ComboBox8.SelectedIndex = ((ReadData(125, 4) And &HC) \ 4) - 1
                End If
            Catch
                .ComboBox8.SelectedIndex = 0
            End Try
            '音量打開與關閉
            Try
                ' Bit 6 (64) gives 0 or 1.
                .ComboBox7.SelectedIndex = (ReadData(125, 4) And &H40) \ 64
            Catch
                .ComboBox7.SelectedIndex = 0
            End Try
            '亮度
            Try
                ' Bits 4–5 give 0 to 3.
                .ComboBox13.SelectedIndex = (ReadData(125, 4) And &H30) \ 16
            Catch ex As Exception
                .ComboBox13.SelectedIndex = 0
            End Try
            'Rx載入   與   Tx載入
            Try
                ' The values from here on are whole bytes used directly as list indexes.
                .ComboBox2.SelectedIndex = ReadData(125, 5)
            Catch
                .ComboBox2.SelectedIndex = 0
            End Try
            'RDEV
            Try
                .ComboBox3.SelectedIndex = ReadData(125, 7)
            Catch
                .ComboBox3.SelectedIndex = 0
            End Try
            'Tone
            Try
                .ComboBox4.SelectedIndex = ReadData(125, 8)
            Catch
                .ComboBox4.SelectedIndex = 0
            End Try
            '編碼個數
            Try
                .ComboBox5.SelectedIndex = ReadData(125, 11)
            Catch
                .ComboBox5.SelectedIndex = 0
            End Try
            '逆相
            Try
                ' ComboBox10 and ComboBox12 both read ReadData(125, 6), and ComboBox9 and
                ' ComboBox11 both read ReadData(125, 9).
                .ComboBox10.SelectedIndex = ReadData(125, 6)
            Catch ex As Exception
                ' Unlike the earlier fallbacks, this one also writes 0 back into ReadData, so the
                ' stored byte and the selection agree afterwards.
                ReadData(125, 6) = 0
                .ComboBox10.SelectedIndex = ReadData(125, 6)
            End Try
            'Squelch
            Try
                .ComboBox9.SelectedIndex = ReadData(125, 9)
            Catch ex As Exception
                ReadData(125, 9) = 0
                .ComboBox9.SelectedIndex = ReadData(125, 9)
            End Try
            'CTCSN逆相
            Try
                .ComboBox12.SelectedIndex = ReadData(125, 6)
            Catch ex As Exception
                ReadData(125, 6) = 0
                .ComboBox12.SelectedIndex = ReadData(125, 6)
            End Try
            'DCSI逆相
            Try
                .ComboBox11.SelectedIndex = ReadData(125, 9)
            Catch ex As Exception
                ReadData(125, 9) = 0
                .ComboBox11.SelectedIndex = ReadData(125, 9)
            End Try

            '工作頻道
            If ReadData(125, 10) > 15 Then
                ' A value above 15 is normalized to 255 in ReadData and shown as "OFF". Exit Sub
                ' only skips the lookup loop below.
                ReadData(125, 10) = 255
                .ComboBox14.SelectedIndex = 0
                Exit Sub
            End If
            ' SINTFQ is reused here as an index into ComboBox14.
            For SINTFQ = 0 To (.ComboBox14.Items.Count - 1)
                ' Items hold one-based channel numbers, while the stored value is zero-based: a
                ' stored 2 selects the item 3. "OFF" has a Val of 0 and never matches. If the
                ' channel is empty and so not listed, the loop selects nothing.
                If Val(.ComboBox14.Items.Item(SINTFQ)) = (ReadData(125, 10) + 1) Then
                    .ComboBox14.SelectedIndex = SINTFQ
                    Exit For
                End If
            Next
        End With
    End Sub

    '-------------------------------------------------------------------
    ''' <summary>
    ''' The byte that stands for one character of the password: its character code.
    ''' </summary>
    Public Function MCodeWRITE(ByVal str As String) As Byte
        ' Asc reads only the first character of str; its Integer result is narrowed to Byte
        ' implicitly under Option Strict Off.
        Return Asc(str)
    End Function
    '-------------------------------------------------------------------
    Public Sub WRITEMIMA()   '一個擁有輸出功能的程序，將資料轉成可輸出檔案資料存入WriteData陣列內
        ' An empty new password leaves row 123 and MIMACLEAR unchanged.
        If Form1.TextBox2.Text = "" Then
            Exit Sub
        End If

        ' When the two text boxes hold the same text, the password is cleared instead of stored
        ' again.
        If Form1.TextBox1.Text = Form1.TextBox2.Text Then   '如果原密碼等於新密碼，則解密
            For STRLOOP As Integer = 1 To 8   '解密清通常用於以密碼內容更改APP設定，所以不須多語系解密，而且情況很少
                ' The password takes columns 4 to 11 of row 123 (3 + 1 to 3 + 8); &HFF marks an
                ' unused position.
                ReadData(123, 3 + STRLOOP) = &HFF
            Next
            ' Other code can read this flag to tell that the last write cleared the password.
            MIMACLEAR = True
        Else    '如果原密碼不等於新密碼，則加密
            MIMACLEAR = False
            ' Character i goes to column 3 + i, so "ab12" fills columns 4 to 7 with the character
            ' codes.
            For STRLOOP As Integer = 1 To Len(Form1.TextBox2.Text)
                ReadData(123, 3 + STRLOOP) = MCodeWRITE(Mid(Form1.TextBox2.Text, STRLOOP, 1))
            Next
            ' The remaining positions up to the eighth are set to &HFF; for "ab12" that is columns
            ' 8 to 11, so characters from a longer earlier password do not remain.
            For STRLOOP As Integer = Len(Form1.TextBox2.Text) + 1 To 8
                ReadData(123, 3 + STRLOOP) = &HFF
            Next
        End If
    End Sub
End Module
