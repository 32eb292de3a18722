Imports OleDb
Imports System.IO
Imports System.Net.Mail
Imports System.Reflection

Partial Public Class syFunktionen

    ''' <summary>
    ''' Führt einen SQL-Befehl ohne Ergebnismenge aus. Ein Datenbankfehler wird mit ShowDbError
    ''' angezeigt; wählt der Benutzer dort "Wiederholen", läuft der Befehl noch einmal. Ergebnis
    ''' False, wenn der Befehl nicht ausgeführt wurde.
    ''' </summary>
    Public Shared Function OleCommand(ByVal nCmd As OleDbCommand, ByVal nTable As String) As Boolean
        Do
            Try
                nCmd.ExecuteNonQuery()
                Return True
            Catch ex As OleDbException
                rC = ShowDbError(ex, nCmd.CommandText, nTable)
                If rC <> CStr(MsgBoxResult.Retry) Then Return False
            Catch ex As Exception
                MessageBox.Show(ex.Message & vbCrLf & vbCrLf & "SQL-String:" & vbCrLf & nCmd.CommandText,
                                "Datenbankfehler in Tabelle " & nTable, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End Try
        Loop
    End Function

    ''' <summary>
    ''' Sendet eine E-Mail wie die anderen Mails des Programms: sie entsteht in Outlook, aus der
    ''' Vorlage nMSGvorlage (.msg, nBody kommt an den Anfang ihres Texts) oder neu, mit Empfängern
    ''' (durch ";" getrennt, auch "'Name' (Adresse)") und den vorhandenen Dateien aus nAttachment. Ist
    ''' in den Programmoptionen ein SMTP-Server eingetragen (PARPC4.x1 = Host|Port|SSL "J", PARPC4.x3 =
    ''' Absender|Benutzer|Kennwort), geht sie über ihn, sonst über Outlook. Mit nCreateGF schreibt der
    ''' Benutzer die Mail in Outlook (Display) fertig; sendet er sie, wird sie Geschäftsfall (nGFnummer
    ''' oder eine neue Nummer) mit Empfänger nADnr und den Kopien aus nKopieList. Ergebnis True, wenn
    ''' die Mail abgeschickt oder angezeigt wurde.
    ''' </summary>
    Public Shared Function SendEmail(ByVal nProjektnr As Long, ByVal nKategorie As String, ByVal nGFnummer As Long, ByVal nADnr As Object,
                                     ByVal nTO As String, ByVal nCC As String, ByVal nBCC As String, ByVal nSubject As String, ByVal nBody As String,
                                     ByVal nAttachment As ArrayList, ByVal nMangelId As String, ByVal nUnreadmail As String, ByVal nVertraulich As String,
                                     ByVal nCreateGF As Boolean, ByVal nKopieList As String, ByVal nGFklasse As String, ByVal nMSGvorlage As String,
                                     ByVal nAnrede As String, ByVal nSignatur As String, ByVal nEinheitennr As String, ByVal nMSGparms As Object) As Boolean
        Try
            If Len(Trim(nTO & nCC & nBCC)) = 0 And Not nCreateGF Then
                MessageBox.Show("Für die E-Mail »" & nSubject & "« ist kein Empfänger angegeben.", "E-Mail senden", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            Dim sServer() As String = (SmtpParameter("x1") & "||").Split("|"c)
            Dim sKonto() As String = (SmtpParameter("x3") & "||").Split("|"c)

            Dim objOutlook As Object = GetObject(, "Outlook.Application")
            Dim oMail As Object
            If Len(nMSGvorlage) > 0 Then
                oMail = objOutlook.CreateItemFromTemplate(nMSGvorlage)
                nBody = HtmlMerge(nBody, oMail.HTMLBody)
            Else
                oMail = objOutlook.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)
            End If
            oMail.To = Empfänger(nTO)
            oMail.CC = Empfänger(nCC)
            oMail.BCC = Empfänger(nBCC)
            If Len(nSubject) > 0 Then oMail.Subject = nSubject
            If Len(nBody) > 0 Then oMail.HTMLBody = nBody
            ' den Geschäftsfall legt SendEmail selbst an, das Add-in lässt die Mail darum aus
            oMail.BillingInformation = "*Pelvetor*"
            If nAttachment IsNot Nothing Then
                For Each oDatei As Object In nAttachment
                    If TypeOf oDatei Is String AndAlso File.Exists(oDatei) Then oMail.Attachments.Add(CStr(oDatei))
                Next
            End If

            If nCreateGF Then
                Dim oOutlook As Microsoft.Office.Interop.Outlook.Application = objOutlook
                Dim hSenden As Microsoft.Office.Interop.Outlook.ApplicationEvents_11_ItemSendEventHandler = Nothing
                hSenden = Sub(xItem As Object, ByRef xCancel As Boolean)
                              If xItem IsNot oMail Then Exit Sub
                              RemoveHandler oOutlook.ItemSend, hSenden
                              Try
                                  Dim sDatei As String = gTempPath & "\" & Guid.NewGuid().ToString() & ".msg"
                                  oMail.SaveAs(sDatei)
                                  Activator.CreateInstance(Type.GetType("GBO.GFALL_verlinken_Mail, GBO"), nGFnummer, nProjektnr, nEinheitennr & "", CLng(Val(nADnr & "")), nKopieList & "",
                                                           oMail.Subject & "", sDatei, nKategorie & "", CLng(Val(Replace(nMangelId & "", "MG:", ""))), nVertraulich & "", nGFklasse & "")
                              Catch ex As Exception
                                  MessageBox.Show("Fehler beim Ablegen der E-Mail »" & oMail.Subject & "«" & vbCrLf & vbCrLf & ex.Message, "E-Mail senden", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                              End Try
                          End Sub
                AddHandler oOutlook.ItemSend, hSenden
                oMail.Display()
            ElseIf Len(sServer(0)) > 0 And Len(sKonto(0)) > 0 Then
                Using myMail As New MailMessage
                    myMail.From = New MailAddress(sKonto(0))
                    For Each sAdr As String In Split(oMail.To & "", ";")
                        If Len(Trim(sAdr)) > 0 Then myMail.To.Add(Trim(sAdr))
                    Next
                    For Each sAdr As String In Split(oMail.CC & "", ";")
                        If Len(Trim(sAdr)) > 0 Then myMail.CC.Add(Trim(sAdr))
                    Next
                    For Each sAdr As String In Split(oMail.BCC & "", ";")
                        If Len(Trim(sAdr)) > 0 Then myMail.Bcc.Add(Trim(sAdr))
                    Next
                    myMail.Subject = oMail.Subject & ""
                    myMail.Body = oMail.HTMLBody & ""
                    myMail.IsBodyHtml = True
                    If nAttachment IsNot Nothing Then
                        For Each oDatei As Object In nAttachment
                            If TypeOf oDatei Is String AndAlso File.Exists(oDatei) Then myMail.Attachments.Add(New Attachment(CStr(oDatei)))
                        Next
                    End If

                    Using smtp As New SmtpClient(sServer(0))
                        If Len(sServer(1)) > 0 Then smtp.Port = CInt(sServer(1))
                        smtp.EnableSsl = (sServer(2) = "J")
                        smtp.Timeout = 50000
                        If Len(sKonto(1)) > 0 Then smtp.Credentials = New System.Net.NetworkCredential(sKonto(1), sKonto(2))
                        smtp.Send(myMail)
                    End Using
                End Using
            Else
                oMail.Send()
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show("Fehler beim Senden der E-Mail »" & nSubject & "«" & vbCrLf & vbCrLf & ex.Message, "E-Mail senden", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Empfänger durch "; " getrennt, "'Name' (Adresse)" als "Name &lt;Adresse&gt;".
    ''' </summary>
    Private Shared Function Empfänger(ByVal nListe As String) As String
        Return String.Join("; ", Split(nListe & "", ";").Select(Function(s) Trim(s)).Where(Function(s) s <> "") _
                                 .Select(Function(s) System.Text.RegularExpressions.Regex.Replace(s, "^'(.*)'\s*\((.*)\)$", "$1 <$2>")))
    End Function

    ''' <summary>
    ''' Liest ein Feld von GBO.Programmoptionen.PARPC4 (GBO baut auf VELLENIA auf und ist deshalb
    ''' nur zur Laufzeit erreichbar). "" wenn GBO oder die Option fehlt.
    ''' </summary>
    Private Shared Function SmtpParameter(ByVal nFeld As String) As String
        Dim tOptionen As Type = Type.GetType("GBO.Programmoptionen, GBO")
        If tOptionen Is Nothing Then Return ""
        Dim oPar As Object = Nothing
        Dim mFeld As MemberInfo() = tOptionen.GetMember("PARPC4", BindingFlags.Public Or BindingFlags.Static)
        If mFeld.Length = 0 Then Return ""
        If TypeOf mFeld(0) Is FieldInfo Then oPar = CType(mFeld(0), FieldInfo).GetValue(Nothing)
        If TypeOf mFeld(0) Is PropertyInfo Then oPar = CType(mFeld(0), PropertyInfo).GetValue(Nothing, Nothing)
        If oPar Is Nothing Then Return ""
        Return CStr(CallByName(oPar, nFeld, CallType.Get)) & ""
    End Function

End Class
