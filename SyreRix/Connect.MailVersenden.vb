' Builds and shows Outlook mail drafts, merges HTML bodies, writes copy-distribution entries and
' reads the main database setting for the add-in's Connect class. SendEmail takes its body from
' the caller, or forwards a given mail item when a note template is supplied. It tags the draft
' with pipe-separated BillingInformation and a Mileage record ID, then shows it. PictureClass
' turns a System.Drawing image into an OLE picture.
Imports Extensibility
Imports System.Xml

Partial Public Class Connect : Implements IDTExtensibility2

    ''' <summary>
    ''' For note message classes, prepends a German header block (sender, sent date and time,
    ''' recipients, Cc only when not empty, subject) to the plain body. Other classes return the
    ''' body unchanged. On any exception it writes a trace and the function returns Nothing.
    ''' </summary>
    Private Function Extract_Bodytext(ByVal sMail As Object) As String

        Try

            Dim BodyText As String

            If sMail.MessageClass.StartsWith("IPM.Note") Then

                BodyText = "Von: " & sMail.SenderName & " [" & sMail.SenderEmailAddress & "]" & vbCrLf
                BodyText = BodyText & "Gesendet: " & sMail.SentOn.ToLongDateString & " | " & sMail.SentOn.ToLongTimeString & vbCrLf
                BodyText = BodyText & "An: " & sMail.To & vbCrLf
                If sMail.CC <> "" Then BodyText = BodyText & "Cc: " & sMail.CC & vbCrLf
                BodyText = BodyText & "Betreff: " & sMail.Subject & vbCrLf & vbCrLf
                BodyText = BodyText & sMail.Body

            Else

                BodyText = sMail.Body

            End If

            Return BodyText

        Catch ex As Exception

            Trace.WriteLine("MailIn" & vbTab & "-Error ... Fehler bei Extract Bodytext" & vbCrLf & ex.ToString)

        End Try

    End Function

    Private Sub SendEmail(ByVal nProjektnr As Long, ByVal nKategorie As String, ByVal nTO As String, ByVal nCC As String, ByVal nBCC As String, ByVal nSubject As String, ByVal nBody As String, ByVal nAttachment As ArrayList, ByVal nMangelId As Long, ByVal nMSGfile As String, ByVal nVertraulich As String, AWWG As String, nKOP As String, nCreateGF As Boolean, nKlasse As String, nMailItem As Microsoft.Office.Interop.Outlook.MailItem, nEinheitennr As String)

        Trace.WriteLine("SendEmail Start -------------------------------------------------------")

        Try

            Dim i As Long
            Dim RDOsession As Object
            Dim RDONewEmail As Object
            Dim NewOLEmail As Object

            Dim BodyFormat As Integer = 2

            Try

                Try

                    RDOsession = CreateObject("Redemption.RDOsession")
                    ' Binds the RDO session to the running Outlook MAPI session. If this fails,
                    ' the error text replaces the caller's body and the mail is still built.
                    RDOsession.MAPIOBJECT = applicationObject.Session.MAPIOBJECT

                Catch ex As Exception

                    nBody = "Fehler bei Erstellen der MAPI-Umgebung:<br>" & ex.ToString() & "<br>"

                End Try

                If nMSGfile <> "" Then
                    Try

                        ' The template is only opened to check its message class. If loading
                        ' fails, clearing nMSGfile sends the flow to the blank-item branch below.
                        NewOLEmail = applicationObject.CreateItemFromTemplate(nMSGfile)

                    Catch ex As Exception

                        nBody = "Fehler bei Erstellen Mail aus Template:<br>" & ex.ToString() & "<br>"
                        nMSGfile = ""

                    End Try

                    If nMSGfile <> "" Then

                        If NewOLEmail.MessageClass.StartsWith("IPM.Note") Then

                            If NewOLEmail.BodyFormat <> 2 Then BodyFormat = 1

                            ' For note templates, the draft becomes a forward of nMailItem, so
                            ' nMailItem must not be Nothing here.
                            NewOLEmail = nMailItem.Forward()

                            If AWWG <> "" Then nSubject = AWWG & " " & nSubject

                            ' Emptying the body skips the HTMLBody assignment below, which keeps
                            ' the forwarded content.
                            nBody = ""

                        Else

                            ' A template that is not a note is attached to a new blank mail
                            ' instead.
                            nAttachment.Add(nMSGfile)
                            nMSGfile = ""

                        End If

                    End If

                End If

                If nMSGfile = "" Then
                    NewOLEmail = applicationObject.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem)
                End If

            Catch ex As Exception

                nBody = nBody & "<br>FEHLER bei der Aufbereitung eines eMails:<br><br>" & ex.ToString()
                nMSGfile = ""

            End Try

            With NewOLEmail

                Dim EINH As String

                ' Builds the unit key from the project number and an optional unit number. For
                ' example, project 1234 with unit "5" gives "1234:5", and with no unit it gives
                ' "1234".
                If Len(nEinheitennr) = 0 Then EINH = nProjektnr
                If Len(nEinheitennr) > 0 Then EINH = nProjektnr & ":" & nEinheitennr

                ' Pipe-separated in the order firm, unit key, category, defect ID, confidential
                ' flag, KOP, class. When nCreateGF is False it is overwritten by the fixed marker
                ' on the next branch.
                .BillingInformation = VELLENIA.syKonstanten.gFirma & "|" & EINH & "|" & nKategorie & "|" & nMangelId & "|" & nVertraulich & "|" & nKOP & "|" & nKlasse

                If nCreateGF = False Then

                    .Billinginformation = "*Pelvetor*"

                End If

                .Mileage = "0"

                If nCreateGF Then

                    ' Mileage carries a newly drawn "GF" record ID when a case is to be created,
                    ' otherwise "0".
                    .Mileage = GBO.A_BO.GetNewRecordID("GF")

                End If

                .To = nTO
                .CC = nCC
                .BCC = nBCC

                If nBody <> "" Then
                    .HTMLBody = nBody
                End If

                .Subject = nSubject

                ' The ArrayList is zero-based, hence the i - 1.
                For i = 1 To nAttachment.Count

                    .Attachments.Add(nAttachment(i - 1))

                Next

            End With

            If VELLENIA.syKonstanten.gSaveMail Then
                NewOLEmail.Save()
            End If

            NewOLEmail.Display()
            NewOLEmail = Nothing

            ' Release failures are swallowed so cleanup never aborts the send.
            Try

                System.Runtime.InteropServices.Marshal.ReleaseComObject(RDONewEmail)

            Catch ex As Exception

            End Try

            Try

                System.Runtime.InteropServices.Marshal.ReleaseComObject(RDOsession)

            Catch ex As Exception

            End Try

            RDONewEmail = Nothing
            RDOsession = Nothing

            nMailItem = Nothing

            GC.Collect()

            Trace.WriteLine("SendEmail Ende -------------------------------------------------------")

        Catch ex As Exception

            ' Any unhandled error is shown to the user rather than raised.
            MsgBox(ex.ToString, , "eMail erstellen")

        End Try

    End Sub

    ''' <summary>
    ''' Inserts the inner body of x at the start of y's body. For "&lt;html&gt;&lt;body
    ''' class=a&gt;Hi&lt;/body&gt;&lt;/html&gt;" and
    ''' "&lt;html&gt;&lt;body&gt;Re&lt;/body&gt;&lt;/html&gt;", the result is
    ''' "&lt;html&gt;&lt;body&gt;HiRe&lt;/body&gt;&lt;/html&gt;". If either text is empty, the other
    ''' is returned. If any tag is missing, it falls back to plain x &amp; y.
    ''' </summary>
    Private Function HtmlMerge(x As String, y As String) As String

        Dim SearchStart As Long, BodyStart As Long, BodyEnd As Long
        Dim Body As String

        If x = Nothing Or Len(x) = 0 Then Return y
        If y = Nothing Or Len(y) = 0 Then Return x

        SearchStart = InStr(x.ToUpper, "<BODY")
        If SearchStart <= 0 Then Return x & y

        BodyStart = InStr(SearchStart, x, ">", CompareMethod.Text)
        If BodyStart <= 0 Then Return x & y

        ' Everything after x's opening body tag, trimmed on the next lines to just before
        ' "</BODY>".
        Body = Mid(x, BodyStart + 1)

        SearchStart = InStr(Body.ToUpper, "</BODY>")
        If SearchStart <= 0 Then Return x & y

        Body = Mid(Body, 1, SearchStart - 1)

        SearchStart = InStr(y.ToUpper, "<BODY")
        If SearchStart <= 0 Then Return x & y

        BodyEnd = InStr(SearchStart, y, ">", CompareMethod.Text)
        If BodyEnd <= 0 Then Return x & y

        Return Mid(y, 1, BodyEnd) & Body & Mid(y, BodyEnd + 1)

    End Function

    ''' <summary>
    ''' Reads the address behind the distribution entry and may insert a copy entry (GFVkopie = -1)
    ''' pointing to that address's ADfadnr. The passed entry object is modified before the insert.
    ''' </summary>
    Private Sub Kopieverteiler_schreiben(rGFV As GBO.GFALL_VTL)

        Trace.WriteLine("gKopieVtlFirma=" & VELLENIA.syKonstanten.gKopieVtlFirma)

        Try

            Dim rADR As New GBO.ADRESSE()

            rADR = GBO.ADRESSE.Read_ADRESSE(rGFV.GFVadnr, False)

            If rADR Is Nothing = True Then Exit Sub

            ' And binds tighter than Or, so this passes when gKopieVtlFirma is True, or when
            ' ADfadnr > 0 and _ADadtype is not "F".
            If VELLENIA.syKonstanten.gKopieVtlFirma = True Or rADR.ADfadnr > 0 And rADR._ADadtype <> "F" Then

                Trace.WriteLine("rGFV.GFVadnr=" & rGFV.GFVadnr)

                ' Either a non-"F" type that is not "P" with a nonzero ADfadnr, or a positive
                ' ADfadnr with _ADadtype not "F".
                If rADR.ADadtype <> "F" And rADR.ADzuskennz <> "P" And rADR.ADfadnr <> 0 Or rADR.ADfadnr > 0 And rADR._ADadtype <> "F" Then

                    rGFV.GFVadnr = rADR.ADfadnr
                    rGFV.GFVkopie = -1

                    rGFV.Insert_GFALL_VTL_nocheck(rGFV)

                End If

            End If

        Catch ex As Exception

            Trace.WriteLine("MailIn" & vbTab & "-Error ... Fehler bei Kopieverteiler schreiben" & vbCrLf & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Reads CONFIG/MainDB from pelvetor.conf in PathDB. A missing file, a missing element or a
    ''' parse error all yield "ACC".
    ''' </summary>
    Private Function GetMainDB() As String

        Dim xmld As XmlDocument

        Try

            xmld = New XmlDocument

            Try

                xmld.Load(PathDB & "\pelvetor.conf")

                GetMainDB = xmld("CONFIG")("MainDB").InnerText

            Catch ex As Exception

                GetMainDB = "ACC"

            End Try

        Catch

            GetMainDB = "ACC"

        End Try

    End Function

End Class

''' <summary>
''' Subclasses AxHost only to reach its protected shared conversion helper.
''' </summary>
Public Class PictureClass

    Inherits System.Windows.Forms.AxHost

    Public Sub New()
        MyBase.New("59EE46BA-677D-4d20-BF10-8D8067CB8B33")
    End Sub

    ''' <summary>
    ''' Publicly exposes AxHost's image-to-IPictureDisp conversion, so callers need no instance.
    ''' </summary>
    Public Shared Function GettIPictureDispFromPicture(ByVal image As System.Drawing.Image) As stdole.IPictureDisp
        Return AxHost.GetIPictureDispFromPicture(image)
    End Function

End Class
