' Builds the radio form's button panel and context menus, turns button presses into tuner property
' reads and writes through FMGetProp and FMSetProp on hFM, and saves and restores presets and
' tuner settings in PowerRadio.ini in the executable's folder. The constructor fills chash, which
' maps the hash of each top-level control's name to its index in Me.Controls. PresetsLoad and
' PresetsSave use chash to reach the preset panels and their "f" (frequency) and "n" (name)
' labels. The frequency step buttons change g_frequency and leave fcpending, btnRepeatWait and
' btnRepeatAction set until release. The scan menu items only store g_MinSeekRSSI and g_Band, and
' "edit name" overlays TextBox on a name label until Enter or loss of focus copies the text back.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Reflection
Imports System.Collections
Partial Public Class PowerRadio
    Inherits System.Windows.Forms.Form

#Region "Form Variables"

    Dim hashCtl As New Hashtable
    ''' <summary>
    ''' Set to 1 by both frequency step buttons after each tuner frequency change.
    ''' </summary>
    Dim fcpending As Integer = 0
    Dim fcwait As Integer = 0
    Dim fspending As Integer = 0
    Dim RSSIupdDur As Integer = 4
    Dim VOLupdDur As Integer = 2
    ''' <summary>
    ''' Set to 3 when a step button goes down and back to 0 when it comes up, together with
    ''' btnRepeatAction.
    ''' </summary>
    Dim btnRepeatWait As Integer = 0
    ''' <summary>
    ''' Names the step held down (REPfdown or REPfup), or REPnothing once the button is released.
    ''' </summary>
    Dim btnRepeatAction As mPowerRadio.RepeatAction = mPowerRadio.RepeatAction.REPnothing
    ''' <summary>
    ''' imgpb is the face of the preset buttons; imgb and imgbp are the up and pressed faces of the
    ''' function buttons.
    ''' </summary>
    Private imgpb As Image = My.Resources.PwrResources.button_saddlebrown
    Private imgpbp As Image = My.Resources.PwrResources.button_press_saddlebrown
    Private imgb As Image = My.Resources.PwrResources.button_black
    Private imgbp As Image = My.Resources.PwrResources.button_press
    ''' <summary>
    ''' Keys are String.GetHashCode of a top-level control's name and values are that control's
    ''' index in Me.Controls; Hashtable.Add throws if two names give the same hash.
    ''' </summary>
    Dim chash As New Hashtable
    Dim presetok As Integer = -1
    ''' <summary>
    ''' Level 0 to 9, compared with the captions of the sensitivity submenu items; PresetsLoad and
    ''' the menu handler change it.
    ''' </summary>
    Dim g_MinSeekRSSI As Integer = 7
    ''' <summary>
    ''' 0 is CCIR, 1 Japan, 2 World, matching the item index under "Select Band"; PresetsLoad
    ''' accepts only 0 to 2.
    ''' </summary>
    Dim g_Band As Integer = 0
    Dim scanReturnFrequency As Integer
    Dim scanPresetSlot As Integer
    
#End Region

