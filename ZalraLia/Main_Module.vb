''' <summary>
''' Starts the WinForms app with MainTH as its main form, after wiring two hooks: UI-thread
''' exceptions reach Application_ThreadException and all others reach
''' CurrentDomain_UnhandledException. Both write through LogException, which appends to
''' ZalraLiaerror.log in the startup folder.
''' </summary>
Module Main_Module

    <STAThread>
    Public Sub Main()
        ' Handlers are attached before Application.Run so exceptions during form startup are
        ' logged too.
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf CurrentDomain_UnhandledException
        AddHandler Application.ThreadException, AddressOf Application_ThreadException
        ' WinForms aktivieren
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
        Application.EnableVisualStyles()
        Application.Run(New MainTH())
    End Sub

    Private Sub LogException(prefix As String, ex As Exception)
        ' Any logging failure is swallowed so a handler never throws again.
        Try
            Dim logPath = System.IO.Path.Combine(Application.StartupPath, "ZalraLiaerror.log")
            Using sw As New System.IO.StreamWriter(logPath, True)
                sw.WriteLine("==== " & Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & " ====")
                sw.WriteLine(prefix)
                sw.WriteLine(ex.ToString())
                sw.WriteLine("===============================================")
                sw.WriteLine()
            End Using
        Catch
        End Try
    End Sub

    Private Sub Application_ThreadException(sender As Object, e As Threading.ThreadExceptionEventArgs)
        LogException("Application.ThreadException:", e.Exception)
        ' After the message box closes, the application keeps running.
        MessageBox.Show(
            "Es ist ein Fehler aufgetreten. Details finden Sie in 'ZalraLiaerror.log' im Programmordner.",
            "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub CurrentDomain_UnhandledException(sender As Object, e As UnhandledExceptionEventArgs)
        Dim ex = TryCast(e.ExceptionObject, Exception)
        If ex IsNot Nothing Then
            LogException("CurrentDomain.UnhandledException:", ex)
        Else
            ' ExceptionObject need not be an Exception, so a placeholder keeps the log entry
            ' format.
            LogException("CurrentDomain.UnhandledException (kein Exception-Objekt)", New Exception("Unknown exception object"))
        End If
    End Sub

End Module
