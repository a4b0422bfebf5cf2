' Test helpers: the UI thread that the program's forms live on, the program's start as the program
' itself starts (frmMain's Load: settings, level tables, schedules, device search), and SNMP reads and
' sets of the device stand-ins (stubs/DeviceAgent, on 127.0.0.2 and up) for reading values back.
' The program is started once and shared by every test, as the one running program is; a test that
' changes what the main list shows (demo mode, filters, view options) puts it back before it ends.
Imports System.Threading
Imports Dart.Snmp

Public Module TestHost
    Private invoker As Control
    ''' <summary>Caption and text of each modal dialog that OnUi answered during its last call.</summary>
    Public ReadOnly Dialogs As New List(Of String)

    ''' <summary>
    ''' Runs the action on the UI thread and waits for it. A modal dialog (MsgBox, ShowDialog) that
    ''' opens meanwhile is recorded in Dialogs and closed with the given answer.
    ''' </summary>
    Public Sub OnUi(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.OK)
        EnsureUiThread()
        Dialogs.Clear()
        Dim failure As Exception = Nothing
        Using watcher As New System.Threading.Timer(Sub() invoker.BeginInvoke(New Action(Sub() AnswerDialogs(answer))), Nothing, 500, 500)
            Dim done = invoker.BeginInvoke(New Action(
                Sub()
                    Try
                        action()
                    Catch ex As Exception
                        failure = ex
                    End Try
                End Sub))
            If Not done.AsyncWaitHandle.WaitOne(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("the UI thread did not finish within two minutes")
        End Using
        If failure IsNot Nothing Then Throw New Exception("on the UI thread: " & failure.Message, failure)
    End Sub

    Public Function OnUi(Of T)(ByVal func As Func(Of T), Optional ByVal answer As DialogResult = DialogResult.OK) As T
        Dim result As T
        OnUi(Sub() result = func(), answer)
        Return result
    End Function

    Private Sub AnswerDialogs(ByVal answer As DialogResult)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal Then
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Dialogs.Add(f.Text & ": " & If(text Is Nothing, "", CStr(text.GetValue(f))))
                f.DialogResult = answer
            End If
        Next
    End Sub

    Private Sub EnsureUiThread()
        If invoker IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim ui As New Thread(
            Sub()
                Dim c As Control = Nothing
                Try
                    c = New Control()
                Catch ex As TypeInitializationException
                    ' Now and then Mono's X11 start opens no display under xvfb-run, and no window
                    ' can open in this process then: it ends without results, which .ci/run runs again.
                    Console.Error.WriteLine(ex.ToString())
                    Environment.Exit(1)
                End Try
                c.CreateControl()
                Dim handle = c.Handle
                invoker = c
                ready.Set()
                Application.Run()
            End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        ready.WaitOne()
        ' When the tests end, the windows close and the UI thread ends before the runner unloads
        ' them; a window still painting during the unload stops Mono before the results are written.
        AddHandler AppDomain.CurrentDomain.DomainUnload,
            Sub()
                invoker.BeginInvoke(New Action(AddressOf Application.ExitThread))
                ui.Join(TimeSpan.FromSeconds(30))
            End Sub
    End Sub

    ''' <summary>Enabled state of up, down, Connect, masking, inputs and outputs right after the start.</summary>
    Public DeviceButtonsAtStart As String

    ''' <summary>The main window, started (once) as the program starts it; call inside OnUi.</summary>
    Public Function StartedMain() As GalmeVan.frmMain
        Dim main As GalmeVan.frmMain = GalmeVan.My.MyProject.Forms.frmMain
        If Not main.Visible Then
            main.Show()
            DeviceButtonsAtStart = String.Join("|", {main.btnUp, main.btnDown, main.btnConnect, main.btnMaskingGen, main.btnInput, main.btnOutput}.Select(Function(b) b.Enabled))
        End If
        Return main
    End Function

    ''' <summary>The colour shown on the screen at a point of a control; call inside OnUi.</summary>
    Public Function ScreenColor(ByVal c As Control, ByVal x As Integer, ByVal y As Integer) As Drawing.Color
        c.FindForm().BringToFront()
        c.FindForm().Refresh()
        Using bmp As New Drawing.Bitmap(1, 1)
            Using g = Drawing.Graphics.FromImage(bmp)
                g.CopyFromScreen(c.PointToScreen(New Drawing.Point(x, y)), Drawing.Point.Empty, New Drawing.Size(1, 1))
            End Using
            Return bmp.GetPixel(0, 0)
        End Using
    End Function

    ''' <summary>Selects a device in the main list, as a click on it does; call inside OnUi.</summary>
    Public Function SelectDevice(ByVal ip As String) As GalmeVan.frmMain
        Dim main = StartedMain()
        main.ListBox_IP.SelectedItem = ip
        Return main
    End Function

    ''' <summary>Reads one value from a device stand-in.</summary>
    Public Function SnmpGet(ByVal ip As String, ByVal oid As String) As String
        Dim message As New GetMessage()
        message.Variables.Add(New Variable(oid))
        Dim response = New ManagerSlave(Nothing).GetResponse(message, ip)
        If response.ErrorStatus <> ErrorStatus.NoError Then Throw New Exception(oid & ": " & response.ErrorStatus.ToString())
        Return response.Variables(0).Value.ToString()
    End Function

    ''' <summary>Sets one value (an Integer, else an OCTET STRING) on a device stand-in.</summary>
    Public Sub SnmpSet(ByVal ip As String, ByVal oid As String, ByVal value As Object)
        Dim message As New SetMessage() With {.Community = "Private"}
        If TypeOf value Is String Then
            message.Variables.Add(New Variable(oid, New SimpleType.OctetString(value)))
        Else
            message.Variables.Add(New Variable(oid, New SimpleType.Integer(value)))
        End If
        Dim response = New ManagerSlave(Nothing).GetResponse(message, ip)
        If response.ErrorStatus <> ErrorStatus.NoError Then Throw New Exception(oid & ": " & response.ErrorStatus.ToString())
    End Sub
End Module

Public Module Events
    ''' <summary>
    ''' Raises an event of a control, menu item or timer as the user or the clock would (Click,
    ''' Tick, ...), through its protected On&lt;Event&gt; method, so the program's own handlers run.
    ''' </summary>
    Public Sub Raise(ByVal target As Object, ByVal eventName As String, Optional ByVal args As EventArgs = Nothing)
        Dim method = target.GetType().GetMethods(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).First(Function(m) m.Name = "On" & eventName AndAlso m.GetParameters().Length = 1)
        method.Invoke(target, New Object() {If(args, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Clicks a menu item the way the user reaches it: the menus above it are clicked open in turn
    ''' (their openers run), and a disabled one on the way fails the test.
    ''' </summary>
    Public Sub ClickMenu(ByVal ParamArray path() As ToolStripMenuItem)
        For Each item In path
            If Not item.Enabled Then Throw New Exception(item.Text & " can't be clicked: it is disabled")
            item.PerformClick()
        Next
    End Sub

    ''' <summary>Drags a slider dy pixels through its container's mouse events, as the mouse does.</summary>
    Public Sub Drag(ByVal container As Control, ByVal slider As Microsoft.VisualBasic.PowerPacks.RectangleShape, ByVal dy As Integer)
        Dim x = slider.Location.X + 3, y = slider.Location.Y + 3
        Raise(container, "MouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
        Raise(container, "MouseMove", New MouseEventArgs(MouseButtons.Left, 1, x, y + dy, 0))
        Raise(container, "MouseUp", New MouseEventArgs(MouseButtons.Left, 1, x, y + dy, 0))
    End Sub
End Module
