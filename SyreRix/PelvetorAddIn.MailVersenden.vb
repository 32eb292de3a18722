' Builds outgoing Outlook mail items for this add-in, merges HTML bodies, writes copy-distribution
' address records and appends to a per-user log file, alongside the host's generated startup
' plumbing. SendEmail makes the item either from a template file or as a fresh mail, tags it
' through BillingInformation and Mileage, fills it in, then only saves and displays it, leaving
' sending to the user. The timers, queues and lists declared first are instance state held by this
' partial class. Startup follows a fixed order: the constructor stores the factory, Initialize
' wires the host and controls, and FinishInitialization calls OnStartup.
Imports System.Net.Mail
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Outlook
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Threading
Imports System.Threading.Thread
Imports System.IO
Imports VELLENIA.syKonstanten

Imports ValneRex
Imports System.Runtime.InteropServices


<Global.Microsoft.VisualStudio.Tools.Applications.Runtime.StartupObjectAttribute(0), Global.System.Security.Permissions.PermissionSet(Global.System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")> _
Partial Public NotInheritable Class PelvetorAddIn

    Inherits Microsoft.Office.Tools.Outlook.OutlookAddInBase

    ''' <summary>
    ''' Declared WithEvents so Tick handlers can bind via Handles; a Windows Forms timer raises Tick
    ''' on the UI thread that owns it.
    ''' </summary>
    Dim WithEvents MailTimer As New System.Windows.Forms.Timer

    Dim WithEvents USFtimer As New System.Windows.Forms.Timer           'Timer für US-Freigabe

    Dim MailsOut As New Collections.Queue     'Queue für synchrone Mails
    ''' <summary>
    ''' Non-generic queues hold items as Object, so whatever is dequeued must be cast back by the
    ''' consumer.
    ''' </summary>
    Dim ItemDelete As New Collections.Queue
    Dim ItemMove As New Collections.Queue
    Dim USFqueue As New Collections.Queue
    Dim PJfolder As New List(Of Outlook.Folder)
    Dim PJitems As New List(Of Outlook.Items)
    Dim xFolder As New Dictionary(Of String, Integer)

    ''' <summary>
    ''' Works late-bound on Object, so any item exposing these properties is accepted. For items
    ''' whose MessageClass starts with "IPM.Note", a header block is built first: sender with
    ''' address, long date and time, To, optional Cc, Subject, then a blank line and the plain Body.
    ''' Other items return Body alone. If an exception occurs it is traced and the function returns
    ''' Nothing.
    ''' </summary>
    Private Function Extract_Bodytext(ByVal sMail As Object) As String
        Try
            Dim sBody As String
            If sMail.MessageClass.StartsWith("IPM.Note") = True Then
                sBody = "Von: " & sMail.SenderName & " [" & sMail.SenderEmailAddress & "]" & vbCrLf
                sBody = sBody & "Gesendet: " & sMail.SentOn.ToLongDateString & " | " & sMail.SentOn.ToLongTimeString & vbCrLf
                sBody = sBody & "An: " & sMail.To & vbCrLf
                ' The Cc line is written only when CC is non-empty, so mails without copies get a
                ' four-line header.
                If sMail.CC <> "" Then sBody = sBody & "Cc: " & sMail.CC & vbCrLf
                sBody = sBody & "Betreff: " & sMail.Subject & vbCrLf & vbCrLf
                sBody = sBody & sMail.Body
            Else
                sBody = sMail.Body
            End If
            Return sBody
        Catch ex As System.Exception
            Trace.WriteLine("MailIn" & vbTab & "-Error ... Fehler bei Extract Bodytext" & vbCrLf & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Errors while preparing the item do not stop the run: they are written into nBody, so the
    ''' displayed mail carries the error text as its body. Any failure after that lands in the outer
    ''' catch and is shown in a message box.
    ''' </summary>
    Private Sub SendEmail(ByVal nProjektnr As Long, ByVal nKategorie As String, ByVal nTO As String, ByVal nCC As String, ByVal nBCC As String, ByVal nSubject As String, ByVal nBody As String,
                          ByVal nAttachment As ArrayList, ByVal nMangelId As Long, ByVal nMSGfile As String, ByVal nVertraulich As String, ByVal AWWG As String, ByVal nKOP As String,
                          ByVal nCreateGF As Boolean, ByVal nKlasse As String, ByVal nMailItem As Outlook.MailItem, ByVal nEinheitennr As String)
        '-------------------------------------------------------------------------------------------
        Trace.WriteLine("SendEmail Start -------------------------------------------------------")
        '-------------------------------------------------------------------------------------------
        Try
            Dim i As Long
            Dim RDOsession As Object
            Dim Mail As Object
            Dim Mail2 As Object
            Dim SendItem As Object
            Dim nBodyFormat As Integer = 2                      ' 2=Html ...
            Dim xBillingInformation As String

            Try
                Try
                    ' A Redemption session is attached to Outlook's own MAPI session. If that
                    ' fails, nBody is overwritten, so the caller's body is lost.
                    RDOsession = CreateObject("Redemption.RDOsession")
                    RDOsession.MAPIOBJECT = applicationObject.Session.MAPIOBJECT
                Catch ex As System.Exception
                    nBody = "Fehler bei Erstellen der MAPI-Umgebung:<br>" & ex.ToString & "<br>"
                End Try

                If nMSGfile <> "" Then
                    Try
                        ' If the template cannot be loaded, nMSGfile is cleared, so a blank item
                        ' is created further down instead.
                        Mail2 = applicationObject.CreateItemFromTemplate(nMSGfile, System.Reflection.Missing.Value)
                    Catch ex As System.Exception
                        nBody = "Fehler bei Erstellen Mail aus Template:<br>" & ex.ToString & "<br>"
                        nMSGfile = ""
                    End Try
                    If nMSGfile <> "" Then
                        ' A note template is only inspected. The item actually used is a forward
                        ' of nMailItem, the subject gets the AWWG prefix plus a space, and nBody
                        ' is emptied so the forward's body is kept.
                        If Mail2.MessageClass.StartsWith("IPM.Note") = True Then
                            If Mail2.BodyFormat <> 2 Then nBodyFormat = 1
                            Mail2 = nMailItem.Forward
                            If AWWG <> "" Then nSubject = AWWG & " " & nSubject
                            nBody = ""
                        Else
                            ' A non-note template is attached to the mail as a file, and clearing
                            ' nMSGfile makes the code below create a fresh item.
                            nAttachment.Add(nMSGfile)
                            nMSGfile = ""
                        End If
                    End If
                End If

                If nMSGfile = "" Then Mail2 = applicationObject.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)

            Catch ex As System.Exception
                ' Appends rather than overwrites, so earlier error text in nBody is kept.
                nBody = nBody & "<br>FEHLER bei der Aufbereitung eines eMails:<br><br>" & ex.ToString
                nMSGfile = ""
            End Try
            '----------------------------------------------
            With Mail2
                Dim xComment As String

                ' Example: project 4711 with unit "A3" gives "4711:A3"; an empty unit gives
                ' "4711".
                If Len(nEinheitennr) = 0 Then xComment = nProjektnr
                If Len(nEinheitennr) > 0 Then xComment = nProjektnr & ":" & nEinheitennr

                ' Seven pipe-separated fields, in this order: company, project or project:unit,
                ' category, defect id, confidentiality, KOP, class.
                .BillingInformation = gFirma & "|" & xComment & "|" & nKategorie & "|" & nMangelId & "|" & nVertraulich & "|" & nKOP & "|" & nKlasse

                ' Without nCreateGF, the tag string built above is replaced by the marker
                ' "*Pelvetor*".
                If nCreateGF = False Then
                    .Billinginformation = "*Pelvetor*"
                End If

                ' Mileage stays "0" unless nCreateGF is set. In that case it holds a new record id
                ' from GBO.A_BO.GetNewRecordID("GF").
                .Mileage = "0"
                If nCreateGF = True Then .Mileage = GBO.A_BO.GetNewRecordID("GF")

                .To = nTO
                .CC = nCC
                .BCC = nBCC
                ' HTMLBody is only set when nBody has text, so a forwarded body cleared above
                ' stays as it is.
                If nBody <> "" Then .HTMLBody = nBody
                .Subject = nSubject
                ' The counter runs from 1, while ArrayList is zero-based, hence the i - 1.
                For i = 1 To nAttachment.Count
                    .Attachments.Add(nAttachment(i - 1))
                Next i
            End With

            ' Display only opens the item for the user; whether it is saved first depends on
            ' gSaveMail.
            If gSaveMail = True Then Mail2.Save()
            Mail2.Display()
            Mail2 = Nothing

            ' Failures while releasing COM objects are swallowed by the empty catch blocks.
            Try
                Marshal.ReleaseComObject(SendItem)
            Catch ex As System.Exception
            End Try

            Try
                Marshal.ReleaseComObject(RDOsession)
            Catch ex As System.Exception
            End Try
            SendItem = Nothing
            RDOsession = Nothing

            nMailItem = Nothing
            ' Forces a collection so that dropped COM wrappers can be finalized promptly.
            GC.Collect()
            Trace.WriteLine("SendEmail Ende -------------------------------------------------------")
            Exit Sub

        Catch ex As System.Exception
            MsgBox(ex.ToString, MsgBoxStyle.OkOnly, "eMail erstellen")
        End Try

    End Sub

    ''' <summary>
    ''' Inserts the inner body of x directly after the opening body tag of y. Example:
    ''' x="&lt;body&gt;A&lt;/body&gt;", y="&lt;body bgcolor=w&gt;B&lt;/body&gt;" gives "&lt;body
    ''' bgcolor=w&gt;AB&lt;/body&gt;". If either string is empty, the other is returned. If a needed
    ''' tag is missing, the plain concatenation x &amp; y is returned.
    ''' </summary>
    Private Function HtmlMerge(ByVal x As String, ByVal y As String) As String
        Dim i As Long
        Dim k As Long
        Dim z As String

        If x = Nothing Or Len(x) = 0 Then
            Return y
        ElseIf y = Nothing Or Len(y) = 0 Then
            Return x
        End If

        ' InStr is 1-based and returns 0 when nothing is found, hence the <= 0 checks. Searching
        ' the uppercased copy makes the tag match case-insensitive.
        i = InStr(x.ToUpper, "<BODY")
        If i <= 0 Then
            Return x & y
        End If

        k = InStr(i, x, ">", CompareMethod.Text)
        If k <= 0 Then
            Return x & y
        End If

        ' z becomes everything after the ">" of x's body tag. The cut at "</BODY>" below leaves
        ' only the inner content.
        z = Mid(x, k + 1)
        i = InStr(z.ToUpper, "</BODY>")
        If i <= 0 Then
            Return x & y
        End If

        z = Mid(z, 1, i - 1)

        i = InStr(y.ToUpper, "<BODY")

        If i <= 0 Then
            Return x & y
        End If

        k = InStr(i, y, ">", CompareMethod.Text)
        If k <= 0 Then
            Return x & y
        End If

        ' Mid(y, 1, k) keeps y up to and including the ">" of its body tag.
        Return Mid(y, 1, k) & z & Mid(y, k + 1)

    End Function

    ''' <summary>
    ''' The passed record is modified in place: its address number is replaced by the firm number
    ''' and it is marked as a copy before insertion, so the caller sees those changes. If the
    ''' address cannot be read, nothing is written, and exceptions are silently ignored.
    ''' </summary>
    Private Sub Kopieverteiler_schreiben(ByVal rGFV As GBO.GFALL_VTL)
        Trace.WriteLine("gKopieVtlFirma=" & gKopieVtlFirma)
        Try
            Dim rAd1 As New GBO.ADRESSE
            rAd1 = GBO.ADRESSE.Read_ADRESSE(rGFV.GFVadnr, False)
            If rAd1 Is Nothing Then Exit Sub


            If gKopieVtlFirma = True Or (rAd1.ADfadnr > 0 And rAd1._ADadtype <> "F") Then
                Trace.WriteLine("rGFV.GFVadnr=" & rGFV.GFVadnr)
                ' And binds tighter than Or, so this reads as (type not F And zuskennz not P And
                ' fadnr set) Or (fadnr > 0 And _ADadtype not F).
                If rAd1.ADadtype <> "F" And rAd1.ADzuskennz <> "P" And rAd1.ADfadnr <> Nothing _
                        Or (rAd1.ADfadnr > 0 And rAd1._ADadtype <> "F") Then
                    rGFV.GFVadnr = rAd1.ADfadnr
                    rGFV.GFVkopie = True
                    rGFV.Insert_GFALL_VTL_nocheck(rGFV)
                End If
            End If
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False immediately while ERRflag is set.
    ''' </summary>
    Private Function PrintLog(ByVal lMsgKey As String, ByVal lMsgText As String) As Boolean
        ' Schreibt Meldungen (Warnings, Error) in die LOG-Datei

        If ERRflag = True Then Exit Function
        Trace.WriteLine(lMsgKey & vbTab & lMsgText)

        Dim nFile As String = gUserApplPath & "\Pelvetor OutlookAddIn.log"
        ' Counts retries after the file was found locked.
        Dim i As Long = Nothing
        Do

            Try
                ' A new log is created with StreamWriter and an existing one is appended to. Both
                ' branches write the same line format: long time, ":", three-digit milliseconds, "
                ' | ", user, padded to 40 characters, then tab-separated key and text.
                If System.IO.File.Exists(nFile) = False Then
                    Dim sw As New System.IO.StreamWriter(nFile)
                    ' An empty key writes a line containing a single space, usable as a separator.
                    If lMsgKey <> "" Then
                        sw.WriteLine((Now.ToLongTimeString & ":" & Format(Now.Millisecond, "000") & " | " & gWinUser).PadRight(40) & vbTab & lMsgKey & vbTab & lMsgText)
                    Else
                        sw.WriteLine(" ")
                    End If
                    sw.Close()
                Else
                    Dim fi As System.IO.StreamWriter = System.IO.File.AppendText(nFile)
                    If lMsgKey <> "" Then
                        fi.WriteLine((Now.ToLongTimeString & ":" & Format(Now.Millisecond, "000") & " | " & gWinUser).PadRight(40) & vbTab & lMsgKey & vbTab & lMsgText)
                    Else
                        fi.WriteLine(" ")
                    End If
                    fi.Close()
                End If
                PrintLog = True
                Exit Function
            Catch ex As System.Exception
                ' The lock is recognised by the German or English message prefix. It is retried up
                ' to 10 times, 300 ms apart, so roughly 3 s at most before the function gives up
                ' with False.
                If (ex.ToString.StartsWith("System.IO.IOException: Der Prozess kann nicht auf die Datei") = True Or ex.ToString.StartsWith("System.IO.IOException: The process cannot access the file") = True) And i < 10 Then
                    Threading.Thread.Sleep(300)
                    i = i + 1
                Else
                    Trace.WriteLine(ex.ToString)
                    PrintLog = False
                    Exit Function
                End If
            End Try
        Loop


    End Function

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "16.0.0.0")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Friend WithEvents CustomTaskPanes As Microsoft.Office.Tools.CustomTaskPaneCollection

    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "16.0.0.0")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Friend WithEvents Application As Microsoft.Office.Interop.Outlook.Application

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Sub New(ByVal factory As Microsoft.Office.Tools.Outlook.Factory, ByVal serviceProvider As System.IServiceProvider)
        ' The host item name "ThisAddIn" identifies this add-in to the runtime.
        MyBase.New(factory, serviceProvider, "AddIn", "ThisAddIn")
        ' Stored here because InitializeControls later casts Globals.Factory to create the task
        ' pane collection.
        Globals.Factory = factory

    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "16.0.0.0")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Protected Overrides Sub Initialize()
        MyBase.Initialize()
        ' Application and Globals.PelvetorAddIn must be set before the initialize steps that
        ' follow rely on them.
        Me.Application = Me.GetHostItem(Of Microsoft.Office.Interop.Outlook.Application)(GetType(Microsoft.Office.Interop.Outlook.Application), "Application")
        Globals.PelvetorAddIn = Me

        Windows.Forms.Application.EnableVisualStyles()
        InitializeCachedData()
        ' Creates CustomTaskPanes, which BeginInitialization and EndInitialization use.
        InitializeControls()
        InitializeComponents()
        InitializeData()
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "16.0.0.0")> _
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Protected Overrides Sub FinishInitialization()
        ' OnStartup runs only after the base class has finished initializing.
        Me.OnStartup()

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "16.0.0.0"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Protected Overrides Sub InitializeDataBindings()
        ' BindToData is bracketed by BeginInit and EndInit so that the panes and the add-in apply
        ' batched changes once.
        Me.BeginInitialization()
        Me.BindToData()
        Me.EndInitialization()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "16.0.0.0"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Private Sub InitializeCachedData()
        ' Cached data is filled only when a data host exists and its cache is already initialized.
        If (Not (Me.DataHost) Is Nothing) Then
            If Me.DataHost.IsCacheInitialized Then
                Me.DataHost.FillCachedData(Me)
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "16.0.0.0"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Private Sub InitializeData()

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "16.0.0.0"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Private Sub BindToData()

    End Sub

    ''' <summary>
    ''' StartCaching, StopCaching and IsCached simply forward to DataHost for the named member.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Sub StartCaching(ByVal MemberName As String)
        Me.DataHost.StartCaching(Me, MemberName)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Sub StopCaching(ByVal MemberName As String)
        Me.DataHost.StopCaching(Me, MemberName)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Function IsCached(ByVal MemberName As String) As Boolean
        Return Me.DataHost.IsCached(Me, MemberName)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "16.0.0.0"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Private Sub BeginInitialization()
        ' EndInitialization ends these two in reverse order, keeping the nesting.
        CType(Me, Global.System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CustomTaskPanes.BeginInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "16.0.0.0"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Private Sub EndInitialization()
        Me.CustomTaskPanes.EndInit()
        CType(Me, Global.System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "16.0.0.0"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Private Sub InitializeControls()
        ' Both parent arguments are Nothing; "CustomTaskPanes" serves as name and tag, with this
        ' add-in as owner.
        Me.CustomTaskPanes = CType(Globals.Factory, Microsoft.Office.Tools.Factory).CreateCustomTaskPaneCollection(Nothing, Nothing, "CustomTaskPanes", "CustomTaskPanes", Me)

    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "16.0.0.0"), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Private Sub InitializeComponents()

    End Sub

    ''' <summary>
    ''' Asks DataHost whether the named cached member still has to be filled.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Function NeedsFill(ByVal MemberName As String) As Boolean
        Return Me.DataHost.NeedsFill(Me, MemberName)
    End Function
End Class
