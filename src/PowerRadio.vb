' Declares the controls and fields of a Windows Forms window and starts it. Main runs the message
' loop on the My.Forms default instance of this form, and Dispose releases the designer component
' container before the base form cleans up.
Imports Forms = System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PowerRadio
    Inherits System.Windows.Forms.Form

#Region " Windows Forms Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents scan As System.Windows.Forms.Panel
    Friend WithEvents scanimg As System.Windows.Forms.PictureBox
    Friend WithEvents scanlbl As System.Windows.Forms.Label
    Friend WithEvents scanlbl2 As System.Windows.Forms.Label
    Friend WithEvents dbgload As System.Windows.Forms.Button
    Friend WithEvents dbgsave As System.Windows.Forms.Button
    ''' <summary>
    ''' p11 through p15 each repeat one pattern: a Panel with two Labels and a PictureBox, named by
    ''' the n, f and i suffixes.
    ''' </summary>
    Friend WithEvents p11 As System.Windows.Forms.Panel
    Friend WithEvents p11n As System.Windows.Forms.Label
    Friend WithEvents p11f As System.Windows.Forms.Label
    Friend WithEvents p11i As System.Windows.Forms.PictureBox
    Friend WithEvents p12 As System.Windows.Forms.Panel
    Friend WithEvents p12n As System.Windows.Forms.Label
    Friend WithEvents p12f As System.Windows.Forms.Label
    Friend WithEvents p12i As System.Windows.Forms.PictureBox
    Friend WithEvents p13 As System.Windows.Forms.Panel
    Friend WithEvents p13n As System.Windows.Forms.Label
    Friend WithEvents p13f As System.Windows.Forms.Label
    Friend WithEvents p13i As System.Windows.Forms.PictureBox
    Friend WithEvents p14 As System.Windows.Forms.Panel
    Friend WithEvents p14n As System.Windows.Forms.Label
    Friend WithEvents p14f As System.Windows.Forms.Label
    Friend WithEvents p14i As System.Windows.Forms.PictureBox
    Friend WithEvents p15 As System.Windows.Forms.Panel
    Friend WithEvents p15n As System.Windows.Forms.Label
    Friend WithEvents p15f As System.Windows.Forms.Label
    Friend WithEvents p15i As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox As System.Windows.Forms.TextBox

#End Region

    Const PRESET_BUTTON_COUNT As Integer = 15

#Region " GLOBAL VARs"

    ''' <summary>
    ''' Shared, so one delegate is held for every instance of the form, and it stays referenced
    ''' while this field holds it.
    ''' </summary>
    Public Shared RdsCBptr As mPowerRadio.RdsCallbackDelegate
    ''' <summary>
    ''' These Integer fields start at zero and app_path at Nothing until code assigns them.
    ''' </summary>
    Dim hFM As Integer

    Dim g_frequency As Integer

    Dim ret As Integer

    Dim app_path As String

    Dim DBGvolume As Integer

#End Region

    Public Shared Sub Main()
        ' Accessing My.Forms.PowerRadio creates the default instance, and Application.Run blocks
        ' until that form closes.
        System.Windows.Forms.Application.Run(My.Forms.PowerRadio)
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, not from the finalizer
        ' path.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether disposing is True or False.
        MyBase.Dispose(disposing)
    End Sub

End Class
