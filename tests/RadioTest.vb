''' <summary>
''' Starts the form as Sub Main builds it, on a PowerRadio.ini that the test writes beside the
''' program, and ends it after the test. The tuner stand-in is one device, so tests run one at a time.
''' </summary>
Public MustInherit Class RadioTest
    Implements IDisposable

    Protected Shared ReadOnly IniPath As String = Path.Combine(Path.GetDirectoryName(GetType(Global.PowerRadio.PowerRadio).Assembly.Location), "PowerRadio.ini")
    Protected Form As Global.PowerRadio.PowerRadio

    ''' <summary>Writes ini as PowerRadio.ini, or deletes it when ini is Nothing, then shows the form.</summary>
    Protected Sub Start(ByVal ini As String)
        If ini Is Nothing Then File.Delete(IniPath) Else File.WriteAllText(IniPath, ini)
        Form = Global.PowerRadio.My.MyProject.Forms.PowerRadio
        Form.Show()
    End Sub

    ''' <summary>Runs the message loop until condition holds; fails after ten seconds.</summary>
    Protected Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Date.Now.AddSeconds(10)
        Do Until condition()
            If Date.Now > deadline Then Throw New TimeoutException("the form never reached the awaited state")
            Pump(10)
        Loop
    End Sub

    Protected Shared Sub Pump(ByVal milliseconds As Integer)
        Dim deadline As Date = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Date.Now < deadline
    End Sub

    ''' <summary>Raises a protected event method of a control, such as OnClick, as the framework does.</summary>
    Protected Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>A left button press on a control, delivered to it as a click on it is.</summary>
    Protected Shared Sub Press(ByVal target As Control)
        Raise(target, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    Protected Shared Sub Release(ByVal target As Control)
        Raise(target, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    Protected Shared Sub ClickOn(ByVal target As Control)
        Press(target)
        Release(target)
    End Sub

    ''' <summary>
    ''' Chooses an item of a control's context menu as if the menu had been opened on that control.
    ''' </summary>
    Protected Shared Sub Choose(ByVal target As Control, ByVal ParamArray path() As Integer)
        Dim menu As Menu = target.ContextMenu
        ' The menu's source control, which only showing the menu sets.
        Array.Find(GetType(ContextMenu).GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance), _
            Function(f) f.FieldType Is GetType(Control)).SetValue(menu, target)
        For Each index As Integer In path
            menu = menu.MenuItems(index)
        Next
        CType(menu, MenuItem).PerformClick()
    End Sub

    ''' <summary>Reads the tuner; the stand-in is one device, so any handle reaches it.</summary>
    Protected Shared Function TunerValue(ByVal prop As FMPropID) As Integer
        FMGetProp(0, prop, TunerValue)
    End Function

    ''' <summary>Ends the form by its power button, which stops its timer and callbacks.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Raise(Form.pwr, "OnClick", EventArgs.Empty)
    End Sub
End Class
