<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one UI thread with a message loop, on a FrmMain made as the program makes it
''' (My.Forms' default instance) and shown, with an Inf.txt of the test's own beside the exe.
''' </summary>
Module Ui
    Private Marshaller As Control
    Friend ReadOnly InfPath As String = Path.Combine(Application.StartupPath, "Inf.txt")

    Sub Run(ByVal infText As String, ByVal body As Action(Of TmRmd.FrmMain))
        If Marshaller Is Nothing Then
            Dim ready As New System.Threading.ManualResetEvent(False)
            Dim loopThread As New System.Threading.Thread(
                Sub()
                    Marshaller = New Control()
                    Dim handle = Marshaller.Handle ' Invoke needs the handle made on this thread.
                    ready.Set()
                    Application.Run()
                End Sub)
            loopThread.IsBackground = True
            loopThread.SetApartmentState(System.Threading.ApartmentState.STA)
            loopThread.Start()
            ready.WaitOne()
        End If
        Dim failure As Exception = Nothing
        Marshaller.Invoke(New MethodInvoker(
            Sub()
                Try
                    File.WriteAllText(InfPath, infText, System.Text.Encoding.UTF8)
                    Dim form = TmRmd.My.MyProject.Forms.FrmMain
                    form.Show()
                    body(form)
                Catch ex As Exception
                    failure = ex
                Finally
                    ' Setting Nothing disposes the form. Closing it would run FormClosing's End.
                    TmRmd.My.MyProject.Forms.FrmMain = Nothing
                    File.Delete(InfPath)
                End Try
            End Sub))
        If failure IsNot Nothing Then System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Function Inf() As String
        Return File.ReadAllText(InfPath, System.Text.Encoding.UTF8)
    End Function

    ''' <summary>Raises a timer's Tick handler, which no control raises inside a test.</summary>
    Sub Tick(ByVal form As TmRmd.FrmMain, ByVal handler As String)
        Dim flags = System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance
        GetType(TmRmd.FrmMain).GetMethod(handler, flags).Invoke(form, {form, EventArgs.Empty})
    End Sub

    ''' <summary>Runs act and returns what the winmm stand-in reported playing meanwhile.</summary>
    Function Rung(ByVal act As Action) As String
        Dim log = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("WINMM_LOG", log)
        Try
            act()
            Return File.ReadAllText(log)
        Finally
            Environment.SetEnvironmentVariable("WINMM_LOG", Nothing)
            File.Delete(log)
        End Try
    End Function
End Module
