Partial Public Class PowerRadio
    Inherits System.Windows.Forms.Form

    'Windows Form Designer generated code
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PowerRadio))
        Me.frequency = New System.Windows.Forms.Label
        Me.PSname = New System.Windows.Forms.Label
        Me.RdsTxtP = New System.Windows.Forms.Label
        Me.TP = New System.Windows.Forms.Label
        Me.TA = New System.Windows.Forms.Label
        Me.coverage = New System.Windows.Forms.Label
        Me.DIstereo = New System.Windows.Forms.Label
        Me.TMCavail = New System.Windows.Forms.Label
        Me.EONavail = New System.Windows.Forms.Label
        Me.PTY = New System.Windows.Forms.Label
        Me.controlsbackground = New System.Windows.Forms.Label
        Me.dbg = New System.Windows.Forms.Button
        Me.RdsTxt = New System.Windows.Forms.Label
        Me.displaybackground = New System.Windows.Forms.Label
        Me.DIart = New System.Windows.Forms.Label
        Me.DIcompressed = New System.Windows.Forms.Label
        Me.MS = New System.Windows.Forms.Label
        Me.line1 = New System.Windows.Forms.Label
        Me.line2 = New System.Windows.Forms.Label
        Me.DIdynPTY = New System.Windows.Forms.Label
        Me.RdsCLK = New System.Windows.Forms.Label
        Me.RdsDate = New System.Windows.Forms.Label
        Me.RSSIlbl = New System.Windows.Forms.Label
        Me.RSSI15 = New System.Windows.Forms.Label
        Me.RSSI14 = New System.Windows.Forms.Label
        Me.RSSI1 = New System.Windows.Forms.Label
        Me.RSSI2 = New System.Windows.Forms.Label
        Me.RSSI3 = New System.Windows.Forms.Label
        Me.RSSI4 = New System.Windows.Forms.Label
        Me.RSSI5 = New System.Windows.Forms.Label
        Me.RSSI6 = New System.Windows.Forms.Label
        Me.RSSI7 = New System.Windows.Forms.Label
        Me.RSSI8 = New System.Windows.Forms.Label
        Me.RSSI9 = New System.Windows.Forms.Label
        Me.RSSI10 = New System.Windows.Forms.Label
        Me.RSSI11 = New System.Windows.Forms.Label
        Me.RSSI12 = New System.Windows.Forms.Label
        Me.RSSI13 = New System.Windows.Forms.Label
        Me.antenna = New System.Windows.Forms.PictureBox
        Me.VOL1 = New System.Windows.Forms.Label
        Me.VOL2 = New System.Windows.Forms.Label
        Me.VOL3 = New System.Windows.Forms.Label
        Me.VOL4 = New System.Windows.Forms.Label
        Me.VOL5 = New System.Windows.Forms.Label
        Me.VOL6 = New System.Windows.Forms.Label
        Me.VOL7 = New System.Windows.Forms.Label
        Me.VOL8 = New System.Windows.Forms.Label
        Me.VOL9 = New System.Windows.Forms.Label
        Me.VOL10 = New System.Windows.Forms.Label
        Me.VOL11 = New System.Windows.Forms.Label
        Me.VOL12 = New System.Windows.Forms.Label
        Me.VOL13 = New System.Windows.Forms.Label
        Me.VOL14 = New System.Windows.Forms.Label
        Me.VOL15 = New System.Windows.Forms.Label
        Me.volume = New System.Windows.Forms.PictureBox
        Me.volUp = New System.Windows.Forms.PictureBox
        Me.volDown = New System.Windows.Forms.PictureBox
        Me.p10i = New System.Windows.Forms.PictureBox
        Me.p10f = New System.Windows.Forms.Label
        Me.p10n = New System.Windows.Forms.Label
        Me.p10 = New System.Windows.Forms.Panel
        Me.p9 = New System.Windows.Forms.Panel
        Me.p9n = New System.Windows.Forms.Label
        Me.p9f = New System.Windows.Forms.Label
        Me.p9i = New System.Windows.Forms.PictureBox
        Me.p8 = New System.Windows.Forms.Panel
        Me.p8n = New System.Windows.Forms.Label
        Me.p8f = New System.Windows.Forms.Label
        Me.p8i = New System.Windows.Forms.PictureBox
        Me.p7 = New System.Windows.Forms.Panel
        Me.p7n = New System.Windows.Forms.Label
        Me.p7f = New System.Windows.Forms.Label
        Me.p7i = New System.Windows.Forms.PictureBox
        Me.p6 = New System.Windows.Forms.Panel
        Me.p6n = New System.Windows.Forms.Label
        Me.p6f = New System.Windows.Forms.Label
        Me.p6i = New System.Windows.Forms.PictureBox
        Me.p5 = New System.Windows.Forms.Panel
        Me.p5n = New System.Windows.Forms.Label
        Me.p5f = New System.Windows.Forms.Label
        Me.p5i = New System.Windows.Forms.PictureBox
        Me.p4 = New System.Windows.Forms.Panel
        Me.p4n = New System.Windows.Forms.Label
        Me.p4f = New System.Windows.Forms.Label
        Me.p4i = New System.Windows.Forms.PictureBox
        Me.p3 = New System.Windows.Forms.Panel
        Me.p3n = New System.Windows.Forms.Label
        Me.p3f = New System.Windows.Forms.Label
        Me.p3i = New System.Windows.Forms.PictureBox
        Me.p2 = New System.Windows.Forms.Panel
        Me.p2n = New System.Windows.Forms.Label
        Me.p2f = New System.Windows.Forms.Label
        Me.p2i = New System.Windows.Forms.PictureBox
        Me.p1 = New System.Windows.Forms.Panel
        Me.p1n = New System.Windows.Forms.Label
        Me.p1f = New System.Windows.Forms.Label
        Me.p1i = New System.Windows.Forms.PictureBox
        Me.pwr = New System.Windows.Forms.PictureBox
        Me.fSearchBack = New System.Windows.Forms.Panel
        Me.fSearchBacklbl = New System.Windows.Forms.Label
        Me.fSearchBackimg = New System.Windows.Forms.PictureBox
        Me.fSearchFwd = New System.Windows.Forms.Panel
        Me.fSearchFwdlbl = New System.Windows.Forms.Label
        Me.fSearchFwdimg = New System.Windows.Forms.PictureBox
        Me.audiopath = New System.Windows.Forms.Panel
        Me.audiopathlbl = New System.Windows.Forms.Label
        Me.audiopathlbl2 = New System.Windows.Forms.Label
        Me.audiopathimg = New System.Windows.Forms.PictureBox
        Me.mute = New System.Windows.Forms.Panel
        Me.mutelbl = New System.Windows.Forms.Label
        Me.mutelbl2 = New System.Windows.Forms.Label
        Me.muteimg = New System.Windows.Forms.PictureBox
        Me.blend = New System.Windows.Forms.Panel
        Me.blendlbl = New System.Windows.Forms.Label
        Me.blendlbl2 = New System.Windows.Forms.Label
        Me.blendimg = New System.Windows.Forms.PictureBox
        Me.stereo = New System.Windows.Forms.Panel
        Me.stereolbl = New System.Windows.Forms.Label
        Me.stereolbl2 = New System.Windows.Forms.Label
        Me.stereoimg = New System.Windows.Forms.PictureBox
        Me.fDown = New System.Windows.Forms.Panel
        Me.fDownlbl = New System.Windows.Forms.Label
        Me.fDownimg = New System.Windows.Forms.PictureBox
        Me.fUp = New System.Windows.Forms.Panel
        Me.fUplbl = New System.Windows.Forms.Label
        Me.fUpimg = New System.Windows.Forms.PictureBox
        Me.scan = New System.Windows.Forms.Panel
        Me.scanlbl = New System.Windows.Forms.Label
        Me.scanlbl2 = New System.Windows.Forms.Label
        Me.scanimg = New System.Windows.Forms.PictureBox
        Me.dbgload = New System.Windows.Forms.Button
        Me.dbgsave = New System.Windows.Forms.Button
        Me.p11 = New System.Windows.Forms.Panel
        Me.p11n = New System.Windows.Forms.Label
        Me.p11f = New System.Windows.Forms.Label
        Me.p11i = New System.Windows.Forms.PictureBox
        Me.p12 = New System.Windows.Forms.Panel
        Me.p12n = New System.Windows.Forms.Label
        Me.p12f = New System.Windows.Forms.Label
        Me.p12i = New System.Windows.Forms.PictureBox
        Me.p13 = New System.Windows.Forms.Panel
        Me.p13n = New System.Windows.Forms.Label
        Me.p13f = New System.Windows.Forms.Label
        Me.p13i = New System.Windows.Forms.PictureBox
        Me.p14 = New System.Windows.Forms.Panel
        Me.p14n = New System.Windows.Forms.Label
        Me.p14f = New System.Windows.Forms.Label
        Me.p14i = New System.Windows.Forms.PictureBox
        Me.p15 = New System.Windows.Forms.Panel
        Me.p15n = New System.Windows.Forms.Label
        Me.p15f = New System.Windows.Forms.Label
        Me.p15i = New System.Windows.Forms.PictureBox
        Me.TextBox = New System.Windows.Forms.TextBox
        Me.p10.SuspendLayout()
        Me.p9.SuspendLayout()
        Me.p8.SuspendLayout()
        Me.p7.SuspendLayout()
        Me.p6.SuspendLayout()
        Me.p5.SuspendLayout()
        Me.p4.SuspendLayout()
        Me.p3.SuspendLayout()
        Me.p2.SuspendLayout()
        Me.p1.SuspendLayout()
        Me.fSearchBack.SuspendLayout()
        Me.fSearchFwd.SuspendLayout()
        Me.audiopath.SuspendLayout()
        Me.mute.SuspendLayout()
        Me.blend.SuspendLayout()
        Me.stereo.SuspendLayout()
        Me.fDown.SuspendLayout()
        Me.fUp.SuspendLayout()
        Me.scan.SuspendLayout()
        Me.p11.SuspendLayout()
        Me.p12.SuspendLayout()
        Me.p13.SuspendLayout()
        Me.p14.SuspendLayout()
        Me.p15.SuspendLayout()
        Me.SuspendLayout()
        '
        'frequency
        '
        Me.frequency.BackColor = System.Drawing.Color.SaddleBrown
        Me.frequency.Font = New System.Drawing.Font("DS-Digital", 36.0!, System.Drawing.FontStyle.Bold)
        Me.frequency.ForeColor = System.Drawing.Color.Gold
        Me.frequency.Location = New System.Drawing.Point(12, 24)
        Me.frequency.Name = "frequency"
        Me.frequency.Size = New System.Drawing.Size(231, 85)
        Me.frequency.Text = "--.-"
        Me.frequency.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PSname
        '
        Me.PSname.BackColor = System.Drawing.Color.SaddleBrown
        Me.PSname.Font = New System.Drawing.Font("DS-Digital", 20.0!, System.Drawing.FontStyle.Bold)
        Me.PSname.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.PSname.Location = New System.Drawing.Point(224, 49)
        Me.PSname.Name = "PSname"
        Me.PSname.Size = New System.Drawing.Size(240, 59)
        Me.PSname.Text = "--------"
        Me.PSname.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RdsTxtP
        '
        Me.RdsTxtP.BackColor = System.Drawing.Color.SaddleBrown
        Me.RdsTxtP.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.RdsTxtP.ForeColor = System.Drawing.Color.Gold
        Me.RdsTxtP.Location = New System.Drawing.Point(0, 140)
        Me.RdsTxtP.Name = "RdsTxtP"
        Me.RdsTxtP.Size = New System.Drawing.Size(600, 22)
        Me.RdsTxtP.Text = "123456789012345678901234567890123456789012345678901234567890123"
        '
        'TP
        '
        Me.TP.BackColor = System.Drawing.Color.SaddleBrown
        Me.TP.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.TP.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.TP.Location = New System.Drawing.Point(1, 49)
        Me.TP.Name = "TP"
        Me.TP.Size = New System.Drawing.Size(30, 22)
        Me.TP.Text = "TP"
        '
        'TA
        '
        Me.TA.BackColor = System.Drawing.Color.SaddleBrown
        Me.TA.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.TA.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.TA.Location = New System.Drawing.Point(1, 71)
        Me.TA.Name = "TA"
        Me.TA.Size = New System.Drawing.Size(30, 22)
        Me.TA.Text = "TA"
        '
        'coverage
        '
        Me.coverage.BackColor = System.Drawing.Color.SaddleBrown
        Me.coverage.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.coverage.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.coverage.Location = New System.Drawing.Point(144, 116)
        Me.coverage.Name = "coverage"
        Me.coverage.Size = New System.Drawing.Size(53, 22)
        Me.coverage.Text = "AREA"
        '
        'DIstereo
        '
        Me.DIstereo.BackColor = System.Drawing.Color.SaddleBrown
        Me.DIstereo.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.DIstereo.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.DIstereo.Location = New System.Drawing.Point(1, 93)
        Me.DIstereo.Name = "DIstereo"
        Me.DIstereo.Size = New System.Drawing.Size(30, 22)
        Me.DIstereo.Text = "ST"
        '
        'TMCavail
        '
        Me.TMCavail.BackColor = System.Drawing.Color.SaddleBrown
        Me.TMCavail.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.TMCavail.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.TMCavail.Location = New System.Drawing.Point(253, 116)
        Me.TMCavail.Name = "TMCavail"
        Me.TMCavail.Size = New System.Drawing.Size(44, 22)
        Me.TMCavail.Text = "TMC"
        '
        'EONavail
        '
        Me.EONavail.BackColor = System.Drawing.Color.SaddleBrown
        Me.EONavail.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.EONavail.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.EONavail.Location = New System.Drawing.Point(203, 116)
        Me.EONavail.Name = "EONavail"
        Me.EONavail.Size = New System.Drawing.Size(44, 22)
        Me.EONavail.Text = "EON"
        '
        'PTY
        '
        Me.PTY.BackColor = System.Drawing.Color.SaddleBrown
        Me.PTY.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.PTY.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.PTY.Location = New System.Drawing.Point(0, 116)
        Me.PTY.Name = "PTY"
        Me.PTY.Size = New System.Drawing.Size(94, 22)
        Me.PTY.Text = "PTY"
        '
        'controlsbackground
        '
        Me.controlsbackground.BackColor = System.Drawing.Color.Black
        Me.controlsbackground.Location = New System.Drawing.Point(0, 381)
        Me.controlsbackground.Name = "controlsbackground"
        Me.controlsbackground.Size = New System.Drawing.Size(480, 367)
        '
        'dbg
        '
        Me.dbg.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dbg.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.dbg.ForeColor = System.Drawing.Color.Red
        Me.dbg.Location = New System.Drawing.Point(387, 648)
        Me.dbg.Name = "dbg"
        Me.dbg.Size = New System.Drawing.Size(90, 35)
        Me.dbg.TabIndex = 142
        Me.dbg.Text = "debug"
        Me.dbg.Visible = False
        '
        'RdsTxt
        '
        Me.RdsTxt.BackColor = System.Drawing.Color.SaddleBrown
        Me.RdsTxt.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.RdsTxt.ForeColor = System.Drawing.Color.Gold
        Me.RdsTxt.Location = New System.Drawing.Point(0, 163)
        Me.RdsTxt.Name = "RdsTxt"
        Me.RdsTxt.Size = New System.Drawing.Size(600, 22)
        Me.RdsTxt.Text = "123456789012345678901234567890123456789012345678901234567890123"
        '
        'displaybackground
        '
        Me.displaybackground.BackColor = System.Drawing.Color.SaddleBrown
        Me.displaybackground.Location = New System.Drawing.Point(0, 0)
        Me.displaybackground.Name = "displaybackground"
        Me.displaybackground.Size = New System.Drawing.Size(480, 381)
        '
        'DIart
        '
        Me.DIart.BackColor = System.Drawing.Color.SaddleBrown
        Me.DIart.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.DIart.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.DIart.Location = New System.Drawing.Point(253, 24)
        Me.DIart.Name = "DIart"
        Me.DIart.Size = New System.Drawing.Size(44, 22)
        Me.DIart.Text = "ART"
        '
        'DIcompressed
        '
        Me.DIcompressed.BackColor = System.Drawing.Color.SaddleBrown
        Me.DIcompressed.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.DIcompressed.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.DIcompressed.Location = New System.Drawing.Point(303, 24)
        Me.DIcompressed.Name = "DIcompressed"
        Me.DIcompressed.Size = New System.Drawing.Size(57, 22)
        Me.DIcompressed.Text = "COMP"
        '
        'MS
        '
        Me.MS.BackColor = System.Drawing.Color.SaddleBrown
        Me.MS.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.MS.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.MS.Location = New System.Drawing.Point(366, 24)
        Me.MS.Name = "MS"
        Me.MS.Size = New System.Drawing.Size(44, 22)
        Me.MS.Text = "M/S"
        '
        'line1
        '
        Me.line1.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.line1.Location = New System.Drawing.Point(0, 140)
        Me.line1.Name = "line1"
        Me.line1.Size = New System.Drawing.Size(480, 1)
        Me.line1.Text = "Label4"
        '
        'line2
        '
        Me.line2.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.line2.Location = New System.Drawing.Point(0, 189)
        Me.line2.Name = "line2"
        Me.line2.Size = New System.Drawing.Size(480, 1)
        Me.line2.Text = "Label5"
        '
        'DIdynPTY
        '
        Me.DIdynPTY.BackColor = System.Drawing.Color.SaddleBrown
        Me.DIdynPTY.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.DIdynPTY.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.DIdynPTY.Location = New System.Drawing.Point(100, 116)
        Me.DIdynPTY.Name = "DIdynPTY"
        Me.DIdynPTY.Size = New System.Drawing.Size(38, 22)
        Me.DIdynPTY.Text = "sta"
        '
        'RdsCLK
        '
        Me.RdsCLK.BackColor = System.Drawing.Color.SaddleBrown
        Me.RdsCLK.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.RdsCLK.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.RdsCLK.Location = New System.Drawing.Point(303, 116)
        Me.RdsCLK.Name = "RdsCLK"
        Me.RdsCLK.Size = New System.Drawing.Size(44, 22)
        Me.RdsCLK.Text = "CLK"
        '
        'RdsDate
        '
        Me.RdsDate.BackColor = System.Drawing.Color.SaddleBrown
        Me.RdsDate.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.RdsDate.ForeColor = System.Drawing.Color.Gold
        Me.RdsDate.Location = New System.Drawing.Point(4, 0)
        Me.RdsDate.Name = "RdsDate"
        Me.RdsDate.Size = New System.Drawing.Size(450, 22)
        Me.RdsDate.Text = "Fr. 19.06.2009 22:51 KW34/2009"
        '
        'RSSIlbl
        '
        Me.RSSIlbl.BackColor = System.Drawing.Color.SaddleBrown
        Me.RSSIlbl.Font = New System.Drawing.Font("Tahoma", 5.0!, System.Drawing.FontStyle.Regular)
        Me.RSSIlbl.ForeColor = System.Drawing.Color.Gold
        Me.RSSIlbl.Location = New System.Drawing.Point(453, 62)
        Me.RSSIlbl.Name = "RSSIlbl"
        Me.RSSIlbl.Size = New System.Drawing.Size(27, 22)
        Me.RSSIlbl.Text = "100"
        Me.RSSIlbl.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'RSSI15
        '
        Me.RSSI15.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.RSSI15.Location = New System.Drawing.Point(462, 29)
        Me.RSSI15.Name = "RSSI15"
        Me.RSSI15.Size = New System.Drawing.Size(PRESET_BUTTON_COUNT, 1)
        '
        'RSSI14
        '
        Me.RSSI14.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.RSSI14.Location = New System.Drawing.Point(463, 31)
        Me.RSSI14.Name = "RSSI14"
        Me.RSSI14.Size = New System.Drawing.Size(14, 1)
        '
        'RSSI1
        '
        Me.RSSI1.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.RSSI1.Location = New System.Drawing.Point(476, 57)
        Me.RSSI1.Name = "RSSI1"
        Me.RSSI1.Size = New System.Drawing.Size(1, 1)
        '
        'RSSI2
        '
        Me.RSSI2.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.RSSI2.Location = New System.Drawing.Point(475, 55)
        Me.RSSI2.Name = "RSSI2"
        Me.RSSI2.Size = New System.Drawing.Size(2, 1)
        '
        'RSSI3
        '
        Me.RSSI3.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.RSSI3.Location = New System.Drawing.Point(474, 53)
        Me.RSSI3.Name = "RSSI3"
        Me.RSSI3.Size = New System.Drawing.Size(3, 1)
        '
        'RSSI4
        '
        Me.RSSI4.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.RSSI4.Location = New System.Drawing.Point(473, 51)
        Me.RSSI4.Name = "RSSI4"
        Me.RSSI4.Size = New System.Drawing.Size(4, 1)
        '
        'RSSI5
        '
        Me.RSSI5.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.RSSI5.Location = New System.Drawing.Point(472, 49)
        Me.RSSI5.Name = "RSSI5"
        Me.RSSI5.Size = New System.Drawing.Size(5, 1)
        '
        'RSSI6
        '
        Me.RSSI6.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.RSSI6.Location = New System.Drawing.Point(471, 47)
        Me.RSSI6.Name = "RSSI6"
        Me.RSSI6.Size = New System.Drawing.Size(6, 1)
        '
        'RSSI7
        '
        Me.RSSI7.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.RSSI7.Location = New System.Drawing.Point(470, 45)
        Me.RSSI7.Name = "RSSI7"
        Me.RSSI7.Size = New System.Drawing.Size(7, 1)
        '
        'RSSI8
        '
        Me.RSSI8.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.RSSI8.Location = New System.Drawing.Point(469, 43)
        Me.RSSI8.Name = "RSSI8"
        Me.RSSI8.Size = New System.Drawing.Size(8, 1)
        '
        'RSSI9
        '
        Me.RSSI9.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.RSSI9.Location = New System.Drawing.Point(468, 41)
        Me.RSSI9.Name = "RSSI9"
        Me.RSSI9.Size = New System.Drawing.Size(9, 1)
        '
        'RSSI10
        '
        Me.RSSI10.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.RSSI10.Location = New System.Drawing.Point(467, 39)
        Me.RSSI10.Name = "RSSI10"
        Me.RSSI10.Size = New System.Drawing.Size(10, 1)
        '
        'RSSI11
        '
        Me.RSSI11.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.RSSI11.Location = New System.Drawing.Point(466, 37)
        Me.RSSI11.Name = "RSSI11"
        Me.RSSI11.Size = New System.Drawing.Size(11, 1)
        '
        'RSSI12
        '
        Me.RSSI12.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.RSSI12.Location = New System.Drawing.Point(465, 35)
        Me.RSSI12.Name = "RSSI12"
        Me.RSSI12.Size = New System.Drawing.Size(12, 1)
        '
        'RSSI13
        '
        Me.RSSI13.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.RSSI13.Location = New System.Drawing.Point(464, 33)
        Me.RSSI13.Name = "RSSI13"
        Me.RSSI13.Size = New System.Drawing.Size(13, 1)
        '
        'antenna
        '
        Me.antenna.BackColor = System.Drawing.Color.SaddleBrown
        Me.antenna.Image = CType(resources.GetObject("antenna.Image"), System.Drawing.Image)
        Me.antenna.Location = New System.Drawing.Point(462, 8)
        Me.antenna.Name = "antenna"
        Me.antenna.Size = New System.Drawing.Size(17, PRESET_BUTTON_COUNT)
        '
        'VOL1
        '
        Me.VOL1.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.VOL1.Location = New System.Drawing.Point(476, 135)
        Me.VOL1.Name = "VOL1"
        Me.VOL1.Size = New System.Drawing.Size(1, 1)
        '
        'VOL2
        '
        Me.VOL2.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.VOL2.Location = New System.Drawing.Point(475, 133)
        Me.VOL2.Name = "VOL2"
        Me.VOL2.Size = New System.Drawing.Size(2, 1)
        '
        'VOL3
        '
        Me.VOL3.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.VOL3.Location = New System.Drawing.Point(474, 131)
        Me.VOL3.Name = "VOL3"
        Me.VOL3.Size = New System.Drawing.Size(3, 1)
        '
        'VOL4
        '
        Me.VOL4.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.VOL4.Location = New System.Drawing.Point(473, 129)
        Me.VOL4.Name = "VOL4"
        Me.VOL4.Size = New System.Drawing.Size(4, 1)
        '
        'VOL5
        '
        Me.VOL5.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.VOL5.Location = New System.Drawing.Point(472, 127)
        Me.VOL5.Name = "VOL5"
        Me.VOL5.Size = New System.Drawing.Size(5, 1)
        '
        'VOL6
        '
        Me.VOL6.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.VOL6.Location = New System.Drawing.Point(471, 125)
        Me.VOL6.Name = "VOL6"
        Me.VOL6.Size = New System.Drawing.Size(6, 1)
        '
        'VOL7
        '
        Me.VOL7.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.VOL7.Location = New System.Drawing.Point(470, 123)
        Me.VOL7.Name = "VOL7"
        Me.VOL7.Size = New System.Drawing.Size(7, 1)
        '
        'VOL8
        '
        Me.VOL8.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.VOL8.Location = New System.Drawing.Point(469, 121)
        Me.VOL8.Name = "VOL8"
        Me.VOL8.Size = New System.Drawing.Size(8, 1)
        '
        'VOL9
        '
        Me.VOL9.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.VOL9.Location = New System.Drawing.Point(468, 119)
        Me.VOL9.Name = "VOL9"
        Me.VOL9.Size = New System.Drawing.Size(9, 1)
        '
        'VOL10
        '
        Me.VOL10.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.VOL10.Location = New System.Drawing.Point(467, 117)
        Me.VOL10.Name = "VOL10"
        Me.VOL10.Size = New System.Drawing.Size(10, 1)
        '
        'VOL11
        '
        Me.VOL11.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.VOL11.Location = New System.Drawing.Point(466, 115)
        Me.VOL11.Name = "VOL11"
        Me.VOL11.Size = New System.Drawing.Size(11, 1)
        '
        'VOL12
        '
        Me.VOL12.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.VOL12.Location = New System.Drawing.Point(465, 113)
        Me.VOL12.Name = "VOL12"
        Me.VOL12.Size = New System.Drawing.Size(12, 1)
        '
        'VOL13
        '
        Me.VOL13.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.VOL13.Location = New System.Drawing.Point(464, 111)
        Me.VOL13.Name = "VOL13"
        Me.VOL13.Size = New System.Drawing.Size(13, 1)
        '
        'VOL14
        '
        Me.VOL14.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.VOL14.Location = New System.Drawing.Point(463, 109)
        Me.VOL14.Name = "VOL14"
        Me.VOL14.Size = New System.Drawing.Size(14, 1)
        '
        'VOL15
        '
        Me.VOL15.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.VOL15.Location = New System.Drawing.Point(462, 107)
        Me.VOL15.Name = "VOL15"
        Me.VOL15.Size = New System.Drawing.Size(PRESET_BUTTON_COUNT, 1)
        '
        'volume
        '
        Me.volume.BackColor = System.Drawing.Color.SaddleBrown
        Me.volume.Image = CType(resources.GetObject("volume.Image"), System.Drawing.Image)
        Me.volume.Location = New System.Drawing.Point(467, 89)
        Me.volume.Name = "volume"
        Me.volume.Size = New System.Drawing.Size(17, PRESET_BUTTON_COUNT)
        '
        'volUp
        '
        Me.volUp.Image = CType(resources.GetObject("volUp.Image"), System.Drawing.Image)
        Me.volUp.Location = New System.Drawing.Point(387, 393)
        Me.volUp.Name = "volUp"
        Me.volUp.Size = New System.Drawing.Size(90, 56)
        '
        'volDown
        '
        Me.volDown.Image = CType(resources.GetObject("volDown.Image"), System.Drawing.Image)
        Me.volDown.Location = New System.Drawing.Point(387, 455)
        Me.volDown.Name = "volDown"
        Me.volDown.Size = New System.Drawing.Size(90, 56)
        '
        'p10i
        '
        Me.p10i.Location = New System.Drawing.Point(0, 0)
        Me.p10i.Name = "p10i"
        Me.p10i.Size = New System.Drawing.Size(90, 56)
        '
        'p10f
        '
        Me.p10f.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p10f.ForeColor = System.Drawing.Color.White
        Me.p10f.Location = New System.Drawing.Point(3, 3)
        Me.p10f.Name = "p10f"
        Me.p10f.Size = New System.Drawing.Size(84, 29)
        Me.p10f.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p10n
        '
        Me.p10n.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p10n.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.p10n.ForeColor = System.Drawing.Color.White
        Me.p10n.Location = New System.Drawing.Point(3, 30)
        Me.p10n.Name = "p10n"
        Me.p10n.Size = New System.Drawing.Size(84, 23)
        Me.p10n.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p10
        '
        Me.p10.Controls.Add(Me.p10n)
        Me.p10.Controls.Add(Me.p10f)
        Me.p10.Controls.Add(Me.p10i)
        Me.p10.Location = New System.Drawing.Point(387, 256)
        Me.p10.Name = "p10"
        Me.p10.Size = New System.Drawing.Size(90, 56)
        '
        'p9
        '
        Me.p9.Controls.Add(Me.p9n)
        Me.p9.Controls.Add(Me.p9f)
        Me.p9.Controls.Add(Me.p9i)
        Me.p9.Location = New System.Drawing.Point(291, 256)
        Me.p9.Name = "p9"
        Me.p9.Size = New System.Drawing.Size(90, 56)
        '
        'p9n
        '
        Me.p9n.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p9n.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.p9n.ForeColor = System.Drawing.Color.White
        Me.p9n.Location = New System.Drawing.Point(3, 30)
        Me.p9n.Name = "p9n"
        Me.p9n.Size = New System.Drawing.Size(84, 23)
        Me.p9n.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p9f
        '
        Me.p9f.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p9f.ForeColor = System.Drawing.Color.White
        Me.p9f.Location = New System.Drawing.Point(3, 3)
        Me.p9f.Name = "p9f"
        Me.p9f.Size = New System.Drawing.Size(84, 29)
        Me.p9f.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p9i
        '
        Me.p9i.Location = New System.Drawing.Point(0, 0)
        Me.p9i.Name = "p9i"
        Me.p9i.Size = New System.Drawing.Size(90, 56)
        '
        'p8
        '
        Me.p8.Controls.Add(Me.p8n)
        Me.p8.Controls.Add(Me.p8f)
        Me.p8.Controls.Add(Me.p8i)
        Me.p8.Location = New System.Drawing.Point(195, 256)
        Me.p8.Name = "p8"
        Me.p8.Size = New System.Drawing.Size(90, 56)
        '
        'p8n
        '
        Me.p8n.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p8n.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.p8n.ForeColor = System.Drawing.Color.White
        Me.p8n.Location = New System.Drawing.Point(3, 30)
        Me.p8n.Name = "p8n"
        Me.p8n.Size = New System.Drawing.Size(84, 23)
        Me.p8n.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p8f
        '
        Me.p8f.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p8f.ForeColor = System.Drawing.Color.White
        Me.p8f.Location = New System.Drawing.Point(3, 3)
        Me.p8f.Name = "p8f"
        Me.p8f.Size = New System.Drawing.Size(84, 29)
        Me.p8f.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p8i
        '
        Me.p8i.Location = New System.Drawing.Point(0, 0)
        Me.p8i.Name = "p8i"
        Me.p8i.Size = New System.Drawing.Size(90, 56)
        '
        'p7
        '
        Me.p7.Controls.Add(Me.p7n)
        Me.p7.Controls.Add(Me.p7f)
        Me.p7.Controls.Add(Me.p7i)
        Me.p7.Location = New System.Drawing.Point(99, 256)
        Me.p7.Name = "p7"
        Me.p7.Size = New System.Drawing.Size(90, 56)
        '
        'p7n
        '
        Me.p7n.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p7n.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.p7n.ForeColor = System.Drawing.Color.White
        Me.p7n.Location = New System.Drawing.Point(3, 30)
        Me.p7n.Name = "p7n"
        Me.p7n.Size = New System.Drawing.Size(84, 23)
        Me.p7n.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p7f
        '
        Me.p7f.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p7f.ForeColor = System.Drawing.Color.White
        Me.p7f.Location = New System.Drawing.Point(3, 3)
        Me.p7f.Name = "p7f"
        Me.p7f.Size = New System.Drawing.Size(84, 29)
        Me.p7f.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p7i
        '
        Me.p7i.Location = New System.Drawing.Point(0, 0)
        Me.p7i.Name = "p7i"
        Me.p7i.Size = New System.Drawing.Size(90, 56)
        '
        'p6
        '
        Me.p6.Controls.Add(Me.p6n)
        Me.p6.Controls.Add(Me.p6f)
        Me.p6.Controls.Add(Me.p6i)
        Me.p6.Location = New System.Drawing.Point(3, 256)
        Me.p6.Name = "p6"
        Me.p6.Size = New System.Drawing.Size(90, 56)
        '
        'p6n
        '
        Me.p6n.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p6n.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.p6n.ForeColor = System.Drawing.Color.White
        Me.p6n.Location = New System.Drawing.Point(3, 30)
        Me.p6n.Name = "p6n"
        Me.p6n.Size = New System.Drawing.Size(84, 23)
        Me.p6n.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p6f
        '
        Me.p6f.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p6f.ForeColor = System.Drawing.Color.White
        Me.p6f.Location = New System.Drawing.Point(3, 3)
        Me.p6f.Name = "p6f"
        Me.p6f.Size = New System.Drawing.Size(84, 29)
        Me.p6f.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p6i
        '
        Me.p6i.Location = New System.Drawing.Point(0, 0)
        Me.p6i.Name = "p6i"
        Me.p6i.Size = New System.Drawing.Size(90, 56)
        '
        'p5
        '
        Me.p5.Controls.Add(Me.p5n)
        Me.p5.Controls.Add(Me.p5f)
        Me.p5.Controls.Add(Me.p5i)
        Me.p5.Location = New System.Drawing.Point(387, 194)
        Me.p5.Name = "p5"
        Me.p5.Size = New System.Drawing.Size(90, 56)
        '
        'p5n
        '
        Me.p5n.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p5n.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.p5n.ForeColor = System.Drawing.Color.White
        Me.p5n.Location = New System.Drawing.Point(3, 30)
        Me.p5n.Name = "p5n"
        Me.p5n.Size = New System.Drawing.Size(84, 23)
        Me.p5n.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p5f
        '
        Me.p5f.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p5f.ForeColor = System.Drawing.Color.White
        Me.p5f.Location = New System.Drawing.Point(3, 3)
        Me.p5f.Name = "p5f"
        Me.p5f.Size = New System.Drawing.Size(84, 29)
        Me.p5f.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p5i
        '
        Me.p5i.Location = New System.Drawing.Point(0, 0)
        Me.p5i.Name = "p5i"
        Me.p5i.Size = New System.Drawing.Size(90, 56)
        '
        'p4
        '
        Me.p4.Controls.Add(Me.p4n)
        Me.p4.Controls.Add(Me.p4f)
        Me.p4.Controls.Add(Me.p4i)
        Me.p4.Location = New System.Drawing.Point(291, 194)
        Me.p4.Name = "p4"
        Me.p4.Size = New System.Drawing.Size(90, 56)
        '
        'p4n
        '
        Me.p4n.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p4n.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.p4n.ForeColor = System.Drawing.Color.White
        Me.p4n.Location = New System.Drawing.Point(3, 30)
        Me.p4n.Name = "p4n"
        Me.p4n.Size = New System.Drawing.Size(84, 23)
        Me.p4n.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p4f
        '
        Me.p4f.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p4f.ForeColor = System.Drawing.Color.White
        Me.p4f.Location = New System.Drawing.Point(3, 3)
        Me.p4f.Name = "p4f"
        Me.p4f.Size = New System.Drawing.Size(84, 29)
        Me.p4f.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p4i
        '
        Me.p4i.Location = New System.Drawing.Point(0, 0)
        Me.p4i.Name = "p4i"
        Me.p4i.Size = New System.Drawing.Size(90, 56)
        '
        'p3
        '
        Me.p3.Controls.Add(Me.p3n)
        Me.p3.Controls.Add(Me.p3f)
        Me.p3.Controls.Add(Me.p3i)
        Me.p3.Location = New System.Drawing.Point(195, 194)
        Me.p3.Name = "p3"
        Me.p3.Size = New System.Drawing.Size(90, 56)
        '
        'p3n
        '
        Me.p3n.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p3n.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.p3n.ForeColor = System.Drawing.Color.White
        Me.p3n.Location = New System.Drawing.Point(3, 30)
        Me.p3n.Name = "p3n"
        Me.p3n.Size = New System.Drawing.Size(84, 23)
        Me.p3n.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p3f
        '
        Me.p3f.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p3f.ForeColor = System.Drawing.Color.White
        Me.p3f.Location = New System.Drawing.Point(3, 3)
        Me.p3f.Name = "p3f"
        Me.p3f.Size = New System.Drawing.Size(84, 29)
        Me.p3f.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p3i
        '
        Me.p3i.Location = New System.Drawing.Point(0, 0)
        Me.p3i.Name = "p3i"
        Me.p3i.Size = New System.Drawing.Size(90, 56)
        '
        'p2
        '
        Me.p2.Controls.Add(Me.p2n)
        Me.p2.Controls.Add(Me.p2f)
        Me.p2.Controls.Add(Me.p2i)
        Me.p2.Location = New System.Drawing.Point(99, 194)
        Me.p2.Name = "p2"
        Me.p2.Size = New System.Drawing.Size(90, 56)
        '
        'p2n
        '
        Me.p2n.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p2n.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.p2n.ForeColor = System.Drawing.Color.White
        Me.p2n.Location = New System.Drawing.Point(3, 30)
        Me.p2n.Name = "p2n"
        Me.p2n.Size = New System.Drawing.Size(84, 23)
        Me.p2n.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p2f
        '
        Me.p2f.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p2f.ForeColor = System.Drawing.Color.White
        Me.p2f.Location = New System.Drawing.Point(3, 3)
        Me.p2f.Name = "p2f"
        Me.p2f.Size = New System.Drawing.Size(84, 29)
        Me.p2f.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p2i
        '
        Me.p2i.Location = New System.Drawing.Point(0, 0)
        Me.p2i.Name = "p2i"
        Me.p2i.Size = New System.Drawing.Size(90, 56)
        '
        'p1
        '
        Me.p1.Controls.Add(Me.p1n)
        Me.p1.Controls.Add(Me.p1f)
        Me.p1.Controls.Add(Me.p1i)
        Me.p1.Location = New System.Drawing.Point(3, 194)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(90, 56)
        '
        'p1n
        '
        Me.p1n.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p1n.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.p1n.ForeColor = System.Drawing.Color.White
        Me.p1n.Location = New System.Drawing.Point(3, 30)
        Me.p1n.Name = "p1n"
        Me.p1n.Size = New System.Drawing.Size(84, 23)
        Me.p1n.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p1f
        '
        Me.p1f.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p1f.ForeColor = System.Drawing.Color.White
        Me.p1f.Location = New System.Drawing.Point(3, 3)
        Me.p1f.Name = "p1f"
        Me.p1f.Size = New System.Drawing.Size(84, 29)
        Me.p1f.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p1i
        '
        Me.p1i.Location = New System.Drawing.Point(0, 0)
        Me.p1i.Name = "p1i"
        Me.p1i.Size = New System.Drawing.Size(90, 56)
        '
        'pwr
        '
        Me.pwr.Image = CType(resources.GetObject("pwr.Image"), System.Drawing.Image)
        Me.pwr.Location = New System.Drawing.Point(387, 689)
        Me.pwr.Name = "pwr"
        Me.pwr.Size = New System.Drawing.Size(90, 56)
        '
        'fSearchBack
        '
        Me.fSearchBack.Controls.Add(Me.fSearchBacklbl)
        Me.fSearchBack.Controls.Add(Me.fSearchBackimg)
        Me.fSearchBack.Location = New System.Drawing.Point(3, 393)
        Me.fSearchBack.Name = "fSearchBack"
        Me.fSearchBack.Size = New System.Drawing.Size(90, 56)
        '
        'fSearchBacklbl
        '
        Me.fSearchBacklbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.fSearchBacklbl.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Regular)
        Me.fSearchBacklbl.ForeColor = System.Drawing.Color.White
        Me.fSearchBacklbl.Location = New System.Drawing.Point(3, 3)
        Me.fSearchBacklbl.Name = "fSearchBacklbl"
        Me.fSearchBacklbl.Size = New System.Drawing.Size(84, 50)
        Me.fSearchBacklbl.Text = "|<"
        Me.fSearchBacklbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fSearchBackimg
        '
        Me.fSearchBackimg.Location = New System.Drawing.Point(0, 0)
        Me.fSearchBackimg.Name = "fSearchBackimg"
        Me.fSearchBackimg.Size = New System.Drawing.Size(90, 56)
        '
        'fSearchFwd
        '
        Me.fSearchFwd.Controls.Add(Me.fSearchFwdlbl)
        Me.fSearchFwd.Controls.Add(Me.fSearchFwdimg)
        Me.fSearchFwd.Location = New System.Drawing.Point(291, 393)
        Me.fSearchFwd.Name = "fSearchFwd"
        Me.fSearchFwd.Size = New System.Drawing.Size(90, 56)
        '
        'fSearchFwdlbl
        '
        Me.fSearchFwdlbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.fSearchFwdlbl.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Regular)
        Me.fSearchFwdlbl.ForeColor = System.Drawing.Color.White
        Me.fSearchFwdlbl.Location = New System.Drawing.Point(3, 3)
        Me.fSearchFwdlbl.Name = "fSearchFwdlbl"
        Me.fSearchFwdlbl.Size = New System.Drawing.Size(84, 50)
        Me.fSearchFwdlbl.Text = ">|"
        Me.fSearchFwdlbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fSearchFwdimg
        '
        Me.fSearchFwdimg.Location = New System.Drawing.Point(0, 0)
        Me.fSearchFwdimg.Name = "fSearchFwdimg"
        Me.fSearchFwdimg.Size = New System.Drawing.Size(90, 56)
        '
        'audiopath
        '
        Me.audiopath.Controls.Add(Me.audiopathlbl)
        Me.audiopath.Controls.Add(Me.audiopathlbl2)
        Me.audiopath.Controls.Add(Me.audiopathimg)
        Me.audiopath.Location = New System.Drawing.Point(3, 455)
        Me.audiopath.Name = "audiopath"
        Me.audiopath.Size = New System.Drawing.Size(90, 56)
        '
        'audiopathlbl
        '
        Me.audiopathlbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.audiopathlbl.ForeColor = System.Drawing.Color.White
        Me.audiopathlbl.Location = New System.Drawing.Point(3, 10)
        Me.audiopathlbl.Name = "audiopathlbl"
        Me.audiopathlbl.Size = New System.Drawing.Size(84, 36)
        Me.audiopathlbl.Text = "ear"
        Me.audiopathlbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'audiopathlbl2
        '
        Me.audiopathlbl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.audiopathlbl2.ForeColor = System.Drawing.Color.White
        Me.audiopathlbl2.Location = New System.Drawing.Point(3, 3)
        Me.audiopathlbl2.Name = "audiopathlbl2"
        Me.audiopathlbl2.Size = New System.Drawing.Size(84, 50)
        Me.audiopathlbl2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'audiopathimg
        '
        Me.audiopathimg.Location = New System.Drawing.Point(0, 0)
        Me.audiopathimg.Name = "audiopathimg"
        Me.audiopathimg.Size = New System.Drawing.Size(90, 56)
        '
        'mute
        '
        Me.mute.Controls.Add(Me.mutelbl)
        Me.mute.Controls.Add(Me.mutelbl2)
        Me.mute.Controls.Add(Me.muteimg)
        Me.mute.Location = New System.Drawing.Point(99, 455)
        Me.mute.Name = "mute"
        Me.mute.Size = New System.Drawing.Size(90, 56)
        '
        'mutelbl
        '
        Me.mutelbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.mutelbl.ForeColor = System.Drawing.Color.White
        Me.mutelbl.Location = New System.Drawing.Point(3, 10)
        Me.mutelbl.Name = "mutelbl"
        Me.mutelbl.Size = New System.Drawing.Size(84, 36)
        Me.mutelbl.Text = "mute"
        Me.mutelbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'mutelbl2
        '
        Me.mutelbl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.mutelbl2.ForeColor = System.Drawing.Color.White
        Me.mutelbl2.Location = New System.Drawing.Point(3, 3)
        Me.mutelbl2.Name = "mutelbl2"
        Me.mutelbl2.Size = New System.Drawing.Size(84, 50)
        Me.mutelbl2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'muteimg
        '
        Me.muteimg.Location = New System.Drawing.Point(0, 0)
        Me.muteimg.Name = "muteimg"
        Me.muteimg.Size = New System.Drawing.Size(90, 56)
        '
        'blend
        '
        Me.blend.Controls.Add(Me.blendlbl)
        Me.blend.Controls.Add(Me.blendlbl2)
        Me.blend.Controls.Add(Me.blendimg)
        Me.blend.Location = New System.Drawing.Point(195, 455)
        Me.blend.Name = "blend"
        Me.blend.Size = New System.Drawing.Size(90, 56)
        '
        'blendlbl
        '
        Me.blendlbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.blendlbl.ForeColor = System.Drawing.Color.White
        Me.blendlbl.Location = New System.Drawing.Point(3, 10)
        Me.blendlbl.Name = "blendlbl"
        Me.blendlbl.Size = New System.Drawing.Size(84, 36)
        Me.blendlbl.Text = "blend"
        Me.blendlbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'blendlbl2
        '
        Me.blendlbl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.blendlbl2.ForeColor = System.Drawing.Color.White
        Me.blendlbl2.Location = New System.Drawing.Point(3, 3)
        Me.blendlbl2.Name = "blendlbl2"
        Me.blendlbl2.Size = New System.Drawing.Size(84, 50)
        Me.blendlbl2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'blendimg
        '
        Me.blendimg.Location = New System.Drawing.Point(0, 0)
        Me.blendimg.Name = "blendimg"
        Me.blendimg.Size = New System.Drawing.Size(90, 56)
        '
        'stereo
        '
        Me.stereo.Controls.Add(Me.stereolbl)
        Me.stereo.Controls.Add(Me.stereolbl2)
        Me.stereo.Controls.Add(Me.stereoimg)
        Me.stereo.Location = New System.Drawing.Point(291, 455)
        Me.stereo.Name = "stereo"
        Me.stereo.Size = New System.Drawing.Size(90, 56)
        '
        'stereolbl
        '
        Me.stereolbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.stereolbl.ForeColor = System.Drawing.Color.White
        Me.stereolbl.Location = New System.Drawing.Point(3, 10)
        Me.stereolbl.Name = "stereolbl"
        Me.stereolbl.Size = New System.Drawing.Size(84, 36)
        Me.stereolbl.Text = "stereo"
        Me.stereolbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'stereolbl2
        '
        Me.stereolbl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.stereolbl2.ForeColor = System.Drawing.Color.White
        Me.stereolbl2.Location = New System.Drawing.Point(3, 3)
        Me.stereolbl2.Name = "stereolbl2"
        Me.stereolbl2.Size = New System.Drawing.Size(84, 50)
        Me.stereolbl2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'stereoimg
        '
        Me.stereoimg.Location = New System.Drawing.Point(0, 0)
        Me.stereoimg.Name = "stereoimg"
        Me.stereoimg.Size = New System.Drawing.Size(90, 56)
        '
        'fDown
        '
        Me.fDown.Controls.Add(Me.fDownlbl)
        Me.fDown.Controls.Add(Me.fDownimg)
        Me.fDown.Location = New System.Drawing.Point(99, 393)
        Me.fDown.Name = "fDown"
        Me.fDown.Size = New System.Drawing.Size(90, 56)
        '
        'fDownlbl
        '
        Me.fDownlbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.fDownlbl.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Regular)
        Me.fDownlbl.ForeColor = System.Drawing.Color.White
        Me.fDownlbl.Location = New System.Drawing.Point(3, 3)
        Me.fDownlbl.Name = "fDownlbl"
        Me.fDownlbl.Size = New System.Drawing.Size(84, 50)
        Me.fDownlbl.Text = "<"
        Me.fDownlbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fDownimg
        '
        Me.fDownimg.Location = New System.Drawing.Point(0, 0)
        Me.fDownimg.Name = "fDownimg"
        Me.fDownimg.Size = New System.Drawing.Size(90, 56)
        '
        'fUp
        '
        Me.fUp.Controls.Add(Me.fUplbl)
        Me.fUp.Controls.Add(Me.fUpimg)
        Me.fUp.Location = New System.Drawing.Point(195, 393)
        Me.fUp.Name = "fUp"
        Me.fUp.Size = New System.Drawing.Size(90, 56)
        '
        'fUplbl
        '
        Me.fUplbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.fUplbl.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Regular)
        Me.fUplbl.ForeColor = System.Drawing.Color.White
        Me.fUplbl.Location = New System.Drawing.Point(3, 3)
        Me.fUplbl.Name = "fUplbl"
        Me.fUplbl.Size = New System.Drawing.Size(84, 50)
        Me.fUplbl.Text = ">"
        Me.fUplbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'fUpimg
        '
        Me.fUpimg.Location = New System.Drawing.Point(0, 0)
        Me.fUpimg.Name = "fUpimg"
        Me.fUpimg.Size = New System.Drawing.Size(90, 56)
        '
        'scan
        '
        Me.scan.Controls.Add(Me.scanlbl)
        Me.scan.Controls.Add(Me.scanlbl2)
        Me.scan.Controls.Add(Me.scanimg)
        Me.scan.Location = New System.Drawing.Point(4, 689)
        Me.scan.Name = "scan"
        Me.scan.Size = New System.Drawing.Size(90, 56)
        '
        'scanlbl
        '
        Me.scanlbl.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.scanlbl.ForeColor = System.Drawing.Color.White
        Me.scanlbl.Location = New System.Drawing.Point(3, 10)
        Me.scanlbl.Name = "scanlbl"
        Me.scanlbl.Size = New System.Drawing.Size(84, 36)
        Me.scanlbl.Text = "scan"
        Me.scanlbl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'scanlbl2
        '
        Me.scanlbl2.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.scanlbl2.ForeColor = System.Drawing.Color.White
        Me.scanlbl2.Location = New System.Drawing.Point(3, 3)
        Me.scanlbl2.Name = "scanlbl2"
        Me.scanlbl2.Size = New System.Drawing.Size(84, 50)
        Me.scanlbl2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'scanimg
        '
        Me.scanimg.Location = New System.Drawing.Point(0, 0)
        Me.scanimg.Name = "scanimg"
        Me.scanimg.Size = New System.Drawing.Size(90, 56)
        '
        'dbgload
        '
        Me.dbgload.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dbgload.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.dbgload.ForeColor = System.Drawing.Color.Red
        Me.dbgload.Location = New System.Drawing.Point(387, 571)
        Me.dbgload.Name = "dbgload"
        Me.dbgload.Size = New System.Drawing.Size(90, 33)
        Me.dbgload.TabIndex = 155
        Me.dbgload.Text = "load"
        Me.dbgload.Visible = False
        '
        'dbgsave
        '
        Me.dbgsave.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dbgsave.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.dbgsave.ForeColor = System.Drawing.Color.Red
        Me.dbgsave.Location = New System.Drawing.Point(387, 610)
        Me.dbgsave.Name = "dbgsave"
        Me.dbgsave.Size = New System.Drawing.Size(90, 32)
        Me.dbgsave.TabIndex = 156
        Me.dbgsave.Text = "save"
        Me.dbgsave.Visible = False
        '
        'p11
        '
        Me.p11.Controls.Add(Me.p11n)
        Me.p11.Controls.Add(Me.p11f)
        Me.p11.Controls.Add(Me.p11i)
        Me.p11.Location = New System.Drawing.Point(4, 318)
        Me.p11.Name = "p11"
        Me.p11.Size = New System.Drawing.Size(90, 56)
        '
        'p11n
        '
        Me.p11n.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p11n.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.p11n.ForeColor = System.Drawing.Color.White
        Me.p11n.Location = New System.Drawing.Point(3, 30)
        Me.p11n.Name = "p11n"
        Me.p11n.Size = New System.Drawing.Size(84, 23)
        Me.p11n.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p11f
        '
        Me.p11f.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p11f.ForeColor = System.Drawing.Color.White
        Me.p11f.Location = New System.Drawing.Point(3, 3)
        Me.p11f.Name = "p11f"
        Me.p11f.Size = New System.Drawing.Size(84, 29)
        Me.p11f.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p11i
        '
        Me.p11i.Location = New System.Drawing.Point(0, 0)
        Me.p11i.Name = "p11i"
        Me.p11i.Size = New System.Drawing.Size(90, 56)
        '
        'p12
        '
        Me.p12.Controls.Add(Me.p12n)
        Me.p12.Controls.Add(Me.p12f)
        Me.p12.Controls.Add(Me.p12i)
        Me.p12.Location = New System.Drawing.Point(99, 318)
        Me.p12.Name = "p12"
        Me.p12.Size = New System.Drawing.Size(90, 56)
        '
        'p12n
        '
        Me.p12n.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p12n.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.p12n.ForeColor = System.Drawing.Color.White
        Me.p12n.Location = New System.Drawing.Point(3, 30)
        Me.p12n.Name = "p12n"
        Me.p12n.Size = New System.Drawing.Size(84, 23)
        Me.p12n.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p12f
        '
        Me.p12f.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p12f.ForeColor = System.Drawing.Color.White
        Me.p12f.Location = New System.Drawing.Point(3, 3)
        Me.p12f.Name = "p12f"
        Me.p12f.Size = New System.Drawing.Size(84, 29)
        Me.p12f.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p12i
        '
        Me.p12i.Location = New System.Drawing.Point(0, 0)
        Me.p12i.Name = "p12i"
        Me.p12i.Size = New System.Drawing.Size(90, 56)
        '
        'p13
        '
        Me.p13.Controls.Add(Me.p13n)
        Me.p13.Controls.Add(Me.p13f)
        Me.p13.Controls.Add(Me.p13i)
        Me.p13.Location = New System.Drawing.Point(195, 318)
        Me.p13.Name = "p13"
        Me.p13.Size = New System.Drawing.Size(90, 56)
        '
        'p13n
        '
        Me.p13n.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p13n.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.p13n.ForeColor = System.Drawing.Color.White
        Me.p13n.Location = New System.Drawing.Point(3, 30)
        Me.p13n.Name = "p13n"
        Me.p13n.Size = New System.Drawing.Size(84, 23)
        Me.p13n.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p13f
        '
        Me.p13f.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p13f.ForeColor = System.Drawing.Color.White
        Me.p13f.Location = New System.Drawing.Point(3, 3)
        Me.p13f.Name = "p13f"
        Me.p13f.Size = New System.Drawing.Size(84, 29)
        Me.p13f.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p13i
        '
        Me.p13i.Location = New System.Drawing.Point(0, 0)
        Me.p13i.Name = "p13i"
        Me.p13i.Size = New System.Drawing.Size(90, 56)
        '
        'p14
        '
        Me.p14.Controls.Add(Me.p14n)
        Me.p14.Controls.Add(Me.p14f)
        Me.p14.Controls.Add(Me.p14i)
        Me.p14.Location = New System.Drawing.Point(291, 318)
        Me.p14.Name = "p14"
        Me.p14.Size = New System.Drawing.Size(90, 56)
        '
        'p14n
        '
        Me.p14n.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p14n.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.p14n.ForeColor = System.Drawing.Color.White
        Me.p14n.Location = New System.Drawing.Point(3, 30)
        Me.p14n.Name = "p14n"
        Me.p14n.Size = New System.Drawing.Size(84, 23)
        Me.p14n.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p14f
        '
        Me.p14f.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p14f.ForeColor = System.Drawing.Color.White
        Me.p14f.Location = New System.Drawing.Point(3, 3)
        Me.p14f.Name = "p14f"
        Me.p14f.Size = New System.Drawing.Size(84, 29)
        Me.p14f.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p14i
        '
        Me.p14i.Location = New System.Drawing.Point(0, 0)
        Me.p14i.Name = "p14i"
        Me.p14i.Size = New System.Drawing.Size(90, 56)
        '
        'p15
        '
        Me.p15.Controls.Add(Me.p15n)
        Me.p15.Controls.Add(Me.p15f)
        Me.p15.Controls.Add(Me.p15i)
        Me.p15.Location = New System.Drawing.Point(387, 318)
        Me.p15.Name = "p15"
        Me.p15.Size = New System.Drawing.Size(90, 56)
        '
        'p15n
        '
        Me.p15n.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p15n.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular)
        Me.p15n.ForeColor = System.Drawing.Color.White
        Me.p15n.Location = New System.Drawing.Point(3, 30)
        Me.p15n.Name = "p15n"
        Me.p15n.Size = New System.Drawing.Size(84, 23)
        Me.p15n.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p15f
        '
        Me.p15f.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.p15f.ForeColor = System.Drawing.Color.White
        Me.p15f.Location = New System.Drawing.Point(3, 3)
        Me.p15f.Name = "p15f"
        Me.p15f.Size = New System.Drawing.Size(84, 29)
        Me.p15f.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p15i
        '
        Me.p15i.Location = New System.Drawing.Point(0, 0)
        Me.p15i.Name = "p15i"
        Me.p15i.Size = New System.Drawing.Size(90, 56)
        '
        'TextBox
        '
        Me.TextBox.Location = New System.Drawing.Point(398, 524)
        Me.TextBox.Name = "TextBox"
        Me.TextBox.Size = New System.Drawing.Size(76, 41)
        Me.TextBox.TabIndex = 233
        Me.TextBox.Visible = False
        '
        'PowerRadio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(480, 748)
        Me.Controls.Add(Me.TextBox)
        Me.Controls.Add(Me.p15)
        Me.Controls.Add(Me.p14)
        Me.Controls.Add(Me.p13)
        Me.Controls.Add(Me.p12)
        Me.Controls.Add(Me.p11)
        Me.Controls.Add(Me.dbgsave)
        Me.Controls.Add(Me.dbgload)
        Me.Controls.Add(Me.scan)
        Me.Controls.Add(Me.fUp)
        Me.Controls.Add(Me.fDown)
        Me.Controls.Add(Me.stereo)
        Me.Controls.Add(Me.blend)
        Me.Controls.Add(Me.mute)
        Me.Controls.Add(Me.audiopath)
        Me.Controls.Add(Me.fSearchFwd)
        Me.Controls.Add(Me.fSearchBack)
        Me.Controls.Add(Me.pwr)
        Me.Controls.Add(Me.p1)
        Me.Controls.Add(Me.p2)
        Me.Controls.Add(Me.p3)
        Me.Controls.Add(Me.p4)
        Me.Controls.Add(Me.p5)
        Me.Controls.Add(Me.p6)
        Me.Controls.Add(Me.p7)
        Me.Controls.Add(Me.p8)
        Me.Controls.Add(Me.p9)
        Me.Controls.Add(Me.p10)
        Me.Controls.Add(Me.volDown)
        Me.Controls.Add(Me.volUp)
        Me.Controls.Add(Me.volume)
        Me.Controls.Add(Me.VOL15)
        Me.Controls.Add(Me.VOL14)
        Me.Controls.Add(Me.VOL13)
        Me.Controls.Add(Me.VOL12)
        Me.Controls.Add(Me.VOL11)
        Me.Controls.Add(Me.VOL10)
        Me.Controls.Add(Me.VOL9)
        Me.Controls.Add(Me.VOL8)
        Me.Controls.Add(Me.VOL7)
        Me.Controls.Add(Me.VOL6)
        Me.Controls.Add(Me.VOL5)
        Me.Controls.Add(Me.VOL4)
        Me.Controls.Add(Me.VOL3)
        Me.Controls.Add(Me.VOL2)
        Me.Controls.Add(Me.VOL1)
        Me.Controls.Add(Me.antenna)
        Me.Controls.Add(Me.RSSI13)
        Me.Controls.Add(Me.RSSI12)
        Me.Controls.Add(Me.RSSI11)
        Me.Controls.Add(Me.RSSI10)
        Me.Controls.Add(Me.RSSI9)
        Me.Controls.Add(Me.RSSI8)
        Me.Controls.Add(Me.RSSI7)
        Me.Controls.Add(Me.RSSI6)
        Me.Controls.Add(Me.RSSI5)
        Me.Controls.Add(Me.RSSI4)
        Me.Controls.Add(Me.RSSI3)
        Me.Controls.Add(Me.RSSI2)
        Me.Controls.Add(Me.RSSI1)
        Me.Controls.Add(Me.RSSI14)
        Me.Controls.Add(Me.RSSI15)
        Me.Controls.Add(Me.RSSIlbl)
        Me.Controls.Add(Me.RdsDate)
        Me.Controls.Add(Me.RdsCLK)
        Me.Controls.Add(Me.DIdynPTY)
        Me.Controls.Add(Me.line2)
        Me.Controls.Add(Me.line1)
        Me.Controls.Add(Me.MS)
        Me.Controls.Add(Me.DIcompressed)
        Me.Controls.Add(Me.DIart)
        Me.Controls.Add(Me.RdsTxt)
        Me.Controls.Add(Me.dbg)
        Me.Controls.Add(Me.PTY)
        Me.Controls.Add(Me.EONavail)
        Me.Controls.Add(Me.TMCavail)
        Me.Controls.Add(Me.DIstereo)
        Me.Controls.Add(Me.coverage)
        Me.Controls.Add(Me.TA)
        Me.Controls.Add(Me.TP)
        Me.Controls.Add(Me.RdsTxtP)
        Me.Controls.Add(Me.PSname)
        Me.Controls.Add(Me.frequency)
        Me.Controls.Add(Me.displaybackground)
        Me.Controls.Add(Me.controlsbackground)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 52)
        Me.Name = "PowerRadio"
        Me.Text = "Power Radio"
        Me.p10.ResumeLayout(False)
        Me.p9.ResumeLayout(False)
        Me.p8.ResumeLayout(False)
        Me.p7.ResumeLayout(False)
        Me.p6.ResumeLayout(False)
        Me.p5.ResumeLayout(False)
        Me.p4.ResumeLayout(False)
        Me.p3.ResumeLayout(False)
        Me.p2.ResumeLayout(False)
        Me.p1.ResumeLayout(False)
        Me.fSearchBack.ResumeLayout(False)
        Me.fSearchFwd.ResumeLayout(False)
        Me.audiopath.ResumeLayout(False)
        Me.mute.ResumeLayout(False)
        Me.blend.ResumeLayout(False)
        Me.stereo.ResumeLayout(False)
        Me.fDown.ResumeLayout(False)
        Me.fUp.ResumeLayout(False)
        Me.scan.ResumeLayout(False)
        Me.p11.ResumeLayout(False)
        Me.p12.ResumeLayout(False)
        Me.p13.ResumeLayout(False)
        Me.p14.ResumeLayout(False)
        Me.p15.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
