Imports System.Threading
Imports System.ComponentModel
Partial Public Class PowerRadio
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Private WithEvents CtxScan_ScanBand As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The parent of ten threshold choices, numbered 0 through 9, one menu item per level.
    ''' </summary>
    Private WithEvents CtxScan_SetRSSI As System.Windows.Forms.MenuItem
    Private WithEvents CtxScan_SetRSSI0 As System.Windows.Forms.MenuItem
    Private WithEvents CtxScan_SetRSSI1 As System.Windows.Forms.MenuItem
    Private WithEvents CtxScan_SetRSSI2 As System.Windows.Forms.MenuItem
    Private WithEvents CtxScan_SetRSSI3 As System.Windows.Forms.MenuItem
    Private WithEvents CtxScan_SetRSSI4 As System.Windows.Forms.MenuItem
    Private WithEvents CtxScan_SetRSSI5 As System.Windows.Forms.MenuItem
    Private WithEvents CtxScan_SetRSSI6 As System.Windows.Forms.MenuItem
    Private WithEvents CtxScan_SetRSSI7 As System.Windows.Forms.MenuItem
    Private WithEvents CtxScan_SetRSSI8 As System.Windows.Forms.MenuItem
    Private WithEvents CtxScan_SetRSSI9 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The parent of three band choices: CCIR, JPN and WIDEJPN.
    ''' </summary>
    Private WithEvents CtxScan_SetBand As System.Windows.Forms.MenuItem
    Private WithEvents CtxScan_SetBandCCIR As System.Windows.Forms.MenuItem
    Private WithEvents CtxSCan_SetBandJPN As System.Windows.Forms.MenuItem
    Private WithEvents CtxScan_SetBandWIDEJPN As System.Windows.Forms.MenuItem
    Private WithEvents tmr As System.Windows.Forms.Timer
#End Region
    ''' <summary>
    ''' Runs on every close attempt. The CancelEventArgs is never read here, so presets are written
    ''' even if another Closing handler cancels the close.
    ''' </summary>
    Private Sub PowerRadio_Closing _
        (ByVal sender As Object, _
         ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles Me.Closing
        ' A preset changed after this point is not saved until the window is closed again.
        PresetsSave()
    End Sub
End Class
