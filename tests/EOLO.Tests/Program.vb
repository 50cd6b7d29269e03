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

    Function Page(Of T As Control)(form As Main) As T
        Return form.Panel3.Controls.OfType(Of T)().Single()
    End Function
End Module
