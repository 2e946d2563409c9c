''' <summary>
''' Fills the shared image with channels and settings, runs SelectIni, and checks what the grid and
''' controls show. This includes how the band list follows the channel frequencies and how transmit
''' codes are labelled.
''' </summary>
Public Class DisplayTests
    <Fact>
    Sub ReadImageShowsChannelsAndSettings()
        Dim main = OpenForm1()
        EmptyChannels()
        PutChannel(1, "44600625", &H670, &H8023, &H91)
        PutChannel(2, "46397500", &HFFFF, &H1318, &H0)
        ' The settings bytes sit in rows 125 and 126, after the channel rows.
        ReadData(125, 4) = &H5A
        ReadData(126, 9) = &H1
        ReadData(125, 10) = 1

        SelectIni()

        Assert.Equal("1", main.DGV(1, 0).Value)
        Assert.Equal("1", main.DGV(2, 0).Value)
        Assert.Equal("d023n", main.DGV(4, 0).Value)
        Assert.Equal({"Yes", "Wide", "Skip", "No", "No", "Yes"}, {5, 7, 8, 9, 10, 11}.Select(Function(c) main.DGV(c, 0).Value))
        Assert.Equal("1a", main.DGV(1, 1).Value)
        ' Tone &HFFFF shows OFF. A channel left at &HFF everywhere shows nothing, as row 3 checks.
        Assert.Equal("OFF", main.DGV(2, 1).Value)
        Assert.Equal("20", main.DGV(4, 1).Value)
        Assert.Null(main.DGV(1, 2).Value)
        Assert.Null(main.DGV(2, 2).Value)
        Assert.Equal(1, main.ComboBox1.SelectedIndex)
        Assert.True(main.CheckBox1.Checked)
        Assert.False(main.CheckBox2.Checked)
        Assert.True(main.CheckBox3.Checked)
        Assert.Equal(1, main.ComboBox7.SelectedIndex)
        Assert.Equal(1, main.ComboBox8.SelectedIndex)
        Assert.Equal(1, main.ComboBox13.SelectedIndex)
        Assert.Equal(2, main.ComboBox14.SelectedIndex)

        ' Bit 5 would give Brightness index 2 of its two; it shows Off, as ReadToLoad does.
        ReadData(125, 4) = &H20
        SelectIni()
        Assert.Equal(0, main.ComboBox13.SelectedIndex)
    End Sub

    <Fact>
    Sub BandFollowsComboBox1AndReadingKeepsAMatchingBand()
        Dim main = OpenForm1()
        ' Picking band 1 sets its limits at once, before any read.
        main.ComboBox1.SelectedIndex = 1
        Assert.Equal({463, 465}, {RXFQMin, RXFQMax})
        main.ComboBox1.SelectedIndex = 0
        EmptyChannels()
        ' With band 0 already selected, a channel at 44600625 in 446-447 keeps that band after
        ' reading.
        PutChannel(1, "44600625", &H670, &H8023, &H0)

        SelectIni()

        Assert.Equal(0, main.ComboBox1.SelectedIndex)
        Assert.Equal({446, 447}, {RXFQMin, RXFQMax})
        ' Clearing the list selects nothing and keeps the limits.
        Form1_Asetup()
        Assert.Equal({446, 447}, {RXFQMin, RXFQMax})
    End Sub

    <Fact>
    Sub TxCodeColumnShowsOffInvertedAndNormalCodes()
        Dim main = OpenForm1()
        EmptyChannels()
        PutChannel(1, "44600625", &H670, &HFFFF, &H0)
        PutChannel(2, "44601875", &H670, &HC023, &H0)
        PutChannel(3, "44603125", &H670, &H8023, &H0)

        SelectIni()

        ' &HFFFF shows off. With the same low part 023, the top bits of &HC023 give d023i and
        ' those of &H8023 give d023n.
        Assert.Equal({"off", "d023i", "d023n"}, {0, 1, 2}.Select(Function(r) main.DGV(4, r).Value))
    End Sub
End Class
