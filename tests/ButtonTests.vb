''' <summary>
''' Drives the radio form's buttons through the RadioTest helpers and checks both what the form
''' shows and what the tuner holds, as read back with TunerValue. Each test starts from a settings
''' text, waits until the display settles, then clicks, presses, releases or raises events and
''' asserts the result. The form shows frequencies in MHz with one decimal and the tuner holds them
''' in kHz, so "101.3" corresponds to 101300.
''' </summary>
Public Class ButtonTests
    Inherits RadioTest

    ''' <summary>
    ''' A bar counts as lit only while its BackColor equals Color.Gold. Color equality also compares
    ''' the known-color identity, not just the ARGB value.
    ''' </summary>
    Private Shared Function Lit(ByVal bar As Control) As Boolean
        Return bar.BackColor = Color.Gold
    End Function

    <Fact>
    Public Sub StepTuningMovesATenthAndRepeatsWhileHeld()
        Start("Frequency=101300")
        WaitFor(Function() Form.frequency.Text = "101.3")
        ClickOn(Form.fUplbl)
        WaitFor(Function() Form.frequency.Text = "101.4")
        ' Holding the down button from 101.4 must reach 100.9, five steps of 0.1, which only a
        ' repeat while held can do.
        Press(Form.fDownimg)
        WaitFor(Function() Form.frequency.Text = "100.9")
        Release(Form.fDownimg)
        Dim stopped As String = Form.frequency.Text
        Pump(1000)
        Assert.Equal(stopped, Form.frequency.Text)
        ' The shown text converted back to kHz, for example "100.9" to 100900, must equal the
        ' tuner's frequency.
        Assert.Equal(CInt(CDbl(stopped) * 1000), TunerValue(FMPropID.FMPROP_FREQUENCY))
    End Sub

    <Fact>
    Public Sub SeekFindsTheNextStationUpAndDown()
        Start("Frequency=101300")
        WaitFor(Function() Form.frequency.Text = "101.3")
        ClickOn(Form.fSearchFwdlbl)
        Assert.Equal("SEEK ->", Form.PSname.Text)
        WaitFor(Function() Form.frequency.Text = "106.7")
        ClickOn(Form.fSearchBackimg)
        Assert.Equal("<- SEEK", Form.PSname.Text)
        WaitFor(Function() Form.frequency.Text = "101.3")
        ' Below the default sensitivity, the weak station at 89.1 is passed by.
        ClickOn(Form.fSearchBacklbl)
        WaitFor(Function() Form.frequency.Text = "94.8")
        ClickOn(Form.fSearchBacklbl)
        WaitFor(Function() Form.frequency.Text = "87.6")
    End Sub

    <Fact>
    Public Sub VolumeStepsAndTheBarsFollow()
        Start("Frequency=101300")
        WaitFor(Function() Lit(Form.VOL7) AndAlso Not Lit(Form.VOL8))
        Press(Form.volUp)
        Release(Form.volUp)
        ' This is asserted without waiting, so one press and release gives exactly one step, here
        ' to 57, with the eighth bar lit and the ninth dark.
        Assert.Equal(57, TunerValue(FMPropID.FMPROP_VOLUME))
        Assert.True(Lit(Form.VOL8) AndAlso Not Lit(Form.VOL9))
        Press(Form.volDown)
        WaitFor(Function() TunerValue(FMPropID.FMPROP_VOLUME) = 0)
        Release(Form.volDown)
        WaitFor(Function() Not Lit(Form.VOL1))
    End Sub

    <Fact>
    Public Sub SignalMeterFollowsTheTunedStation()
        Start("Frequency=101300")
        WaitFor(Function() Form.RSSIlbl.Text = "75")
        Assert.True(Lit(Form.RSSI11) AndAlso Not Lit(Form.RSSI12))
        ClickOn(Form.fUplbl)
        WaitFor(Function() Form.RSSIlbl.Text = "0")
        Assert.False(Lit(Form.RSSI1))
    End Sub

    <Fact>
    Public Sub AudioTogglesFlipTheTunerAndTheirLabels()
        Start("Frequency=101300")
        WaitFor(Function() Form.frequency.Text = "101.3")
        ClickOn(Form.audiopathlbl)
        Assert.Equal("spk", Form.audiopathlbl.Text)
        Assert.Equal(0, TunerValue(FMPropID.FMPROP_AUDIOPATH))
        ' mutelbl2 and mutelbl both flip the same tuner mute. It is switched on here, shown by a
        ' white mutelbl, and off again below, shown gray.
        ClickOn(Form.mutelbl2)
        Assert.Equal(Color.White, Form.mutelbl.ForeColor)
        Assert.Equal(1, TunerValue(FMPropID.FMPROP_MUTE))
        ClickOn(Form.blendimg)
        Assert.Equal(Color.Gray, Form.blendlbl.ForeColor)
        Assert.Equal(1, TunerValue(FMPropID.FMPROP_STEREOBLEND))
        ClickOn(Form.stereolbl)
        Assert.Equal(Color.Gray, Form.stereolbl.ForeColor)
        Assert.Equal(1, TunerValue(FMPropID.FMPROP_MONO))
        ClickOn(Form.mutelbl)
        Assert.Equal(Color.Gray, Form.mutelbl.ForeColor)
        Assert.Equal(0, TunerValue(FMPropID.FMPROP_MUTE))
    End Sub

    <Fact>
    Public Sub ARightClickRunsNoButton()
        Start("Frequency=101300")
        WaitFor(Function() Form.frequency.Text = "101.3")
        ' The right-button press is sent straight to the label's OnMouseDown, and neither a single
        ' step nor a repeat may follow within half a second.
        Raise(Form.fUplbl, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        Pump(500)
        Assert.Equal("101.3", Form.frequency.Text)
    End Sub

    <Fact>
    Public Sub PowerOffSavesAndCloses()
        Start("Frequency=101300")
        WaitFor(Function() Form.PSname.Text = "KLASSIK")
        ' Deleting the file first means the later check can only pass if this power-off wrote it.
        File.Delete(IniPath)
        Raise(Form.pwr, "OnClick", EventArgs.Empty)
        Assert.Equal("WAIT", Form.frequency.Text)
        Assert.Equal("PWR off", Form.PSname.Text)
        Assert.True(Form.IsDisposed)
        Assert.Contains("Frequency=101300", File.ReadAllText(IniPath))
    End Sub
End Class
