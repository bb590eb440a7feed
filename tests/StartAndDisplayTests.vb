<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts the real form through RadioTest, and the assembly attribute above runs these
''' tests one at a time because the tuner is shared.
''' </summary>
Public Class StartAndDisplayTests
    Inherits RadioTest

    <Fact>
    Public Sub StartLoadsTheIniAndPowersTheTunerOn()
        ' The ini sets only the first preset, so preset 2 stays empty, and the frequency 94800
        ' appears as 94.8.
        Start("Preset1=101.3,KLASSIK" & vbCrLf & "Frequency=94800" & vbCrLf & "Mute=1" & vbCrLf)
        ' RDS reaches the display only from a powered tuner with the callback registered.
        WaitFor(Function() Form.PSname.Text = "POP 948")
        Assert.Equal("94.8", Form.frequency.Text)
        Assert.Equal("101.3", Form.p1f.Text)
        Assert.Equal("KLASSIK", Form.p1n.Text)
        Assert.Equal("", Form.p2f.Text)
        Assert.Equal(Color.White, Form.mutelbl.ForeColor)
        Assert.Equal("ear", Form.audiopathlbl.Text)
    End Sub

    <Fact>
    Public Sub FirstStartWithoutIniScansTheBandIntoThePresets()
        ' Passing Nothing deletes PowerRadio.ini, so the form starts with no saved settings.
        Start(Nothing)
        ' The scan finds four stations, so the fourth preset filling marks its end and the fifth
        ' stays empty.
        WaitFor(Function() Form.p4f.Text <> "")
        Assert.Equal({"87.6", "94.8", "101.3", "106.7", ""}, {Form.p1f.Text, Form.p2f.Text, Form.p3f.Text, Form.p4f.Text, Form.p5f.Text})
        ' Without saved presets the radio ends on the first one found.
        WaitFor(Function() Form.PSname.Text = "INFO 87")
        Assert.Equal("87.6", Form.frequency.Text)
    End Sub

    <Fact>
    Public Sub ANewFrequencyResetsTheDisplayThenShowsTheStationsRds()
        Start("Frequency=101300")
        WaitFor(Function() Form.RdsTxt.Text <> "")
        ' The label text doubles the ampersand, which a Label shows as one.
        Assert.Equal("Classics && more", Form.RdsTxt.Text)
        Assert.Equal("KLASSIK", Form.PSname.Text)
        Assert.Equal("Classics", Form.PTY.Text)
        Assert.Equal("NAT", Form.coverage.Text)
        Assert.Contains("KW", Form.RdsDate.Text)

        ' Tunes the device directly with handle 0, bypassing the form's controls.
        FMSetProp(0, FMPropID.FMPROP_FREQUENCY, 94800)
        WaitFor(Function() Form.frequency.Text = "94.8")
        ' The old radiotext is cleared before the new station's RDS arrives.
        Assert.Equal("", Form.RdsTxt.Text)
        Assert.Equal("AREA", Form.coverage.Text)
        WaitFor(Function() Form.RdsTxt.Text <> "")
        Assert.StartsWith("Now playing", Form.RdsTxt.Text)
        Assert.Equal("POP 948", Form.PSname.Text)
        ' Radiotext over 45 characters scrolls to the left.
        Dim left As Integer = Form.RdsTxt.Left
        WaitFor(Function() Form.RdsTxt.Left < left)
    End Sub
End Class
