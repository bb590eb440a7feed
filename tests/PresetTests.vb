''' <summary>
''' Checks the preset slots, the scan menu and the settings file, picking context-menu entries by
''' submenu and index with Choose. Checked reads back the texts of the ticked entries in one submenu
''' of the scan button, and every expectation holds a single text, so each submenu keeps one tick.
''' Settings come in through the text given to Start and go out through the file at IniPath.
''' </summary>
Public Class PresetTests
    Inherits RadioTest

    ''' <summary>
    ''' These are the positions of the submenus in the scan button's context menu. ScanBand is
    ''' chosen with no item index, so choosing it runs the scan itself.
    ''' </summary>
    Private Const ScanBand As Integer = 0, Sensitivity As Integer = 1, Band As Integer = 2

    Private Function Checked(ByVal submenu As Integer) As String()
        Dim items As New List(Of String)
        For Each item As MenuItem In Form.scan.ContextMenu.MenuItems(submenu).MenuItems
            If item.Checked Then items.Add(item.Text)
        Next
        Return items.ToArray()
    End Function

    <Fact>
    Public Sub ScanBandFillsThePresetsFromTheChosenBandAndSensitivity()
        Start("Preset4=106.7,ROCK" & vbCrLf & "Frequency=101300" & vbCrLf)
        WaitFor(Function() Form.PSname.Text = "KLASSIK")
        Choose(Form.scan, Sensitivity, 4)
        Choose(Form.scan, Band, 1)
        Assert.Equal({"4"}, Checked(Sensitivity))
        Assert.Equal({"Japan (76.0-91.0 MHz)"}, Checked(Band))
        Choose(Form.scan, ScanBand)
        ' This is checked straight after choosing, so the scan mutes the tuner before it starts
        ' stepping.
        Assert.Equal(1, TunerValue(FMPropID.FMPROP_MUTE))
        ' 89.1 reaches sensitivity 4 only; 94.8 and up lie outside the Japan band.
        WaitFor(Function() Form.p3f.Text <> "")
        ' The three stations found fill slots 1 to 3 from low to high. Slot 4 keeps 106.7 ROCK
        ' from the settings text, so the scan writes no more slots than it found stations.
        Assert.Equal({"76.5", "87.6", "89.1", "106.7"}, {Form.p1f.Text, Form.p2f.Text, Form.p3f.Text, Form.p4f.Text})
        ' After the scan the tuner goes back to 101.3 and unmutes, even though 101.3 lies outside
        ' the Japan band just chosen.
        WaitFor(Function() Form.frequency.Text = "101.3")
        Assert.Equal(0, TunerValue(FMPropID.FMPROP_MUTE))
        Assert.Equal(101300, TunerValue(FMPropID.FMPROP_FREQUENCY))
    End Sub

    <Fact>
    Public Sub BandAndSensitivityAreLoadedAndSaved()
        Start("FMBand=1" & vbCrLf & "MinSeekRSSI=3" & vbCrLf)
        Assert.Equal({"3"}, Checked(Sensitivity))
        Assert.Equal({"Japan (76.0-91.0 MHz)"}, Checked(Band))
        Choose(Form.scan, Band, 2)
        Choose(Form.scan, Sensitivity, 9)
        Raise(Form.dbgsave, "OnClick", EventArgs.Empty)
        Dim saved As String = File.ReadAllText(IniPath)
        ' The file stores the chosen item indexes: band item 2 as FMBand=2 and sensitivity item 9
        ' as MinSeekRSSI=9.
        Assert.Contains("FMBand=2", saved)
        Assert.Contains("MinSeekRSSI=9", saved)
    End Sub

    <Fact>
    Public Sub APresetTunesItsFrequencyAndAnEmptyOneNothing()
        Start("Preset2=94.8,POP" & vbCrLf & "Frequency=101300" & vbCrLf)
        WaitFor(Function() Form.PSname.Text = "KLASSIK")
        ClickOn(Form.p2n)
        WaitFor(Function() Form.frequency.Text = "94.8")
        ClickOn(Form.p5f)
        Pump(500)
        Assert.Equal("94.8", Form.frequency.Text)
        Assert.Equal(94800, TunerValue(FMPropID.FMPROP_FREQUENCY))
    End Sub

    <Fact>
    Public Sub PresetMenuStoresClearsAndRenamesOnePreset()
        Start("Preset1=87.6,INFO" & vbCrLf & "Preset2=94.8,POP" & vbCrLf & "Frequency=101300" & vbCrLf)
        WaitFor(Function() Form.PSname.Text = "KLASSIK")
        Choose(Form.p3, 0)
        Assert.Equal({"101.3", "KLASSIK"}, {Form.p3f.Text, Form.p3n.Text})
        Choose(Form.p1, 1)
        Assert.Equal({"", ""}, {Form.p1f.Text, Form.p1n.Text})
        Assert.Equal({"94.8", "POP"}, {Form.p2f.Text, Form.p2n.Text})

        Choose(Form.p2, 2)
        Assert.True(Form.TextBox.Visible)
        Assert.Equal("POP", Form.TextBox.Text)
        Form.TextBox.Text = "MY POP"
        Raise(Form.TextBox, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal("MY POP", Form.p2n.Text)
        Assert.False(Form.TextBox.Visible)
        ' Leaving the box ends editing too.
        Choose(Form.p3, 2)
        Form.TextBox.Text = "CLASSIC"
        Raise(Form.TextBox, "OnLostFocus", EventArgs.Empty)
        Assert.Equal("CLASSIC", Form.p3n.Text)
        Assert.Equal("MY POP", Form.p2n.Text)
    End Sub

    <Fact>
    Public Sub SaveThenLoadBringsPresetsAndSettingsBack()
        Start("Preset1=101.3,KLASSIK" & vbCrLf & "Frequency=101300" & vbCrLf & "Mute=1" & vbCrLf)
        WaitFor(Function() Form.PSname.Text = "KLASSIK")
        Raise(Form.dbgsave, "OnClick", EventArgs.Empty)
        Choose(Form.p1, 1)
        ClickOn(Form.mutelbl)
        Assert.Equal(0, TunerValue(FMPropID.FMPROP_MUTE))
        Raise(Form.dbgload, "OnClick", EventArgs.Empty)
        Assert.Equal({"101.3", "KLASSIK"}, {Form.p1f.Text, Form.p1n.Text})
        Assert.Equal(1, TunerValue(FMPropID.FMPROP_MUTE))
    End Sub

    <Fact>
    Public Sub LoadSkipsOutOfRangeValues()
        Start("Frequency=76000" & vbCrLf & "FMBand=3" & vbCrLf & "MinSeekRSSI=12" & vbCrLf & _
              "Preset0=99.9,ZERO" & vbCrLf & "Preset16=99.9,SIXTEEN" & vbCrLf & "Preset15=106.7,ROCK" & vbCrLf)
        ' MinSeekRSSI=12 and FMBand=3 are skipped, so sensitivity 7 and the CCIR band stay ticked.
        Assert.Equal({"7"}, Checked(Sensitivity))
        Assert.Equal({"CCIR (87.5-108.0 MHz)"}, Checked(Band))
        Assert.Equal("106.7", Form.p15f.Text)
        Pump(300)
        ' 76000 kHz lies below the CCIR range, so that setting is skipped and the tuner sits at
        ' the band's lower edge, 87500.
        Assert.Equal(87500, TunerValue(FMPropID.FMPROP_FREQUENCY))
    End Sub
End Class