#Region "Form Built in Menu's"

    Dim CtxPreset As New ContextMenu()
    ''' <summary>
    ''' VB bounds are inclusive, so each of these arrays holds 16 entries, 0 to 15.
    ''' </summary>
    Dim arrVolBars(15) As Integer
    Dim arrRssiBars(15) As Integer
    Dim WithEvents CtxPreset_StoreStation As New MenuItem()
    Dim WithEvents CtxPreset_ClearPreset As New MenuItem()
    Dim WithEvents CtxPreset_EditName As New MenuItem()
    Dim CtxScan As New ContextMenu()
    Dim WithEvents CtxScan_ScanBand As New MenuItem()
    Dim WithEvents CtxScan_SetRSSI As New MenuItem()
    Dim WithEvents CtxScan_SetRSSI0 As New MenuItem()
    Dim WithEvents CtxScan_SetRSSI1 As New MenuItem()
    Dim WithEvents CtxScan_SetRSSI2 As New MenuItem()
    Dim WithEvents CtxScan_SetRSSI3 As New MenuItem()
    Dim WithEvents CtxScan_SetRSSI4 As New MenuItem()
    Dim WithEvents CtxScan_SetRSSI5 As New MenuItem()
    Dim WithEvents CtxScan_SetRSSI6 As New MenuItem()
    Dim WithEvents CtxScan_SetRSSI7 As New MenuItem()
    Dim WithEvents CtxScan_SetRSSI8 As New MenuItem()
    Dim WithEvents CtxScan_SetRSSI9 As New MenuItem()
    Dim WithEvents CtxScan_SetBand As New MenuItem()
    Dim WithEvents CtxScan_SetBandCCIR As New MenuItem()
    Dim WithEvents CtxScan_SetBandJPN As New MenuItem()
    Dim WithEvents CtxScan_SetBandWIDEJPN As New MenuItem()
    Dim WithEvents tmr As New Timer()
    ''' <summary>
    ''' 16 names, reached by index 0 to 15.
    ''' </summary>
    Dim RDSCoverageAreas() As String = {"LOC", "INT", "NAT", "SREG", "R1", "R2", "R3", "R4", "R5", "R6", "R7", "R8", "R9", "R10", "R11", "R12"}
    ''' <summary>
    ''' 32 entries whose index matches RDSProgramTypesShort, so one program type number gives both a
    ''' long and a short caption.
    ''' </summary>
    Dim RDSProgramTypesLong() As String = {"None", "News", "Current Affairs", "Information", "Sport", "Education", "Drama", "Cultures", "Science", "Varied Speech", "Pop Music", "Rock Music", "Easy Listening", "Light Classics M", "Serious Classics", "Other Music", "Weather & Metr", "Finance", "Children's Progs", "Social Affairs", "Religion", "Phone In", "Travel & Touring", "Leisure & Hobby", "Jazz Music", "Country Music", "National Music", "Oldies Music", "Folk Music", "Documentary", "Alarm Test", "Alarm - Alarm!"}
    Dim RDSProgramTypesShort() As String = {"None", "News", "Affairs", "Info", "Sport", "Educate", "Drama", "Culture", "Science", "Varied", "Pop M", "Rock M", "Easy M", "Light M", "Classics", "Other M", "Weather", "Finance", "Children", "Social", "Religion", "Phone In", "Travel", "Leisure", "Jazz", "Country", "Nation M", "Oldies", "Folk M", "Document", "TEST", "Alarm!"}
    ''' <summary>
    ''' Index 0 is "??" and 1 to 7 run from Monday to Sunday.
    ''' </summary>
    Dim RdsWeekDay() As String = {"??", "Mo", "Tu", "We", "Th", "Fr", "Sa", "So"}

    ''' <summary>
    ''' InitializeComponent must run first, because everything after it touches designer controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ControlBox = False
        ' The font file and PowerRadio.ini are both looked up in this folder.
        app_path = Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        ret = AddFontResource(app_path + "\DS-DIGIB.ttf")
        ' Pins scan and pwr 3 pixels above the form's bottom edge.
        scan.Top = Me.Height - scan.Height - 3
        pwr.Top = Me.Height - pwr.Height - 3
        Dim ctl As Control
        For Each ctl In Me.Controls
            ' chash is built from the top-level controls only, so controls inside panels are
            ' reached through FindControl from their panel.
            chash.Add(ctl.Name.GetHashCode, Me.Controls.IndexOf(ctl))
            ' A click on a button panel lands on the label or picture inside it, so their left
            ' button is handed on to the panel's own MouseDown and MouseUp handlers.
            If TypeOf ctl Is Panel Then
                For Each child As Control In ctl.Controls
                    AddHandler child.MouseDown, Sub(s As Object, e As MouseEventArgs) PassToPanel(s, e, "OnMouseDown")
                    AddHandler child.MouseUp, Sub(s As Object, e As MouseEventArgs) PassToPanel(s, e, "OnMouseUp")
                Next
            End If
        Next
        ' Placeholder texts shown until the tuner state is read.
        frequency.Text = "WAIT"
        PSname.Text = "LOADING"
        PSname.ForeColor = Color.Gold
        RdsTxt.Text = ""
        RdsTxtP.Text = ""
        coverage.Text = "AREA"
        PTY.Text = "PTY"
        RdsDate.Text = ""
        ' Preset buttons get the saddlebrown face and function buttons the black one; the
        ' MouseDown and MouseUp handlers swap the black face for the pressed one and back.
        p1i.Image = imgpb
        p2i.Image = imgpb
        p3i.Image = imgpb
        p4i.Image = imgpb
        p5i.Image = imgpb
        p6i.Image = imgpb
        p7i.Image = imgpb
        p8i.Image = imgpb
        p9i.Image = imgpb
        p10i.Image = imgpb
        p11i.Image = imgpb
        p12i.Image = imgpb
        p13i.Image = imgpb
        p14i.Image = imgpb
        p15i.Image = imgpb
        fSearchBackimg.Image = imgb
        fSearchFwdimg.Image = imgb
        fDownimg.Image = imgb
        fUpimg.Image = imgb
        audiopathimg.Image = imgb
        muteimg.Image = imgb
        blendimg.Image = imgb
        stereoimg.Image = imgb
        scanimg.Image = imgb
        ' One ContextMenu is shared by all 15 preset panels, so CtxPreset_Click finds the preset
        ' through SourceControl.
        CtxPreset_StoreStation.Text = "store station"
        CtxPreset.MenuItems.Add(CtxPreset_StoreStation)
        CtxPreset_ClearPreset.Text = "clear preset"
        CtxPreset.MenuItems.Add(CtxPreset_ClearPreset)
        CtxPreset_EditName.Text = "edit name"
        CtxPreset.MenuItems.Add(CtxPreset_EditName)
        p1.ContextMenu = CtxPreset
        p2.ContextMenu = CtxPreset
        p3.ContextMenu = CtxPreset
        p4.ContextMenu = CtxPreset
        p5.ContextMenu = CtxPreset
        p6.ContextMenu = CtxPreset
        p7.ContextMenu = CtxPreset
        p8.ContextMenu = CtxPreset
        p9.ContextMenu = CtxPreset
        p10.ContextMenu = CtxPreset
        p11.ContextMenu = CtxPreset
        p12.ContextMenu = CtxPreset
        p13.ContextMenu = CtxPreset
        p14.ContextMenu = CtxPreset
        p15.ContextMenu = CtxPreset
        ' The scan menu has "Scan Band" plus two submenus; the sensitivity captions "0" to "9" are
        ' parsed back to numbers by CtxScan_SetRSSI_Click.
        CtxScan_ScanBand.Text = "Scan Band"
        CtxScan.MenuItems.Add(CtxScan_ScanBand)
        CtxScan_SetRSSI.Text = "Set sensitivity"
        CtxScan.MenuItems.Add(CtxScan_SetRSSI)
        CtxScan_SetRSSI0.Text = "0"
        CtxScan_SetRSSI.MenuItems.Add(CtxScan_SetRSSI0)
        CtxScan_SetRSSI1.Text = "1"
        CtxScan_SetRSSI.MenuItems.Add(CtxScan_SetRSSI1)
        CtxScan_SetRSSI2.Text = "2"
        CtxScan_SetRSSI.MenuItems.Add(CtxScan_SetRSSI2)
        CtxScan_SetRSSI3.Text = "3"
        CtxScan_SetRSSI.MenuItems.Add(CtxScan_SetRSSI3)
        CtxScan_SetRSSI4.Text = "4"
        CtxScan_SetRSSI.MenuItems.Add(CtxScan_SetRSSI4)
        CtxScan_SetRSSI5.Text = "5"
        CtxScan_SetRSSI.MenuItems.Add(CtxScan_SetRSSI5)
        CtxScan_SetRSSI6.Text = "6"
        CtxScan_SetRSSI.MenuItems.Add(CtxScan_SetRSSI6)
        CtxScan_SetRSSI7.Text = "7"
        CtxScan_SetRSSI.MenuItems.Add(CtxScan_SetRSSI7)
        CtxScan_SetRSSI8.Text = "8"
        CtxScan_SetRSSI.MenuItems.Add(CtxScan_SetRSSI8)
        CtxScan_SetRSSI9.Text = "9"
        CtxScan_SetRSSI.MenuItems.Add(CtxScan_SetRSSI9)
        CtxScan_SetBand.Text = "Select Band"
        CtxScan.MenuItems.Add(CtxScan_SetBand)
        ' The order of adding sets each item's Index, which CtxScan_SetBand_Click stores as
        ' g_Band: CCIR 0, Japan 1, World 2.
        CtxScan_SetBandCCIR.Text = "CCIR (87.5-108.0 MHz)"
        CtxScan_SetBand.MenuItems.Add(CtxScan_SetBandCCIR)
        CtxScan_SetBandJPN.Text = "Japan (76.0-91.0 MHz)"
        CtxScan_SetBand.MenuItems.Add(CtxScan_SetBandJPN)
        CtxScan_SetBandWIDEJPN.Text = "World (76.0-108.0 MHz)"
        CtxScan_SetBand.MenuItems.Add(CtxScan_SetBandWIDEJPN)
        scan.ContextMenu = CtxScan
    End Sub

    ''' <summary>
    ''' OnMouseDown and OnMouseUp are protected on Control, so they are found by name through
    ''' reflection and invoked on the parent panel. The point is shifted by the child's Left and Top
    ''' into panel coordinates: a press at (5, 4) in a label at Left 10, Top 20 reaches the panel as
    ''' (15, 24). Only the left button is passed on.
    ''' </summary>
    Private Sub PassToPanel(ByVal sender As Object, ByVal e As MouseEventArgs, ByVal handler As String)
        Dim child As Control = CType(sender, Control)
        If e.Button = MouseButtons.Left Then
            GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(child.Parent, _
                New Object() {New MouseEventArgs(e.Button, e.Clicks, e.X + child.Left, e.Y + child.Top, e.Delta)})
        End If
    End Sub

    Private Sub audiopath_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles audiopath.MouseDown
        audiopathimg.Image = imgbp
    End Sub
    Private Sub audiopath_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles audiopath.MouseUp
        ' Reads the current path and writes the other one; the label shows the path after the
        ' change, 1 as "ear" and 0 as "spk".
        Dim path As Integer
        ret = FMGetProp(hFM, FMPropID.FMPROP_AUDIOPATH, path)
        If path = 0 Then
            path = 1
            audiopathlbl.Text = "ear"
        Else
            path = 0
            audiopathlbl.Text = "spk"
        End If
        ret = FMSetProp(hFM, FMPropID.FMPROP_AUDIOPATH, path)
        audiopathimg.Image = imgb
    End Sub
    Private Sub mute_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles mute.MouseDown
        muteimg.Image = imgbp
    End Sub
    Private Sub mute_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles mute.MouseUp
        Dim msval As Integer
        ret = FMGetProp(hFM, FMPropID.FMPROP_MUTE, msval)
        ' IIf turns a nonzero value into 0 and 0 into 1, so each press toggles the property.
        ret = FMSetProp(hFM, FMPropID.FMPROP_MUTE, CInt(IIf(msval, 0, 1)))
        ' The colour is chosen from the value before the toggle, so the label is White when mute
        ' has just been turned on and Gray when it has been turned off.
        mutelbl.ForeColor = IIf(msval, Color.Gray, Color.White)
        muteimg.Image = imgb
    End Sub

    Private Sub blend_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles blend.MouseDown
        blendimg.Image = imgbp
    End Sub
    Private Sub blend_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles blend.MouseUp
        Dim msval As Integer
        ret = FMGetProp(hFM, FMPropID.FMPROP_STEREOBLEND, msval)
        ret = FMSetProp(hFM, FMPropID.FMPROP_STEREOBLEND, CInt(IIf(msval, 0, 1)))
        ' Here White means blend has just been turned off (the old value was nonzero) and Gray
        ' that it has been turned on.
        blendlbl.ForeColor = IIf(msval, Color.White, Color.Gray)
        blendimg.Image = imgb
    End Sub

    Private Sub stereo_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles stereo.MouseDown
        stereoimg.Image = imgbp
    End Sub
    Private Sub stereo_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles stereo.MouseUp
        Dim msval As Integer
        ret = FMGetProp(hFM, FMPropID.FMPROP_MONO, msval)
        ret = FMSetProp(hFM, FMPropID.FMPROP_MONO, CInt(IIf(msval, 0, 1)))
        ' White means mono has just been turned off, so stereo is on; Gray means mono is now on.
        stereolbl.ForeColor = IIf(msval, Color.White, Color.Gray)
        stereoimg.Image = imgb
    End Sub
    Private Sub fDown_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles fDown.MouseDown
        fDownimg.Image = imgbp
        ' g_frequency is in kHz, so a step of 100 is 0.1 MHz: 98000 becomes 97900.
        g_frequency = g_frequency - 100
        FMSetProp(hFM, FMPropID.FMPROP_FREQUENCY, g_frequency)
        fcpending = 1
        ' Repeat state stays armed until MouseUp clears it.
        btnRepeatWait = 3
        btnRepeatAction = mPowerRadio.RepeatAction.REPfdown
    End Sub
    Private Sub fDown_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles fDown.MouseUp
        btnRepeatAction = mPowerRadio.RepeatAction.REPnothing
        btnRepeatWait = 0
        fDownimg.Image = imgb
    End Sub
    Private Sub fUp_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles fUp.MouseDown
        fUpimg.Image = imgbp
        g_frequency = g_frequency + 100
        FMSetProp(hFM, FMPropID.FMPROP_FREQUENCY, g_frequency)
        fcpending = 1
        btnRepeatWait = 3
        btnRepeatAction = mPowerRadio.RepeatAction.REPfup
    End Sub
    Private Sub fUp_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles fUp.MouseUp
        btnRepeatAction = mPowerRadio.RepeatAction.REPnothing
        btnRepeatWait = 0
        fUpimg.Image = imgb
    End Sub
    Private Sub scan_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles scan.MouseDown
        scanimg.Image = imgbp
        ' Refresh repaints the image at once instead of waiting for the next paint message.
        scanimg.Refresh()
    End Sub
    Private Sub scan_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles scan.MouseUp
        scanimg.Image = imgb
        scanimg.Refresh()
    End Sub

    Private Sub dbgsave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles dbgsave.Click
        PresetsSave()
    End Sub
    Private Sub dbgload_Click(ByVal sender As Object, ByVal e As EventArgs) Handles dbgload.Click
        PresetsLoad()
    End Sub
    Private Function PresetsLoad()
        ' Returns False only when the file is missing; otherwise True after every line has been
        ' read.
        If Not File.Exists(app_path + "\PowerRadio.ini") Then Return False
        Using sin As StreamReader = New StreamReader(app_path + "\PowerRadio.ini")
        Dim line As String
        Dim srline() As String
        Dim presetval() As String
        Dim presetnum As Integer
        Dim presetf As Label, presetn As Label
        While Not sin.EndOfStream
            line = sin.ReadLine
            ' Only the first "=" splits, so a value may contain "=". A line without "=" has no
            ' srline(1).
            srline = Split(line, "=", 2)
            ' Keys are matched case-insensitively through UCase; a key beginning with "Preset"
            ' carries its slot number after the first six characters.
            If UCase(Microsoft.VisualBasic.Left(srline(0), 6)) = "PRESET" Then
                ' Text is split at the first comma: the part before it is the frequency label and
                ' the rest is the name, which may contain commas.
                presetval = Split(srline(1), ",", 2)
                ' "Preset3=98.5,Radio One" gives slot 3, frequency label "98.5" and name "Radio
                ' One".
                presetnum = CInt(Microsoft.VisualBasic.Right(srline(0), srline(0).Length - 6))
                ' Slots outside 1 to PRESET_BUTTON_COUNT are skipped.
                If presetnum > 0 And presetnum <= PRESET_BUTTON_COUNT Then
                    ' The panel "p<n>" is found through chash, then its "f" and "n" labels inside
                    ' it.
                    presetf = FindControl("p" + presetnum.ToString + "f", Me.Controls(CInt(chash(("p" + presetnum.ToString).GetHashCode))))
                    presetn = FindControl("p" + presetnum.ToString + "n", Me.Controls(CInt(chash(("p" + presetnum.ToString).GetHashCode))))
                    presetf.Text = presetval(0)
                    presetn.Text = presetval(1)
                End If
            ElseIf UCase(srline(0)) = "FREQUENCY" Then
                ' The frequency is in kHz and is accepted only from 87500 to 108000; it is sent to
                ' the tuner, stored in g_frequency and shown.
                If CDbl(srline(1)) >= 87500 And CDbl(srline(1)) <= 108000 Then
                    FMSetProp(hFM, FMPropID.FMPROP_FREQUENCY, CInt(srline(1)))
                    g_frequency = CInt(srline(1))
                    UpdateControls(UpdateType.UPDFrequency)
                End If
            ElseIf UCase(srline(0)) = "AUDIOPATH" Then
                ' AudioPath, Mute, Blend and Mono each accept only values from 0 to 1.
                If CDbl(srline(1)) >= 0 And CDbl(srline(1)) <= 1 Then FMSetProp(hFM, FMPropID.FMPROP_AUDIOPATH, CInt(srline(1)))
            ElseIf UCase(srline(0)) = "MUTE" Then
                If CDbl(srline(1)) >= 0 And CDbl(srline(1)) <= 1 Then FMSetProp(hFM, FMPropID.FMPROP_MUTE, CInt(srline(1)))
            ElseIf UCase(srline(0)) = "BLEND" Then
                If CDbl(srline(1)) >= 0 And CDbl(srline(1)) <= 1 Then FMSetProp(hFM, FMPropID.FMPROP_STEREOBLEND, CInt(srline(1)))
            ElseIf UCase(srline(0)) = "MONO" Then
                If CDbl(srline(1)) >= 0 And CDbl(srline(1)) <= 1 Then FMSetProp(hFM, FMPropID.FMPROP_MONO, CInt(srline(1)))
            ElseIf UCase(srline(0)) = "FMBAND" Then
                If CDbl(srline(1)) >= 0 And CDbl(srline(1)) <= 2 Then g_Band = CInt(srline(1))
            ElseIf UCase(srline(0)) = "MINSEEKRSSI" Then
                If CDbl(srline(1)) >= 0 And CDbl(srline(1)) <= 9 Then
                    g_MinSeekRSSI = CInt(srline(1))
                    Dim menuitm As MenuItem
                    For Each menuitm In CtxScan_SetRSSI.MenuItems
                        ' The caption string is compared with the integer by VB conversion, so "7"
                        ' matches level 7 and only that item ends up checked.
                        If g_MinSeekRSSI = menuitm.Text Then
                            menuitm.Checked = True
                        Else
                            menuitm.Checked = False
                        End If
                    Next
                End If
            End If
        End While
        End Using
        Return True
    End Function
    Private Sub PresetsSave()
        ' False overwrites the file each time. Lines are written in the format PresetsLoad reads
        ' back.
        Using sout As StreamWriter = New StreamWriter(app_path + "\PowerRadio.ini", False)
        Dim dt As Integer
        Dim p As Integer = 1
        Dim presetf As Label, presetn As Label
        Do While p <= PRESET_BUTTON_COUNT
            presetf = FindControl("p" + p.ToString + "f", Me.Controls(CInt(chash(("p" + p.ToString).GetHashCode))))
            presetn = FindControl("p" + p.ToString + "n", Me.Controls(CInt(chash(("p" + p.ToString).GetHashCode))))
            ' The frequency label comes before the first comma and the name after it, matching the
            ' split in PresetsLoad.
            sout.WriteLine("Preset" + p.ToString + "=" + presetf.Text + "," + presetn.Text)
            p = p + 1
        Loop
        ' The frequency is saved as whole kHz, the form that PresetsLoad's range check expects.
        sout.WriteLine("Frequency=" + g_frequency.ToString)
        ' Each setting is read back from the tuner rather than from the labels, with dt reused for
        ' every read.
        FMGetProp(hFM, FMPropID.FMPROP_AUDIOPATH, dt)
        sout.WriteLine("AudioPath=" + dt.ToString)
        FMGetProp(hFM, FMPropID.FMPROP_MUTE, dt)
        sout.WriteLine("Mute=" + dt.ToString)
        FMGetProp(hFM, FMPropID.FMPROP_STEREOBLEND, dt)
        sout.WriteLine("Blend=" + dt.ToString)
        FMGetProp(hFM, FMPropID.FMPROP_MONO, dt)
        sout.WriteLine("Mono=" + dt.ToString)
        sout.WriteLine("FMBand=" & g_Band)
        sout.WriteLine("MinSeekRSSI=" & g_MinSeekRSSI)
        End Using
    End Sub
    ''' <summary>
    ''' The branch is chosen by the uppercased caption, so renaming a menu item means changing its
    ''' Case string as well.
    ''' </summary>
    Private Sub CtxPreset_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CtxPreset_ClearPreset.Click, CtxPreset_StoreStation.Click, CtxPreset_EditName.Click
        Dim mi As MenuItem
        mi = CType(sender, MenuItem)
        Dim src As ContextMenu
        ' SourceControl is the preset panel that was right-clicked; its name plus "f" or "n" names
        ' that panel's labels.
        src = CType(mi.Parent, ContextMenu)
        Select Case UCase(mi.Text)
            Case "STORE STATION"
                Dim freq As Control
                Dim presetName As Control
                freq = FindControl(src.SourceControl.Name + "f", Me)
                presetName = FindControl(src.SourceControl.Name + "n", Me)
                Dim m As String
                ' kHz to MHz with one decimal: 98500 becomes "98.5".
                m = Format(g_frequency / 1000, "##0.0")
                freq.Text = m
                ' Stores the station name shown in PSname as the preset name.
                presetName.Text = PSname.Text
            Case "CLEAR PRESET"
                Dim freq As Control
                Dim presetName As Control
                freq = FindControl(src.SourceControl.Name + "f", Me)
                presetName = FindControl(src.SourceControl.Name + "n", Me)
                freq.Text = ""
                presetName.Text = ""
            Case "EDIT NAME"
                Dim pan As Panel
                pan = CType(src.SourceControl, Panel)
                Dim presetName As Control
                presetName = FindControl(pan.Name + "n", Me)
                TextBox.Font = presetName.Font
                TextBox.BackColor = presetName.BackColor
                TextBox.ForeColor = presetName.ForeColor
                TextBox.TextAlign = HorizontalAlignment.Center
                TextBox.Text = presetName.Text
                ' TextBox sits on the form, so the panel offset is added to the label's offset
                ' inside the panel to place it exactly over the label.
                TextBox.Left = pan.Left + presetName.Left
                TextBox.Top = pan.Top + presetName.Top
                TextBox.Width = presetName.Width
                TextBox.Height = presetName.Height
                ' Tag records which label the edit belongs to; TextBox_LostFocus writes the text
                ' there.
                TextBox.Tag = presetName.Name
                TextBox.Visible = True
                TextBox.Focus()
                TextBox.BringToFront()
                ' Shows the soft input panel docked so a name can be typed.
                SipShowIM(SipVisibilityState.VisibleDocked)
        End Select

    End Sub
    Private Sub CtxScan_ScanBand_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CtxScan_ScanBand.Click
        ScanBand(0)
    End Sub
    ''' <summary>
    ''' The captions are the levels 0 to 9. The next scan sends the level to the tuner.
    ''' </summary>
    Private Sub CtxScan_SetRSSI_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CtxScan_SetRSSI0.Click, CtxScan_SetRSSI1.Click, CtxScan_SetRSSI2.Click, CtxScan_SetRSSI3.Click, CtxScan_SetRSSI4.Click, CtxScan_SetRSSI5.Click, CtxScan_SetRSSI6.Click, CtxScan_SetRSSI7.Click, CtxScan_SetRSSI8.Click, CtxScan_SetRSSI9.Click
        Dim menuitm As MenuItem
        ' The caption is parsed as the level, so the captions must stay numeric.
        g_MinSeekRSSI = CInt(CType(sender, MenuItem).Text)
        For Each menuitm In CtxScan_SetRSSI.MenuItems
            ' Radio-style checking: only the clicked item stays checked.
            menuitm.Checked = menuitm Is sender
        Next
    End Sub
    ''' <summary>
    ''' The band items stand in the order of g_Band: CCIR, Japan, World. The next scan sends it.
    ''' </summary>
    Private Sub CtxScan_SetBand_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CtxScan_SetBandCCIR.Click, CtxScan_SetBandJPN.Click, CtxScan_SetBandWIDEJPN.Click
        Dim menuitm As MenuItem
        ' Index is the item's position in the "Select Band" submenu, which matches the g_Band
        ' values.
        g_Band = CType(sender, MenuItem).Index
        For Each menuitm In CtxScan_SetBand.MenuItems
            menuitm.Checked = menuitm Is sender
        Next
    End Sub
    ''' <summary>
    ''' Ends "edit name" on Enter or when the box loses focus: the typed text goes into the
    ''' name label recorded in TextBox.Tag.
    ''' </summary>
    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles TextBox.KeyDown
        ' Enter goes through the same commit path as loss of focus.
        If e.KeyCode = Keys.Enter Then TextBox_LostFocus(sender, e)
    End Sub
    Private Sub TextBox_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox.LostFocus
        ' The Visible check lets each edit be committed only once: Enter commits and hides the
        ' box, so a later LostFocus finds it hidden and does nothing.
        If TextBox.Visible Then
            FindControl(TextBox.Tag, Me).Text = TextBox.Text
            TextBox.Visible = False
        End If
    End Sub
#End Region

End Class
