' Drives the radio form's tuner screen. On load it opens the FM device handle hFM, powers it on,
' copies its properties into labels and menus, registers an RDS callback and starts a 200 ms
' timer. The device reports events as reason codes to RdsCallback, and UpdateControls handles them
' on the UI thread: frequency codes reset the display or continue a scan, and other codes refresh
' station name, program info, radio text and date. ScanBand is a seek chain, advanced one step per
' frequency callback, that fills the preset labels. tmr_Tick handles press-and-hold repeats,
' volume and RSSI bars and scrolling text, using the shared counters fcpending, fspending and
' btnRepeatWait.
Imports PowerRadio.My.Resources
Imports System.Text


Partial Public Class PowerRadio
    Inherits System.Windows.Forms.Form

    Private Sub PowerRadio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim ctl As MenuItem


        ' Refresh and DoEvents paint the form before the device calls below, which may take a
        ' moment.
        Me.Refresh()
        Application.DoEvents()
        ' The delegate is kept in the RdsCBptr field so it stays referenced while the device side
        ' may still call it.
        RdsCBptr = New RdsCallbackDelegate(AddressOf RdsCallback)
        GC.KeepAlive(RdsCBptr)        ' keep delegate

        ' RdsInit returns 0 on failure, and nothing below may run without a valid hFM, so the
        ' application exits here.
        hFM = RdsInit()
        If hFM = 0 Then
            MsgBox("cant open GFMAPI")
            Application.Exit()
            Exit Sub
        End If

        ret = FMPowerOn(hFM, -1, 0) ' set power in v2 mode. Video disabled.

        ' PresetsLoad's result decides, at the end of this handler, whether a full scan must fill
        ' the presets.
        presetok = PresetsLoad()

        'set up controls
        FMGetProp(hFM, FMPropID.FMPROP_AUDIOPATH, i)
        ' Each property read reuses i, so each label reflects only the value read just before it.
        audiopathlbl.Text = IIf(i <> 0, "ear", "spk")
        FMGetProp(hFM, FMPropID.FMPROP_MUTE, i)
        mutelbl.ForeColor = IIf(i <> 0, Color.White, Color.Gray)
        FMGetProp(hFM, FMPropID.FMPROP_STEREOBLEND, i)
        blendlbl.ForeColor = IIf(i <> 0, Color.Gray, Color.White)
        FMGetProp(hFM, FMPropID.FMPROP_MONO, i)
        stereolbl.ForeColor = IIf(i <> 0, Color.Gray, Color.White)
        RdsRegisterCallback(RdsCBptr)

        ' Each menu item's text is read as a number; the item matching g_MinSeekRSSI is checked
        ' and all others are cleared.
        For Each ctl In CtxScan_SetRSSI.MenuItems
            If CDbl(ctl.Text) = g_MinSeekRSSI Then
                ctl.Checked = True
            Else
                ctl.Checked = False
            End If
        Next
        ' Only band values 0, 1 and 2 change the menu checks; any other value leaves them as
        ' designed.
        Select Case g_Band
            Case 0
                CtxScan_SetBandCCIR.Checked = True
                CtxScan_SetBandJPN.Checked = False
                CtxScan_SetBandWIDEJPN.Checked = False
            Case 1
                CtxScan_SetBandJPN.Checked = True
                CtxScan_SetBandCCIR.Checked = False
                CtxScan_SetBandWIDEJPN.Checked = False
            Case 2
                CtxScan_SetBandWIDEJPN.Checked = True
                CtxScan_SetBandJPN.Checked = False
                CtxScan_SetBandCCIR.Checked = False
        End Select

        ' At 200 ms per tick, the countdowns in tmr_Tick turn into time: 3 ticks is about 600 ms,
        ' 4 ticks about 800 ms.
        tmr.Interval = 200
        tmr.Enabled = True

        ' With no stored presets, a scan starts at once and its results become the presets.
        If Not presetok Then ScanBand(0)
    End Sub

    Public Sub UpdateControls(ByVal why As Integer)
        ' RDS callbacks may come from a non-UI thread; Invoke runs this same method on the form's
        ' thread and waits for it to finish.
        If Me.InvokeRequired Then
            Dim d As New UpdateControlsDelegate(AddressOf UpdateControls)
            ' A closed form cannot be invoked, so callbacks arriving after disposal are dropped.
            If Not Me.IsDisposed Then
                Me.Invoke(d, New Object() {why})
            End If
        Else
            Dim isStereo, isArtificialHead, isCompressed, hasDynamicPTY, AFenhRecv As Integer
            Dim stringPS As StringBuilder
            Dim CountryID, CoverageAreaID, ProgramReferenceID, ProgramTypeID, ProgramTypeInternationalID As Integer

            Select Case why
                ' Codes 10 to 14 map to ScanBand reasons by subtracting 10: 11 gives reason 1
                ' (station found), 12 gives reason 2 (scan end), 10 gives reason 0, which only
                ' seeks on.
                Case 10, 11, 12, 13, 14, UpdateType.UPDFrequency
                    ' Clearing fcpending lets tmr_Tick issue the next held-button frequency step.
                    fcpending = 0
                    ' For codes 10 to 14 the tuned frequency is read back from the device; for
                    ' UPDFrequency g_frequency is used as it stands.
                    If why <> UpdateType.UPDFrequency Then g_frequency = RdsGetFrequency()
                    If fspending Then 'continue scanning
                        PSname.Text = "SCAN"
                        PSname.ForeColor = Color.Gold
                        ScanBand(why - 10)
                    Else                'end of scan, park panel and show the no info state
                        PSname.Text = "--------"
                        PSname.ForeColor = Color.DarkGoldenrod
                        fcwait = 2 'ignore several "Found" call back within short time
                    End If
                    ' g_frequency is in kHz: 98500 shows as "98.5".
                    frequency.Text = Format(g_frequency / 1000, "#00.0")
                    frequency.ForeColor = Color.Gold
                    RdsTxt.Text = ""
                    RdsTxtP.Text = ""
                    TP.ForeColor = Color.DarkGoldenrod
                    TA.ForeColor = Color.DarkGoldenrod
                    coverage.Text = "AREA"
                    coverage.ForeColor = Color.DarkGoldenrod
                    PTY.Text = "PTY"
                    PTY.ForeColor = Color.DarkGoldenrod
                    MS.ForeColor = Color.DarkGoldenrod
                    DIstereo.ForeColor = Color.DarkGoldenrod
                    DIart.ForeColor = Color.DarkGoldenrod
                    DIcompressed.ForeColor = Color.DarkGoldenrod
                    DIdynPTY.ForeColor = Color.DarkGoldenrod
                    RdsCLK.ForeColor = Color.DarkGoldenrod
                    TMCavail.ForeColor = Color.DarkGoldenrod
                    EONavail.ForeColor = Color.DarkGoldenrod
                    RdsDate.Text = ""


                ' Station name arrived: the PS name and the program, decoder and group flags are
                ' all read and shown together.
                Case 2
                    stringPS = New StringBuilder(20)
                    RdsGetPSname(stringPS)
                    ' Doubling & makes a Windows Forms label show a literal ampersand instead of
                    ' treating it as a mnemonic marker.
                    stringPS = stringPS.Replace("&", "&&")
                    PSname.Text = stringPS.ToString
                    PSname.ForeColor = Color.Gold
                    'Program Types display
                    ret = RdsGetPI(CountryID, CoverageAreaID, ProgramReferenceID, AFenhRecv, ProgramTypeID, ProgramTypeInternationalID)
                    ' AFenhRecv above 1 lights TP, and exactly 3 also lights TA.
                    TP.ForeColor = IIf(AFenhRecv > 1, Color.Gold, Color.DarkGoldenrod)
                    TA.ForeColor = IIf(AFenhRecv = 3, Color.Lime, Color.DarkGoldenrod)
                    ' CoverageAreaID and ProgramTypeID index the lookup tables directly, so they
                    ' must lie within those tables' ranges.
                    coverage.Text = RDSCoverageAreas(CoverageAreaID)
                    coverage.ForeColor = Color.Gold
                    PTY.Text = RDSProgramTypesShort(ProgramTypeID)
                    PTY.ForeColor = Color.Gold
                    MS.ForeColor = IIf(ProgramTypeInternationalID <> 0, Color.Gold, Color.DarkGoldenrod)
                    'Decoder identification
                    ret = RdsGetDI(isStereo, isArtificialHead, isCompressed, hasDynamicPTY)
                    DIstereo.ForeColor = IIf(isStereo <> 0, Color.Gold, Color.DarkGoldenrod)
                    DIart.ForeColor = IIf(isArtificialHead <> 0, Color.Gold, Color.DarkGoldenrod)
                    DIcompressed.ForeColor = IIf(isCompressed <> 0, Color.Gold, Color.DarkGoldenrod)
                    DIdynPTY.ForeColor = IIf(hasDynamicPTY <> 0, Color.Gold, Color.DarkGoldenrod)
                    'Radiotext+, clock, EON
                    Dim RTplusText, EONtext, ClockAvail As Integer
                    ret = RdsGetGroupInfo(RTplusText, EONtext, ClockAvail)
                    RdsCLK.ForeColor = IIf(ClockAvail <> 0, Color.Gold, Color.DarkGoldenrod)
                    TMCavail.ForeColor = IIf(RTplusText <> 0, Color.Gold, Color.DarkGoldenrod)
                    EONavail.ForeColor = IIf(EONtext <> 0, Color.Gold, Color.DarkGoldenrod)
                Case 3
                    ' After a tune, fcwait (set to 2) makes the next two text callbacks return
                    ' early, so text from the previous station is not shown.
                    If fcwait > 0 Then   ' wait few sec
                        fcwait -= 1
                        Exit Sub
                    End If
                    Dim stringtext As StringBuilder
                    Dim RDSText As String
                    Dim newTEXT As Boolean
                    Dim slidePRE As Boolean
                    stringtext = New StringBuilder(64)
                    RdsGetTxt(stringtext)
                    RDSText = stringtext.ToString()
                    RDSText = RDSText.Trim()
                    RDSText = RDSText.Replace("&", "&&")

                    newTEXT = False
                    ' A text that is a prefix of what is shown counts as nothing new: with "HELLO
                    ' WORLD" shown, "HELLO" changes nothing.
                    If RDSText.Length <= RdsTxt.Text.Length Then
                        If Strings.Left(RdsTxt.Text, RDSText.Length) <> RDSText Then newTEXT = True
                    Else
                        newTEXT = True
                    End If
                    If newTEXT = True Then
                        slidePRE = True
                        ' A longer text that extends the shown one is a continuation and leaves
                        ' RdsTxtP alone: "HELLO" then "HELLO WORLD". An unrelated text, such as
                        ' "NEWS" after "HELLO", moves the old text into RdsTxtP.
                        If (RDSText.Length > RdsTxt.Text.Length) Then If Strings.Left(RDSText, RdsTxt.Text.Length) = RdsTxt.Text Then slidePRE = False
                        If slidePRE Then RdsTxtP.Text = RdsTxt.Text
                        RdsTxt.Text = RDSText
                        ' Each new text starts unscrolled; tmr_Tick scrolls it only when it is
                        ' longer than 45 characters.
                        RdsTxt.Left = 0
                    End If
                Case 4
                    'DateTime
                    Dim StationDay, StationMonth As Integer
                    Dim Year As Integer
                    Dim localtimeOffset As Integer
                    Dim localMinute, localHour As Integer
                    Dim dayOfWeek, week, weekYear As Integer
                    Dim weekdayName As String
                    Dim UTCdate As String
                    ' The local offset is divided by 2 for display, so it counts half hours: 3
                    ' shows "UTC+1.5", -2 shows "UTC-1", 0 shows "UTC0".
                    ret = RdsGetDate(localtimeOffset, localHour, localMinute, Year, StationMonth, StationDay, dayOfWeek, week, weekYear)
                    weekdayName = RdsWeekDay(dayOfWeek)
                    UTCdate = weekdayName & ".  " _
                    & Format(StationDay, "00") & "." _
                    & Format(StationMonth, "00") & "." _
                    & Format(Year, "0000") & "  "
                    UTCdate = UTCdate _
                    & Format(localHour, "00") & ":" _
                    & Format(localMinute, "00") & "    "
                    UTCdate &= IIf(localtimeOffset > 0, "UTC+", "UTC") & Format(localtimeOffset / 2, "#0.#") & "    "
                    ' The week and its year are printed with two and four digits.
                    UTCdate = UTCdate & "KW " & Format(week, "00") & "/" & Format(weekYear, "0000")
                    RdsDate.Text = UTCdate
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Entry point called by the device with a reason code; all work is done by UpdateControls,
    ''' which may marshal it to the UI thread.
    ''' </summary>
    Public Sub RdsCallback(ByVal why As Integer)
        UpdateControls(why)
    End Sub

    ''' <summary>
    ''' Depth-first search by Name through all nested children, returning the first match or
    ''' Nothing. Callers use the result without a check, so every name they build must exist.
    ''' </summary>
    Private Function FindControl(ByVal ControlName As String, ByVal CurrentControl As Control) As Control

        Dim result As Control

        For Each result In CurrentControl.Controls
            If result.Name = ControlName Then Return result
            result = FindControl(ControlName, result)
            If Not result Is Nothing Then Return result
        Next

        Return Nothing

    End Function

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmr.Tick
        Dim vol As Integer

        ' The timer is off while this handler runs and is restarted at its end.
        tmr.Enabled = False

        If VOLupdDur > 0 Then
            VOLupdDur -= 1
            ' Once armed, the volume bars are redrawn every 4 ticks, about 800 ms.
            If VOLupdDur = 0 Then UpdateVolumeBars() : VOLupdDur = 4
        End If
        If RSSIupdDur > 0 Then
            RSSIupdDur -= 1
            If RSSIupdDur = 0 Then UpdateRSSIbars()
        End If

        ' A held button repeats only while no frequency change is waiting for its callback, so
        ' steps never run ahead of the tuner.
        If btnRepeatWait > 0 And btnRepeatAction <> RepeatAction.REPnothing And fcpending = 0 Then
            btnRepeatWait -= 1
            If btnRepeatWait = 0 Then
                Select Case btnRepeatAction
                    Case RepeatAction.REPfdown
                        ' One step is 100 kHz: 98000 goes to 97900, shown as 97.9.
                        g_frequency -= 100
                        FMSetProp(hFM, FMPropID.FMPROP_FREQUENCY, g_frequency)
                        ' After the first delay of 3 ticks set on MouseDown, btnRepeatWait = 1
                        ' repeats the action on every later tick.
                        btnRepeatWait = 1
                        fcpending = 1
                    Case RepeatAction.REPfup
                        g_frequency += 100
                        FMSetProp(hFM, FMPropID.FMPROP_FREQUENCY, g_frequency)
                        btnRepeatWait = 1
                        fcpending = 1
                    Case RepeatAction.REPvoldown
                        FMGetProp(hFM, FMPropID.FMPROP_VOLUME, vol)
                        ' vol is an Integer, so the result is rounded: 50 - 6.67 = 43.33 is stored
                        ' as 43, and then clamped to 0..100.
                        vol -= 6.67
                        If vol < 0 Then vol = 0
                        FMSetProp(hFM, FMPropID.FMPROP_VOLUME, vol)
                        UpdateVolumeBars()
                        btnRepeatWait = 1
                    Case RepeatAction.REPvolup
                        FMGetProp(hFM, FMPropID.FMPROP_VOLUME, vol)
                        vol += 6.67
                        If vol > 100 Then vol = 100
                        FMSetProp(hFM, FMPropID.FMPROP_VOLUME, vol)
                        UpdateVolumeBars()
                        btnRepeatWait = 1
                End Select
            End If
        End If
        ' Text over 45 characters scrolls 10 px left per tick and jumps back to half the screen
        ' width once half of it has left the view.
        If RdsTxt.Text.Length > 45 Then 'rds text
            If RdsTxt.Left < -(RdsTxt.Width / 2) Then
                RdsTxt.Left = Screen.PrimaryScreen.Bounds.Width / 2
                ' The prefix line is reset together with the main line so that both restart from
                ' the same place.
                If RdsTxtP.Text.Length > 45 Then RdsTxtP.Left = Screen.PrimaryScreen.Bounds.Width / 2
            End If
            RdsTxt.Left -= 10
        Else
            RdsTxt.Left = 0
        End If

        If RdsTxtP.Text.Length > 45 Then 'rds text prefix
            RdsTxtP.Left -= 10
            If RdsTxtP.Left < -(RdsTxtP.Width / 2) Then RdsTxtP.Left = Screen.PrimaryScreen.Bounds.Width / 2
        Else
            RdsTxtP.Left = 0
        End If

        tmr.Enabled = True

    End Sub

    Private Sub UpdateVolumeBars()
        Dim vol As Integer
        FMGetProp(hFM, FMPropID.FMPROP_VOLUME, vol)
        LightBars("VOL", vol)
    End Sub

    Private Sub UpdateRSSIbars()
        Dim rssi As Integer
        FMGetProp(hFM, FMPropID.FMPROP_RSSI, rssi)
        RSSIlbl.Text = rssi.ToString
        LightBars("RSSI", rssi)
        ' tmr_Tick counts this down once, so it is armed again here to keep the meter following.
        RSSIupdDur = 4
    End Sub

    ''' <summary>
    ''' Lights as many of the bars prefix1 to prefix15 as level (0 to 100) covers.
    ''' </summary>
    Private Sub LightBars(ByVal prefix As String, ByVal level As Integer)
        For i As Integer = 1 To 15
            ' Example: level 40 gives 600, so bars 1 to 6 (100 to 600) are gold and 7 to 15 are
            ' dark; level 100 lights all 15.
            FindControl(prefix & i, Me).BackColor = IIf(i * 100 <= level * 15, Color.Gold, Color.DarkGoldenrod)
        Next
    End Sub

    ''' <summary>
    ''' Two-phase scan. When fspending is False, this mutes, saves the current frequency in
    ''' scanReturnFrequency, starts at 108000 kHz and seeks forward. While scanning, reason 1 stores
    ''' the station in the next preset, and reason 2 restores scanReturnFrequency and unmutes.
    ''' </summary>
    Private Sub ScanBand(ByVal reason As Object)

        If fspending Then
            ' reason is compared as an integer. Reason 0 and other codes fall to the plain forward
            ' seek below.
            If reason = 2 Then 'scan end
                ' Clearing fspending makes later frequency callbacks show the idle state instead
                ' of continuing the scan.
                fspending = 0
                ret = FMSetProp(hFM, FMPropID.FMPROP_FREQUENCY, scanReturnFrequency)
                'NOW SET MUTE FALSE!
                ret = FMSetProp(hFM, FMPropID.FMPROP_MUTE, 0)


                ' If no presets were loaded, the scan result replaces the saved frequency: the
                ' first found preset, p1f, is tuned instead of scanReturnFrequency.
                If Not presetok Then 'if presets not read, tune to the first preset
                    Dim ctl As Control
                    ctl = FindControl("p1f", Me)
                    ' The label holds MHz, so "98.5" becomes 98500 kHz. An empty first slot (no
                    ' station found) leaves scanReturnFrequency tuned.
                    If ctl.Text.Length > 0 Then FMSetProp(hFM, FMPropID.FMPROP_FREQUENCY, ctl.Text * 1000)
                    presetok = True
                End If
                ' Restarts the timer that the scan start stopped, so repeats and scrolling pause
                ' for the whole scan.
                tmr.Enabled = True
            Else
                If reason = 1 Then 'station found, continue scan
                    ' scanPresetSlot is the next preset slot, starting at 1. Stations found
                    ' after PRESET_BUTTON_COUNT slots are filled are not stored, but seeking goes
                    ' on until reason 2.
                    If scanPresetSlot <= PRESET_BUTTON_COUNT Then
                        Dim ctl As Label = CType(FindControl("p" + CStr(scanPresetSlot) + "f", Me), Label)
                        Dim ctl2 As Label = CType(FindControl("p" + CStr(scanPresetSlot) + "n", Me), Label)
                        ' A found station at 98500 kHz is written as "98.5", and its name label is
                        ' cleared because the name is not known yet.
                        ctl.Text = Format(g_frequency / 1000, "##0.0")
                        ctl2.Text = ""
                        scanPresetSlot += 1
                    End If
                End If
                fspending = True
                ' Each seek ends in a frequency callback, which calls back into this method, so
                ' the scan goes on one station per callback.
                ret = FMSeek(hFM, FMSeekCmd.FMSeek_Forward)
            End If
        Else
            ' Scan start: band and minimum seek RSSI are written first so the seek uses the
            ' current menu settings.
            tmr.Enabled = False
            ret = FMSetProp(hFM, FMPropID.FMPROP_BAND, g_Band)
            ret = FMSetProp(hFM, FMPropID.FMPROP_MIN_SEEK_RSSI, g_MinSeekRSSI)
            'DON'T SET UNMUTE YET - to avoid noise until actual fequency is passed to SDR 
            ret = FMSetProp(hFM, FMPropID.FMPROP_MUTE, 1)
            ret = FMGetProp(hFM, FMPropID.FMPROP_FREQUENCY, scanReturnFrequency)
            ret = FMSetProp(hFM, FMPropID.FMPROP_FREQUENCY, 108000)
            fspending = True
            scanPresetSlot = 1
            ret = FMSeek(hFM, FMSeekCmd.FMSeek_Forward)
        End If

    End Sub

    Private Sub volUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles volUp.MouseDown
        volUp.Image = PwrResources.arrow_gn_up_press
        Dim vol As Integer
        FMGetProp(hFM, FMPropID.FMPROP_VOLUME, vol)
        ' vol is an Integer, so each press adds about 7: 50 + 6.67 rounds to 57, capped at 100.
        vol += 6.67
        If vol > 100 Then vol = 100
        FMSetProp(hFM, FMPropID.FMPROP_VOLUME, vol)
        UpdateVolumeBars()
        ' Holding the button starts repeats after 3 timer ticks; MouseUp clears both fields and
        ' stops them.
        btnRepeatWait = 3
        btnRepeatAction = RepeatAction.REPvolup
    End Sub
    Private Sub volUp_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles volUp.MouseUp
        volUp.Image = PwrResources.arrow_gn_up
        btnRepeatWait = 0
        btnRepeatAction = RepeatAction.REPnothing
    End Sub

    Private Sub volDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles volDown.MouseDown
        volDown.Image = PwrResources.arrow_rd_dn_press
        Dim vol As Integer
        FMGetProp(hFM, FMPropID.FMPROP_VOLUME, vol)
        vol -= 6.67
        If vol < 0 Then vol = 0
        FMSetProp(hFM, FMPropID.FMPROP_VOLUME, vol)
        UpdateVolumeBars()
        btnRepeatWait = 3
        btnRepeatAction = RepeatAction.REPvoldown
    End Sub
    Private Sub volDown_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles volDown.MouseUp
        volDown.Image = PwrResources.arrow_rd_dn
        btnRepeatWait = 0
        btnRepeatAction = RepeatAction.REPnothing
    End Sub

    Private Sub preset_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles p10.MouseDown, p9.MouseDown, p8.MouseDown, p7.MouseDown, p6.MouseDown, p5.MouseDown, p4.MouseDown, p3.MouseDown, p2.MouseDown, p1.MouseDown, p11.MouseDown, p12.MouseDown, p13.MouseDown, p14.MouseDown, p15.MouseDown
        ' Each preset panel pN has a picture box pNi; it shows the pressed image, and Refresh
        ' paints it at once.
        Dim ctl As PictureBox = CType(FindControl(CType(sender, Panel).Name + "i", Me), PictureBox)
        ctl.Image = imgpbp
        ctl.Refresh()
    End Sub
    Private Sub preset_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles p10.MouseUp, p9.MouseUp, p8.MouseUp, p7.MouseUp, p6.MouseUp, p5.MouseUp, p4.MouseUp, p3.MouseUp, p2.MouseUp, p1.MouseUp, p11.MouseUp, p12.MouseUp, p13.MouseUp, p14.MouseUp, p15.MouseUp
        Dim ctl, ctlf As Control
        Dim ctlp As PictureBox
        ctlp = CType(FindControl(CType(sender, Panel).Name + "i", Me), PictureBox)
        ctlp.Image = PwrResources.button_saddlebrown
        ctlp.Refresh()
        ctl = CType(sender, Control)
        ' pNf holds the preset's frequency in MHz: "101.3" is sent to the device as 101300 kHz. An
        ' empty label tunes nothing.
        ctlf = FindControl(ctl.Name + "f", Me)
        If ctlf.Text.Length > 0 Then
            Dim sfrq As Single
            Dim frq As Integer
            sfrq = CType(ctlf.Text, Single)
            frq = sfrq * 1000
            FMSetProp(hFM, FMPropID.FMPROP_FREQUENCY, frq)
        End If
    End Sub

    Private Sub pwr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pwr.Click
        pwr.Image = PwrResources.power_press_black
        ' The RDS callback is unregistered before teardown so that no update reaches the form
        ' while it closes.
        RdsRegisterCallback(Nothing)
        tmr.Enabled = False

        RdsTxt.Text = ""
        RdsTxtP.Text = ""
        TP.ForeColor = Color.DarkGoldenrod
        TA.ForeColor = Color.DarkGoldenrod
        coverage.Text = "AREA"
        coverage.ForeColor = Color.DarkGoldenrod
        PTY.Text = "PTY"
        PTY.ForeColor = Color.DarkGoldenrod
        MS.ForeColor = Color.DarkGoldenrod
        DIstereo.ForeColor = Color.DarkGoldenrod
        DIart.ForeColor = Color.DarkGoldenrod
        DIcompressed.ForeColor = Color.DarkGoldenrod
        DIdynPTY.ForeColor = Color.DarkGoldenrod
        RdsCLK.ForeColor = Color.DarkGoldenrod
        TMCavail.ForeColor = Color.DarkGoldenrod
        EONavail.ForeColor = Color.DarkGoldenrod
        RdsDate.Text = ""

        frequency.Text = "WAIT"
        frequency.ForeColor = Color.Gold
        PSname.Text = "PWR off"
        PSname.ForeColor = Color.Gold
        ' DoEvents paints the "WAIT" and "PWR off" state before the form closes.
        Application.DoEvents()
        Me.Close()
        Application.Exit()
    End Sub

    Private Sub fSearchBack_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fSearchBack.MouseDown
        fSearchBackimg.Image = imgbp
    End Sub
    Private Sub fSearchBack_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fSearchBack.MouseUp
        PSname.Text = "<- SEEK"
        PSname.ForeColor = Color.Gold
        fSearchBackimg.Image = imgb
        ' The seek result arrives as a frequency callback, which replaces this "SEEK" text with
        ' the new frequency and dashes.
        ret = FMSeek(hFM, FMSeekCmd.FMSeek_Backward)
    End Sub

    Private Sub fSearchFwd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fSearchFwd.MouseDown
        fSearchFwdimg.Image = imgbp
    End Sub
    Private Sub fSearchFwd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles fSearchFwd.MouseUp
        PSname.Text = "SEEK ->"
        PSname.ForeColor = Color.Gold
        ret = FMSeek(hFM, FMSeekCmd.FMSeek_Forward)
        fSearchFwdimg.Image = imgb
    End Sub

End Class
