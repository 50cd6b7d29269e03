Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as a user does, through Start.Main, and runs a test's steps inside it.
''' </summary>
Friend Module Program
    Friend ReadOnly SettingsFile As String = Path.Combine(Application.StartupPath, "settings.eolo")

    ''' <summary>
    ''' Writes settings.eolo (or removes it when Nothing), runs Start.Main and, once the main window
    ''' is idle, calls check with it on the UI thread; then closes the window as its close button does.
    ''' </summary>
    Sub Run(settings As String, check As Action(Of Main))
        If settings Is Nothing Then File.Delete(SettingsFile) Else File.WriteAllText(SettingsFile, settings)
        Dim failure As Exception = Nothing
        Dim idle As EventHandler = Nothing
        idle = Sub()
                   RemoveHandler Application.Idle, idle
                   Dim form As Main = CType(Application.OpenForms("Main"), Main)
                   Try
                       check(form)
                   Catch ex As Exception
                       failure = ex
                   Finally
                       Click(form.PictureBox6)
                   End Try
               End Sub
        AddHandler Application.Idle, idle
        Start.Main()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Raises a control's event as the user's action would, e.g. Raise(box, "OnClick").</summary>
    Sub Raise(target As Object, method As String, Optional args As EventArgs = Nothing)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).
            Invoke(target, {If(args, EventArgs.Empty)})
    End Sub

    Sub Click(target As Object)
        Raise(target, "OnClick")
    End Sub

    ''' <summary>
    ''' Answers the next file dialog with a path, as a user types it and presses Enter.
    ''' </summary>
    Sub Answer_dialog(file As String)
        Dim typing As New Timer With {.Interval = 500}
        AddHandler typing.Tick, Sub()
                                    typing.Stop()
                                    Dim dialog As Form = Application.OpenForms.Cast(Of Form)().Last()
                                    dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                    dialog.AcceptButton.PerformClick()
                                End Sub
        typing.Start()
    End Sub

    ''' <summary>An hwmon folder with one CPU and these temperatures (°C), where the program reads.</summary>
    Sub Hwmon_folder(ParamArray degrees As Integer())
        Dim cpu = Path.Combine(Path.GetTempPath(), "eolo-hwmon", "hwmon0")
        If Directory.Exists(cpu) Then Directory.Delete(cpu, True)
        Directory.CreateDirectory(cpu)
        File.WriteAllText(Path.Combine(cpu, "name"), "coretemp" & vbLf)
        For i = 0 To degrees.Length - 1
            File.WriteAllText(Path.Combine(cpu, "temp" & (i + 1) & "_input"), degrees(i) * 1000 & vbLf)
        Next
        Environment.SetEnvironmentVariable("HWMON_ROOT", Path.GetDirectoryName(cpu))
    End Sub

    Function Page(Of T As Control)(form As Main) As T
        Return form.Panel3.Controls.OfType(Of T)().Single()
    End Function
End Module

''' <summary>
''' A socat pty pair whose near end is /dev/ttyUSB0 and, when answering, the EOLO device stand-in on
''' the far end; Printed holds what the stand-in prints.
''' </summary>
Friend Class Device
    Implements IDisposable

    Private Const FarEnd As String = "/tmp/eolo-test-device"
    Private ReadOnly pair As Process, stand_in As Process
    Friend ReadOnly Printed As New List(Of String)

    Sub New(answering As Boolean)
        pair = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=/dev/ttyUSB0 pty,raw,echo=0,link=" & FarEnd) With {.UseShellExecute = False})
        Await(Function() File.Exists(FarEnd))
        If answering Then
            stand_in = Process.Start(New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EoloDevice.exe") & " " & FarEnd) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            AddHandler stand_in.OutputDataReceived, Sub(sender, e)
                                                        SyncLock Printed
                                                            If e.Data IsNot Nothing Then Printed.Add(e.Data)
                                                        End SyncLock
                                                    End Sub
            stand_in.BeginOutputReadLine()
            Await(Function() Lines.Count > 0)
        End If
    End Sub

    Function Lines() As List(Of String)
        SyncLock Printed
            Return Printed.ToList()
        End SyncLock
    End Function

    ''' <summary>Pumps the program's messages until the condition holds, for at most ten seconds.</summary>
    Shared Sub Await(condition As Func(Of Boolean))
        Dim limit = Date.Now.AddSeconds(10)
        Do Until condition() OrElse Date.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        For Each p In {stand_in, pair}
            If p IsNot Nothing AndAlso Not p.HasExited Then p.Kill() : p.WaitForExit()
        Next
        File.Delete("/dev/ttyUSB0")
        File.Delete(FarEnd)
    End Sub
End Class
