Imports System.Threading
Imports Abjad

''' <summary>
''' Runs test code on one UI thread that owns the program's main window (My.Forms.frmMain, shown
''' as the program shows it), so that every test drives the same running window.
''' </summary>
Public Module Ui
    Private uiThread As Thread
    Private ReadOnly ready As New ManualResetEventSlim(False)
    Private startError As Exception
    Private mainForm As frmMain

    Public ReadOnly Property Main As frmMain
        Get
            Start()
            Return mainForm
        End Get
    End Property

    Private Sub Start()
        SyncLock ready
            If uiThread Is Nothing Then
                LinkProgramData()
                uiThread = New Thread(Sub()
                                          Try
                                              ' My.Forms instances are per thread: this is the one the program's code uses.
                                              mainForm = Abjad.My.MyProject.Forms.frmMain
                                              mainForm.Show()
                                              Application.DoEvents()
                                          Catch ex As Exception
                                              startError = ex
                                          End Try
                                          ready.Set()
                                          Application.Run()
                                      End Sub)
                uiThread.SetApartmentState(ApartmentState.STA)
                uiThread.IsBackground = True
                uiThread.Start()
            End If
        End SyncLock
        ready.Wait()
        If startError IsNot Nothing Then Throw New Exception("frmMain did not start", startError)
    End Sub

    ''' <summary>
    ''' The program reads its data under Application.StartupPath, which under `dotnet test` is the
    ''' SDK's test-host folder, not this output folder where the build copied the data: link each
    ''' shipped data folder and file there. A crash marker left by an earlier run is removed, as the
    ''' program's own exit would have done.
    ''' </summary>
    Private Sub LinkProgramData()
        Dim here = AppDomain.CurrentDomain.BaseDirectory
        If Path.GetFullPath(here).TrimEnd("/"c) = Path.GetFullPath(Application.StartupPath).TrimEnd("/"c) Then Return
        For Each name In {"SpellCheck", "Dict", "WordsList", "Misc", "Styles", "Templates", "Keyboards", "startend.txt"}
            Dim source = Path.Combine(here, name)
            If File.Exists(source) OrElse Directory.Exists(source) Then
                Process.Start("ln", "-sfn """ & source & """ """ & Path.Combine(Application.StartupPath, name) & """").WaitForExit()
            End If
        Next
        File.Delete(Path.Combine(Application.StartupPath, "tmp", "tmp.tmp"))
    End Sub

    ''' <summary>
    ''' Calls a non-public method that type declares or inherits (a control's On... event raiser, WndProc,
    ''' or a form's handler) on target, as the control's input or the form's event wiring would.
    ''' </summary>
    Public Sub Raise(target As Object, type As Type, name As String, ParamArray args() As Object)
        type.GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(target, args)
    End Sub

    ''' <summary>Runs the action on the UI thread and rethrows what it throws.</summary>
    Public Sub OnUi(action As Action)
        Dim f = Main
        Dim err As Exception = Nothing
        f.Invoke(CType(Sub()
                           Try
                               action()
                               Application.DoEvents()
                           Catch ex As Exception
                               err = ex
                           End Try
                       End Sub, MethodInvoker))
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ''' <summary>
    ''' Runs the action on the UI thread; each modal dialog (message box, form shown with ShowDialog)
    ''' that opens meanwhile is handed once to answer, which fills it in and closes it.
    ''' </summary>
    Public Sub OnUi(answer As Action(Of Form), action As Action)
        OnUi(Sub()
                 Dim handled As New HashSet(Of Form)
                 Dim t As New Windows.Forms.Timer With {.Interval = 100}
                 AddHandler t.Tick, Sub()
                                        For Each f In Application.OpenForms.Cast(Of Form).ToArray()
                                            If f.Modal AndAlso handled.Add(f) Then answer(f)
                                        Next
                                    End Sub
                 t.Start()
                 Try
                     action()
                 Finally
                     t.Stop()
                     t.Dispose()
                 End Try
             End Sub)
    End Sub

    ''' <summary>An answer that closes a dialog with the given result (a message box returns it).</summary>
    Public Function Reply(result As DialogResult) As Action(Of Form)
        Return Sub(f)
                   f.DialogResult = result
                   f.Close()
               End Sub
    End Function

    ''' <summary>Runs the function on the UI thread and returns its value.</summary>
    Public Function OnUi(Of T)(func As Func(Of T)) As T
        Dim result As T
        OnUi(Sub() result = func())
        Return result
    End Function
End Module
