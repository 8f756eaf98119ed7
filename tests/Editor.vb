Imports System.Reflection

''' <summary>
''' The editor's main form, shown once as the program shows it, on a thread of its own that pumps
''' its messages (and so its render timer); every step of a test runs on that thread.
''' </summary>
Friend Module Editor
    Private MainForm As frmMain
    Private ReadOnly Started As New Threading.ManualResetEvent(False)

    Friend ReadOnly Property Main As frmMain
        Get
            SyncLock Started
                If MainForm Is Nothing Then
                    Dim UI As New Threading.Thread(Sub()
                                                       MainForm = Global.WorldEditor.My.Forms.frmMain
                                                       MainForm.Show()
                                                       Started.Set()
                                                       Application.Run()
                                                   End Sub)
                    UI.IsBackground = True
                    UI.SetApartmentState(Threading.ApartmentState.STA)
                    UI.Start()
                    Started.WaitOne()
                End If
            End SyncLock
            Return MainForm
        End Get
    End Property

    Friend Sub Run(ByVal Steps As Action)
        Dim Failure As Exception = Nothing
        Dim Done As IAsyncResult = Main.BeginInvoke(Sub()
                                                       Try
                                                           Steps()
                                                       Catch ex As Exception
                                                           Failure = ex
                                                       End Try
                                                   End Sub)
        If Not Done.AsyncWaitHandle.WaitOne(30000) Then Throw New TimeoutException("The editor's thread is held, by a message box or otherwise.")
        If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ''' <summary>
    ''' Runs the steps, answers every message box they show with its default button, and returns
    ''' the messages' texts.
    ''' </summary>
    Friend Function Messages(ByVal Steps As Action) As List(Of String)
        Dim Texts As New List(Of String)
        Run(Sub()
                Using Answer As New Timer With {.Interval = 20}
                    AddHandler Answer.Tick, Sub()
                                                For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList()
                                                    Dim Text As FieldInfo = Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                                    If Text IsNot Nothing AndAlso Box.Visible Then
                                                        Texts.Add(CStr(Text.GetValue(Box)))
                                                        Box.Close()
                                                    End If
                                                Next
                                            End Sub
                    Answer.Start()
                    Steps()
                End Using
            End Sub)
        Return Texts
    End Function

    ''' <summary>
    ''' Waits, with the editor's render loop running, until the condition holds on its thread.
    ''' </summary>
    Friend Function WaitFor(ByVal Condition As Func(Of Boolean)) As Boolean
        Dim Held As Boolean
        For Attempt As Integer = 1 To 200
            Run(Sub() Held = Condition())
            If Held Then Return True
            Threading.Thread.Sleep(25)
        Next
        Return False
    End Function

    ''' <summary>
    ''' A new world in a folder of its own with blank model files, as File > New makes it once its
    ''' dialog is answered with the returned path.
    ''' </summary>
    Friend Function NewWorld(ByVal ParamArray ModelFiles() As String) As String
        Dim Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(Folder)
        For Each Model As String In ModelFiles
            IO.File.WriteAllText(IO.Path.Combine(Folder, Model & ".dmf"), "")
        Next
        Dim FileName As String = IO.Path.Combine(Folder, "Test.world")
        Run(Sub()
                If World IsNot Nothing Then World.UnloadEngineContent()
                World = New WorldClass(FileName, False)
                SetWorldFileName(FileName)
                World.Save()
                Main.LargeUpdate()
            End Sub)
        Return FileName
    End Function

    Friend Sub SetWorldFileName(ByVal FileName As String)
        GetType(frmMain).GetMethod("SetWorldFileName", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {FileName})
    End Sub

    ''' <summary>
    ''' Raises the wrapper's mouse event (MouseDown, MouseMove or MouseUp) as the engine's control does.
    ''' </summary>
    Friend Sub Mouse(ByVal Kind As String, ByVal Button As Short, ByVal X As Integer, ByVal Y As Integer)
        Dim Sink As Object = GetType(AxQuareVik.AxMELROVEL).GetField("eventMulticaster", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Main.DGE)
        CallByName(Sink, Kind, CallType.Method, Button, CShort(0), X, Y)
    End Sub

    ''' <summary>
    ''' Moves the mouse to the point, then presses and releases the button there.
    ''' </summary>
    Friend Sub Click(ByVal Button As Short, ByVal X As Integer, ByVal Y As Integer)
        Mouse("MouseMove", 0, X, Y)
        Mouse("MouseDown", Button, X, Y)
        Mouse("MouseUp", Button, X, Y)
    End Sub

    ''' <summary>
    ''' Presses (keydown) or releases (keyup) a key on the tests' display.
    ''' </summary>
    Friend Sub Key(ByVal Action As String, ByVal Name As String)
        Process.Start("xdotool", Action & " " & Name).WaitForExit()
    End Sub

    ''' <summary>
    ''' Holds the keys on the tests' display while the steps run, then releases them.
    ''' </summary>
    Friend Sub WhileHeld(ByVal Keys As String(), ByVal Steps As Action)
        For Each Name As String In Keys
            Key("keydown", Name)
        Next
        Try
            Steps()
        Finally
            For Each Name As String In Keys.Reverse()
                Key("keyup", Name)
            Next
        End Try
    End Sub

    ''' <summary>
    ''' Asks for a redraw and waits until the render loop has drawn, so the cameras are placed.
    ''' </summary>
    Friend Sub WaitForRedraw()
        Run(Sub() NeedToRedraw = True)
        Assert.True(WaitFor(Function() Not NeedToRedraw))
    End Sub

    ''' <summary>
    ''' Waits until the render loop has placed the 3D cursor for the last mouse position.
    ''' </summary>
    Friend Sub WaitForCursor()
        Assert.True(WaitFor(Function() Not CursorNeedUpdate))
    End Sub
End Module
