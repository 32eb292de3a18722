' Entry point of the program. It first installs the handlers for unhandled exceptions on the UI
' thread and in the AppDomain, then runs Main2010 as the main form. Both handlers write a
' timestamped record to PelvetorError.log through LogException. Only the UI-thread handler also
' shows a message box, after which the application keeps running.
Option Strict Off
Option Explicit On
Imports System
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Security.Principal
Imports System.Windows.Forms

Module Main_Module

    <STAThread()> Public Sub Main()
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf CurrentDomain_UnhandledException
        AddHandler Application.ThreadException, AddressOf Application_ThreadException
        ' This must be set before any form is created. CatchException sends UI-thread exceptions
        ' to ThreadException instead of the AppDomain handler.
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)

        Application.EnableVisualStyles()

        Application.Run(New Main2010())
    End Sub


    ''' <summary>
    ''' Appends to PelvetorError.log beside the executable. Any failure, such as no write access to
    ''' the startup folder, is swallowed so a handler never raises a second exception.
    ''' </summary>
    Private Sub LogException(prefix As String, ex As Exception)
        Try
            ' Log ins lokale Verzeichnis schreiben
            Dim logPath As String = System.IO.Path.Combine(Application.StartupPath, "PelvetorError.log")
            Using writer As New System.IO.StreamWriter(logPath, True) ' True = anhängen
                writer.WriteLine($"==== {DateTime.Now:yyyy-MM-dd HH:mm:ss} ====================================================================")
                writer.WriteLine(prefix)
                writer.WriteLine("User: " & WindowsIdentity.GetCurrent().Name)
                writer.WriteLine("Machine: " & Environment.MachineName)
                writer.WriteLine(ex.ToString())
                writer.WriteLine("----------------------------------------------------------------------------------------------")
                writer.WriteLine()
            End Using
        Catch
            ' ignore logging errors
        End Try
    End Sub

    Private Sub Application_ThreadException(sender As Object, e As Threading.ThreadExceptionEventArgs)
        LogException("Application.ThreadException:", e.Exception)

        ' The user sees only the message and the first inner message. The full stack trace goes to
        ' the log only.
        Dim msg = e.Exception.Message
        ' optional auch Inner Exception anhängen
        If e.Exception.InnerException IsNot Nothing Then
            msg &= Environment.NewLine & e.Exception.InnerException.Message
        End If

        MessageBox.Show("Es ist ein Fehler aufgetreten. " & vbCrLf & msg, "Allgemeiner Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
    Private Sub CurrentDomain_UnhandledException(sender As Object, e As UnhandledExceptionEventArgs)
        ' ExceptionObject need not be an Exception, so the cast may give Nothing. This handler
        ' only logs; the runtime still ends the process afterwards.
        Dim ex As Exception = TryCast(e.ExceptionObject, Exception)
        If ex IsNot Nothing Then
            LogException("CurrentDomain.UnhandledException:", ex)
        Else
            ' Fallback, falls kein Exception-Objekt vorhanden ist
            LogException("CurrentDomain.UnhandledException (kein Exception-Objekt)", New Exception("Unknown exception object"))
        End If
    End Sub

End Module
