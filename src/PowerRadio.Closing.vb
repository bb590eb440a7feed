' Calls PresetsSave each time this form starts closing, through a handler on its own Closing
' event.
Imports System.Threading
Imports System.ComponentModel
Partial Public Class PowerRadio
    Inherits System.Windows.Forms.Form

    Private Sub PowerRadio_Closing _
        (ByVal sender As Object, _
         ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles Me.Closing
        ' Runs before the form closes; this handler leaves e.Cancel untouched, so it never stops
        ' the close itself.
        PresetsSave()
    End Sub
End Class
