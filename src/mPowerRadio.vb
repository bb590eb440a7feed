Imports System.Text

''' <summary>
''' The tuner driver's calls and the types the form passes to them.
''' </summary>
Public Module mPowerRadio

    ''' <summary>
    ''' The driver calls this back through RdsRegisterCallback with an integer reason. The
    ''' registered instance must stay referenced for as long as the driver may call it, because the
    ''' native side holds only a function pointer, and that pointer does not keep the delegate
    ''' alive.
    ''' </summary>
    Public Delegate Sub RdsCallbackDelegate(ByVal why As Integer)
    Public Delegate Sub UpdateControlsDelegate(ByVal why As Integer)

    ''' <summary>
    ''' REPnothing is 0, so a field of this type that was never set reads as no action.
    ''' </summary>
    Public Enum RepeatAction
        REPnothing
        REPfdown
        REPfup
        REPvoldown
        REPvolup
    End Enum

    Public Enum UpdateType
        ''' <summary>Redraws the display for g_frequency as the form keeps it.</summary>
        UPDFrequency = 19
    End Enum

    ''' <summary>
    ''' Members take the values 0 to 8 in declaration order and reach FMGetProp and FMSetProp as
    ''' plain integers. Reordering or inserting members therefore changes which driver property each
    ''' name addresses.
    ''' </summary>
    Public Enum FMPropID
        FMPROP_FREQUENCY
        FMPROP_VOLUME
        FMPROP_MUTE
        FMPROP_AUDIOPATH
        FMPROP_STEREOBLEND
        FMPROP_MONO
        FMPROP_BAND
        FMPROP_MIN_SEEK_RSSI
        FMPROP_RSSI
    End Enum

    Public Enum FMSeekCmd
        FMSeek_Forward
        FMSeek_Backward
    End Enum

    Public Enum SipVisibilityState
        VisibleDocked = 1
    End Enum

    Public Declare Function RdsInit Lib "GFMAPI.dll" () As Integer
    Public Declare Function FMPowerOn Lib "GFMAPI.dll" (ByVal hFM As Integer, ByVal mode As Integer, ByVal video As Integer) As Integer
    ''' <summary>
    ''' The property value comes back through the ByRef argument; the function's own Integer return
    ''' is separate from it.
    ''' </summary>
    Public Declare Function FMGetProp Lib "GFMAPI.dll" (ByVal hFM As Integer, ByVal prop As FMPropID, ByRef value As Integer) As Integer
    Public Declare Function FMSetProp Lib "GFMAPI.dll" (ByVal hFM As Integer, ByVal prop As FMPropID, ByVal value As Integer) As Integer
    Public Declare Function FMSeek Lib "GFMAPI.dll" (ByVal hFM As Integer, ByVal cmd As FMSeekCmd) As Integer
    Public Declare Function RdsRegisterCallback Lib "GFMAPI.dll" (ByVal callback As RdsCallbackDelegate) As Integer
    Public Declare Function RdsGetFrequency Lib "GFMAPI.dll" () As Integer
    ''' <summary>
    ''' The driver writes into the StringBuilder's buffer, which is marshaled at its current
    ''' capacity, so callers must give it enough capacity before the call.
    ''' </summary>
    Public Declare Function RdsGetPSname Lib "GFMAPI.dll" (ByVal name As StringBuilder) As Integer
    ''' <summary>
    ''' Every argument is an output that the driver fills; the caller's variables hold the results
    ''' after the call.
    ''' </summary>
    Public Declare Function RdsGetPI Lib "GFMAPI.dll" (ByRef country As Integer, ByRef area As Integer, ByRef reference As Integer, ByRef AFenhRecv As Integer, ByRef programType As Integer, ByRef programTypeInternational As Integer) As Integer
    Public Declare Function RdsGetDI Lib "GFMAPI.dll" (ByRef stereo As Integer, ByRef artificialHead As Integer, ByRef compressed As Integer, ByRef dynamicPTY As Integer) As Integer
    Public Declare Function RdsGetGroupInfo Lib "GFMAPI.dll" (ByRef RTplusText As Integer, ByRef EONtext As Integer, ByRef ClockAvail As Integer) As Integer
    Public Declare Function RdsGetTxt Lib "GFMAPI.dll" (ByVal text As StringBuilder) As Integer
    Public Declare Function RdsGetDate Lib "GFMAPI.dll" (ByRef offset As Integer, ByRef hour As Integer, ByRef minute As Integer, ByRef year As Integer, ByRef month As Integer, ByRef day As Integer, ByRef weekday As Integer, ByRef week As Integer, ByRef weekYear As Integer) As Integer

    Public Declare Function AddFontResource Lib "coredll.dll" (ByVal fileName As String) As Integer
    Public Declare Function SipShowIM Lib "coredll.dll" (ByVal flag As SipVisibilityState) As Boolean

End Module
