' Handles every toolbar click of the defect list control by dispatching on the clicked tool's key.
' The keys cover creating, changing and deleting records, the column chooser, Excel export,
' clearing filters, refresh, template-based e-mails to customer and contractor, a batch action
' dialog for the selected defects, and a follow-up entry. The template mails share one path: read
' a .msg template from gDokPath, replace placeholder tokens with defect and project data, and save
' a new .msg under gTempPath named by a fresh GUID. A late-bound Redemption session then reopens
' that file to stamp billing information, and the shell opens it. Keys starting with "G:" are
' handled after the Select Case and create a GFALL record linked to all selected defects.
Imports System.IO
Imports GBO
Imports MsgKit
Imports MsgReader
Imports MsgReader.Outlook
Imports System.Net.Mail
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Collections
Imports Infragistics.Win
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports Vintasoft.Imaging
Imports Vintasoft.Imaging.Codecs
Imports Vintasoft.Imaging.Codecs.Encoders
Imports Vintasoft.Imaging.PdfReportUtils
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GCON.My.Resources

Partial Public Class Maengel_LST_MNGprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Two stages run in order: the Select Case on the exact key, then a prefix check for "G:"
    ''' keys. No Select Case branch matches a "G:" key, so those keys reach only the second stage. A
    ''' branch that returns early also skips the second stage, which is harmless because that stage
    ''' ignores other keys.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        ' The outer Try catches anything the inner Try blocks do not, including failed grid
        ' lookups and record reads. The exception text is then shown instead of leaving the event
        ' handler.
        Try
            Select Case e.Tool.Key
                Case "Neu"
                    ' Only a gSec value of exactly "2" may create or change records; any other
                    ' value, empty included, shows the message and stops. Löschen, the mails and
                    ' the other keys do no gSec check here.
                    If gSec <> "2" Then '------------------------------------- Berechtigung
                        MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung MAENGEL")
                        Return
                    End If '----------------------------------------------------- Berechtigung
                    ' Update_Record takes a mode string: "NEW" here, "UPD" for Ändern.
                    Call Update_Record("NEW")
                Case "Ändern"
                    If gSec <> "2" Then '------------------------------------- Berechtigung
                        MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung MAENGEL")
                        Return
                    End If '----------------------------------------------------- Berechtigung
                    Call Update_Record("UPD")
                Case "Löschen"
                    Call Delete_Record()
                Case "Spalten"
                    Call VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
                Case "Toolbar anzeigen"
                    Me.Toolbar.Visible = True
                    Me.Toolbar.Toolbars("Toolbar").Visible = True
                Case "Export"

                    ' The dialog starts in the user's temp folder with a suggested name, but the
                    ' user may choose any path.
                    SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
                    SaveFileDialog1.FileName = gUserApplPath & "\temp\Mängel.xlsx"
                    If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        ' In VB, comparing a string with Nothing also matches the empty string, so
                        ' an OK with an empty name does nothing.
                        If SaveFileDialog1.FileName = Nothing Then
                        Else
                            ' Appends .xlsx only when it is missing, compared case-insensitively.
                            ' "Liste" becomes "Liste.xlsx", while "Liste.XLSX" is kept as is. Trim
                            ' is applied only when the extension is appended.
                            If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                                SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                            End If
                            ' Writes UltraGrid1 in the Excel 2007 workbook format. The file is
                            ' opened for viewing only if it exists afterwards.
                            Me.UltraGridExcelExporter1.Export(Me.UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                            If FileExists(SaveFileDialog1.FileName) Then
                                Call VELLENIA.syFunktionen.P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                            End If
                        End If
                    End If
                Case "Filter löschen"
                    ' BeginUpdate and EndUpdate hold back grid painting while the filters change.
                    ' The txtBereich value is saved and blanked during ClearAllFilters, then
                    ' written back. The text box keeps its earlier value, and only the band-0
                    ' column filters are removed.
                    Me.UltraGrid1.BeginUpdate()
                    Dim xbereich As String = Me.txtBereich.Text
                    Me.txtBereich.Text = ""
                    Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                    Me.txtBereich.Text = xbereich
                    Me.UltraGrid1.EndUpdate()
                Case "Aktualisieren"
                    ' Refresh runs three steps in order. It calls the project-number Leave handler
                    ' with Nothing arguments, then reloads the list for the project id that
                    ' PROJEKT.GetF_PJprojektnrMng returns for Txtprojektnr together with the
                    ' txtLIEF text, then runs the CHKoffene handler on the freshly loaded list.
                    Call Txtprojektnr_Leave(Nothing, Nothing)
                    Maengel_LST_MNGprojektnr_show(PROJEKT.GetF_PJprojektnrMng(Txtprojektnr.Value), txtLIEF.Text)
                    CHKoffene_CheckedChanged(Nothing, Nothing)

                Case "Email Kunde Ablehnung"
                    ' The project and row checks run only when a template name is set. An empty
                    ' EmailKundeAbgelehnt goes straight to the message in the Else branch.
                    If EmailKundeAbgelehnt <> "" Then

                        ' lMNGprojektnr = 0 is the "no project selected" state that every mail
                        ' branch rejects.
                        If Me.lMNGprojektnr = 0 Then
                            MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Mängel bearbeiten")
                            Return
                        End If
                        If UltraGrid1.ActiveRow Is Nothing Then
                            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                            Return
                        End If
                        Dim xMangel As New MAENGEL
                        ' The grid's ListIndex is zero-based and Get_MAENGEL is called with
                        ' ListIndex + 1. The first grid row, with ListIndex 0, therefore reads
                        ' list item 1. Every row lookup in this handler uses the same offset.
                        xMangel = mMAENGELListe.Get_MAENGEL(UltraGrid1.ActiveRow.ListIndex + 1)
                        ' Mangel_Kontakt, built from the defect, supplies what the mails use:
                        ' EmailTo, EmailCc and EmailWV as addresses, and aAD and aADu for
                        ' salutation and contact data.
                        Dim x1 As New Mangel_Kontakt(xMangel)
                        Try
                            ' A new GUID per click gives each draft its own temp file name, so a
                            ' draft still open from an earlier click is not overwritten.
                            Dim xguid As String = System.Guid.NewGuid().ToString()

                            Dim xMsgFile As New OutlookMSGreader(gDokPath & "\" & EmailKundeAbgelehnt)
                            ' Subject tokens are matched as plain "&X" because the subject is
                            ' text. The body below matches "&amp;X" because the HTML template
                            ' stores each ampersand encoded. Replacements run one after another,
                            ' so text inserted for an earlier token is scanned again by the later
                            ' ones.
                            Dim xsubject As String = xMsgFile.Subject.Replace("&P", rPJ.PJname).Replace("&T", xMangel.MNGeinheitennr).Replace("&ID", xMangel.MNGid).Replace("&R", A_BO.LadeCodebezeichnung("RAUM", xMangel.MNGraum, "A"))
                            ' The sender is the project's PJpwaemail. The message is saved to the
                            ' GUID path and disposed at End Using before Redemption opens the same
                            ' file.
                            Using iMessage As New MsgKit.Email(New Sender(rPJ.PJpwaemail, String.Empty, MsgKit.Enums.AddressType.Smtp, MsgKit.Enums.MessageFormat.TextAndHtml), xsubject)
                                iMessage.IconIndex = MsgKit.Enums.MessageIconIndex.NewMail
                                iMessage.MessageEditorFormat = MsgKit.Enums.MessageEditorFormat.EDITOR_FORMAT_HTML
                                iMessage.Recipients.AddTo(x1.EmailTo, "")
                                If x1.EmailCc <> "" Then
                                    iMessage.Recipients.AddCc(x1.EmailCc, "")
                                End If
                                iMessage.Subject = xsubject
                                ' Body tokens: &amp;ID is the defect id, &amp;A the aAD
                                ' salutation, &amp;P the project name, &amp;T the unit number,
                                ' &amp;B the description and &amp;R the room label looked up in
                                ' the RAUM code list. CRLF in the description becomes <br>, so
                                ' "Riss" CRLF "Wand" renders on two lines.
                                iMessage.BodyHtml = xMsgFile.HtmlBody.Replace("&amp;ID", xMangel.MNGid).Replace("&amp;A", x1.aAD.aaAnrede).Replace("&amp;P", rPJ.PJname).Replace("&amp;T", xMangel.MNGeinheitennr).Replace("&amp;B", xMangel.MNGbeschreibung.Replace(vbCrLf, "<br>")).Replace("&amp;R", A_BO.LadeCodebezeichnung("RAUM", xMangel.MNGraum, "A"))
                                iMessage.Save(gTempPath & "\" & xguid & ".msg")
                            End Using

                            Dim iprjbilling As String = ""
                            ' Len treats Nothing as length 0, so a missing unit number takes this
                            ' branch. The billing key is the project number alone when there is no
                            ' unit, otherwise "project:unit": project 4711 with unit W12 gives
                            ' "4711:W12".
                            If Len(xMangel.MNGeinheitennr) = 0 Then
                                iprjbilling = xMangel.MNGprojektnr
                            End If
                            If Len(xMangel.MNGeinheitennr) > 0 Then
                                iprjbilling = xMangel.MNGprojektnr & ":" & xMangel.MNGeinheitennr
                            End If

                            ' The saved .msg is reopened through a late-bound Redemption
                            ' RDOSession to set BillingInformation. The value has seven
                            ' pipe-separated fields: firm, billing key, "0", "MG:" plus the defect
                            ' id, "0", empty, "0". Firm F, key 4711:W12 and id 35 give
                            ' "F|4711:W12|0|MG:35|0||0". SaveAs writes back to the same path.
                            Dim iRdoApplication As Object = CreateObject("Redemption.RDOsession")
                            Dim iRdoMessage As Object = iRdoApplication.GetMessageFromMsgFile(gTempPath & "\" & xguid & ".msg")
                            iRdoMessage.BillingInformation = gFirma & "|" & iprjbilling & "|0|MG:" & xMangel.MNGid & "|0||0"
                            iRdoMessage.Mileage = "0"
                            iRdoMessage.SaveAs(gTempPath & "\" & xguid & ".msg")
                            ' The message object is released before the session, and both are
                            ' released right after use rather than left to the garbage collector.
                            Marshal.ReleaseComObject(iRdoMessage)
                            Marshal.ReleaseComObject(iRdoApplication)
                            ' Process.Start on the .msg path opens it with the application
                            ' registered for .msg files. Nothing is sent from here; the user
                            ' reviews and sends.
                            Process.Start(gTempPath & "\" & xguid & ".msg")

                            ' Only Yes stamps the defect. MNGfd6 gets today's date, MNGfu6 the
                            ' Windows user, MNGerledigt -1 and MNGmailto the current date and time
                            ' as text. The list is then reloaded so the grid shows the stored
                            ' state. With No, the draft exists but the defect is unchanged.
                            If MsgBox("Mangel als erledigt kennzeichnen?", vbQuestion + vbYesNo, "Mangel ablehnen") = MsgBoxResult.Yes Then
                                xMangel.MNGfd6 = Now.Date
                                xMangel.MNGfu6 = gWinUser
                                xMangel.MNGerledigt = -1
                                xMangel.MNGmailto = Now.ToString
                                xMangel.Update_MAENGEL(xMangel)
                                Maengel_LST_MNGprojektnr_show(lMNGprojektnr, txtLIEF.Text)
                            End If
                        Catch ex As Exception
                            ' Template, mail-building and COM failures land here. Because the
                            ' prompt comes after the draft is opened, an error before it leaves
                            ' the defect unchanged.
                            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Email Kunde")
                            Return
                        End Try
                    Else
                        MsgBox("Keine Mailvorlage unter VORLAGEN / MNG definiert.", MsgBoxStyle.Information, "Email Kunde")
                        Return
                    End If

                Case "Email Kunde Rückfrage"
                    ' Follows the rejection flow with its own template and adds the &amp;K contact
                    ' line. After the draft opens there is no prompt and no update of the defect.
                    If EmailKundeRückfrage <> "" Then

                        If Me.lMNGprojektnr = 0 Then
                            MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Mängel bearbeiten")
                            Return
                        End If
                        If UltraGrid1.ActiveRow Is Nothing Then
                            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                            Return
                        End If
                        Dim xMangel As New MAENGEL
                        xMangel = mMAENGELListe.Get_MAENGEL(UltraGrid1.ActiveRow.ListIndex + 1)
                        Dim x1 As New Mangel_Kontakt(xMangel)
                        Try
                            Dim xguid As String = System.Guid.NewGuid().ToString()
                            Dim xMsgFile As New OutlookMSGreader(gDokPath & "\" & EmailKundeRückfrage)
                            Dim xsubject As String = xMsgFile.Subject.Replace("&P", rPJ.PJname).Replace("&T", xMangel.MNGeinheitennr).Replace("&ID", xMangel.MNGid).Replace("&R", A_BO.LadeCodebezeichnung("RAUM", xMangel.MNGraum, "A"))
                            Using iMessage As New MsgKit.Email(New Sender(rPJ.PJpwaemail, String.Empty, MsgKit.Enums.AddressType.Smtp, MsgKit.Enums.MessageFormat.TextAndHtml), xsubject)
                                iMessage.IconIndex = MsgKit.Enums.MessageIconIndex.NewMail
                                iMessage.MessageEditorFormat = MsgKit.Enums.MessageEditorFormat.EDITOR_FORMAT_HTML
                                iMessage.Recipients.AddTo(x1.EmailTo, "")
                                If x1.EmailCc <> "" Then
                                    iMessage.Recipients.AddCc(x1.EmailCc, "")
                                End If
                                iMessage.Subject = xsubject
                                ' &amp;K expands to "name | e-mail | phone" of the aAD contact.
                                iMessage.BodyHtml = xMsgFile.HtmlBody.Replace("&amp;ID", xMangel.MNGid).Replace("&amp;A", x1.aAD.aaAnrede).Replace("&amp;P", rPJ.PJname).Replace("&amp;T", xMangel.MNGeinheitennr).Replace("&amp;K", x1.aAD.aaNameoA & " | " & x1.aAD.aaEmail & " | " & x1.aAD.aaTelefon1).Replace("&amp;B", xMangel.MNGbeschreibung.Replace(vbCrLf, "<br>")).Replace("&amp;R", A_BO.LadeCodebezeichnung("RAUM", xMangel.MNGraum, "A"))
                                iMessage.Save(gTempPath & "\" & xguid & ".msg")
                            End Using

                            Dim iprjbilling As String = ""
                            If Len(xMangel.MNGeinheitennr) = 0 Then
                                iprjbilling = xMangel.MNGprojektnr
                            End If
                            If Len(xMangel.MNGeinheitennr) > 0 Then
                                iprjbilling = xMangel.MNGprojektnr & ":" & xMangel.MNGeinheitennr
                            End If

                            Dim iRdoApplication As Object = CreateObject("Redemption.RDOsession")
                            Dim iRdoMessage As Object = iRdoApplication.GetMessageFromMsgFile(gTempPath & "\" & xguid & ".msg")
                            iRdoMessage.BillingInformation = gFirma & "|" & iprjbilling & "|0|MG:" & xMangel.MNGid & "|0||0"
                            iRdoMessage.Mileage = "0"
                            iRdoMessage.SaveAs(gTempPath & "\" & xguid & ".msg")
                            Marshal.ReleaseComObject(iRdoMessage)
                            Marshal.ReleaseComObject(iRdoApplication)

                            Process.Start(gTempPath & "\" & xguid & ".msg")

                        Catch ex As Exception
                            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Email Kunde")
                            Return
                        End Try
                    Else
                        MsgBox("Keine Mailvorlage unter VORLAGEN / MNG definiert.", MsgBoxStyle.Information, "Email Kunde")
                        Return
                    End If

                ' Unlike the customer mails, the project and row checks come before the template
                ' check, because the Else branch without a template also needs the active row.
                Case "Email Unternehmer"
                    If Me.lMNGprojektnr = 0 Then
                        MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Mängel bearbeiten")
                        Return
                    End If
                    If Me.UltraGrid1.ActiveRow Is Nothing Then
                        MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                        Return
                    End If

                    If EmailUnternehmer <> "" Then
                        Dim xMangel As New MAENGEL
                        xMangel = mMAENGELListe.Get_MAENGEL(UltraGrid1.ActiveRow.ListIndex + 1)
                        Dim x1 As New Mangel_Kontakt(xMangel)
                        ' Loads the documents linked to the defect with a WHERE filter on
                        ' DMGmngid. They are attached to the mail further down.
                        Dim x2 As New DOK_MNGListe
                        x2.Load_DOK_MNG_Liste("", "WHERE DMGmngid= " & xMangel.MNGid)

                        Try
                            Dim xguid As String = System.Guid.NewGuid().ToString()
                            Dim xPdfFile As String
                            ' The PDF from FreimeldungPdf is built only when EmailUnternehmerPdf
                            ' is set. Otherwise xPdfFile stays Nothing, and in VB Nothing <> "" is
                            ' False, so the attachment check below skips it.
                            If EmailUnternehmerPdf <> "" Then
                                xPdfFile = FreimeldungPdf(xMangel, x1, x2)
                            End If
                            Dim xMsgFile As New OutlookMSGreader(gDokPath & "\" & EmailUnternehmer)
                            Dim xsubject As String = xMsgFile.Subject.Replace("&P", rPJ.PJname).Replace("&T", xMangel.MNGeinheitennr).Replace("&ID", xMangel.MNGid).Replace("&R", A_BO.LadeCodebezeichnung("RAUM", xMangel.MNGraum, "A"))
                            Using iMessage As New MsgKit.Email(New Sender(rPJ.PJpwaemail, String.Empty, MsgKit.Enums.AddressType.Smtp, MsgKit.Enums.MessageFormat.TextAndHtml), xsubject)
                                iMessage.IconIndex = MsgKit.Enums.MessageIconIndex.NewMail
                                iMessage.MessageEditorFormat = MsgKit.Enums.MessageEditorFormat.EDITOR_FORMAT_HTML
                                ' The contractor is addressed through EmailWV with the aADu
                                ' salutation. &amp;K carries the aAD contact details.
                                iMessage.Recipients.AddTo(x1.EmailWV, "")
                                iMessage.Subject = xsubject
                                ' &amp;F is 21 days after today's date, time dropped. The same
                                ' deadline is stored in MNGfr1 below, computed again from
                                ' Now.Date.
                                iMessage.BodyHtml = xMsgFile.HtmlBody.Replace("&amp;ID", xMangel.MNGid).Replace("&amp;A", x1.aADu.aaAnrede).Replace("&amp;P", rPJ.PJname).Replace("&amp;F", CStr(DateAdd(DateInterval.Day, 21, Now.Date).ToShortDateString)).Replace("&amp;T", xMangel.MNGeinheitennr).Replace("&amp;K", x1.aAD.aaNameoA & " | " & x1.aAD.aaEmail & " | " & x1.aAD.aaTelefon1).Replace("&amp;B", xMangel.MNGbeschreibung.Replace(vbCrLf, "<br>")).Replace("&amp;R", A_BO.LadeCodebezeichnung("RAUM", xMangel.MNGraum, "A"))
                                If xPdfFile <> "" Then
                                    iMessage.Attachments.Add(xPdfFile)
                                End If

                                ' Get_DOK_MNG is indexed from 1 to Count_DOK_MNG, so a count of 0
                                ' attaches nothing. Each stored file name is prefixed with
                                ' gFilePath and passed through xFilePath before it is attached.
                                Dim iMaxRecords As Long = x2.Count_DOK_MNG
                                Dim iCounter As Long
                                For iCounter = 1 To iMaxRecords
                                    Dim DOKMNG As New DOK_MNG
                                    DOKMNG = x2.Get_DOK_MNG(iCounter)
                                    iMessage.Attachments.Add(xFilePath(gFilePath & DOKMNG._STfilename))
                                Next iCounter

                                iMessage.Save(gTempPath & "\" & xguid & ".msg")
                            End Using

                            Dim iprjbilling As String = ""
                            If Len(xMangel.MNGeinheitennr) = 0 Then
                                iprjbilling = xMangel.MNGprojektnr
                            End If
                            If Len(xMangel.MNGeinheitennr) > 0 Then
                                iprjbilling = xMangel.MNGprojektnr & ":" & xMangel.MNGeinheitennr
                            End If

                            Dim iRdoApplication As Object = CreateObject("Redemption.RDOsession")
                            Dim iRdoMessage As Object = iRdoApplication.GetMessageFromMsgFile(gTempPath & "\" & xguid & ".msg")
                            iRdoMessage.BillingInformation = gFirma & "|" & iprjbilling & "|0|MG:" & xMangel.MNGid & "|0||0"
                            iRdoMessage.Mileage = "0"
                            iRdoMessage.SaveAs(gTempPath & "\" & xguid & ".msg")
                            Marshal.ReleaseComObject(iRdoMessage)
                            Marshal.ReleaseComObject(iRdoApplication)
                            Process.Start(gTempPath & "\" & xguid & ".msg")
                            ' The suffix-7 fields are filled only when still unset: a date before
                            ' the year-2000 cutoff counts as unset, as does an empty user or text,
                            ' so a repeated mail keeps the first values. The suffix-1 fields are
                            ' overwritten on every send, and MNGfr1 becomes today plus 21 days,
                            ' matching the &amp;F deadline in the body.
                            If xMangel.MNGfd7 < #1/1/2000# Then
                                xMangel.MNGfd7 = Now.Date
                            End If
                            If xMangel.MNGfu7 = "" Then
                                xMangel.MNGfu7 = gWinUser
                            End If
                            If xMangel.MNGfa7 = "" Then
                                xMangel.MNGfa7 = "Unternehmer"
                            End If
                            xMangel.MNGfd1 = Now.Date
                            xMangel.MNGfu1 = gWinUser
                            xMangel.MNGfr1 = DateAdd(DateInterval.Day, 21, Now.Date)
                            xMangel.Update_MAENGEL(xMangel)

                        Catch ex As Exception
                            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Email Unternehmer")
                            ' Returning here skips the customer notice and the reload below, so on
                            ' error the grid is not refreshed.
                            Return
                        End Try

                        ' The customer is told only when the contractor mail succeeded, a
                        ' forwarding template exists and the user answers Yes. The third character
                        ' of gCustOpt37 picks the route: "J" sends directly over SMTP, anything
                        ' else opens a draft like the other mails. gCustOpt37 needs at least three
                        ' characters; a shorter value throws and reaches the outer handler.
                        If EmailWeiterleitung <> "" Then
                            If MsgBox("Kunde über Mangelmeldung informieren?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Mangel weitergeleitet") = MsgBoxResult.Yes Then

                                If gCustOpt37.Substring(2, 1) = "J" Then

                                    Try
                                        ' MsgReader opens the template read-only, and it is
                                        ' disposed at End Using after the mail has been sent.
                                        Using xMsgFile = New MsgReader.Outlook.Storage.Message(gDokPath & "\" & EmailWeiterleitung, FileAccess.Read)

                                            If xMsgFile.BodyHtml Is Nothing Then
                                                MsgBox("Vorlage für Email ist nicht im HTML-Format", MsgBoxStyle.OkOnly, "Email Weiterleitung")
                                            End If
                                            Dim eMail As Net.Mail.MailMessage = New Net.Mail.MailMessage
                                            With eMail
                                                .From = New MailAddress(rPJ.PJpwaemail)
                                                .To.Add(New MailAddress(x1.EmailTo))
                                                If x1.EmailCc <> "" Then
                                                    .CC.Add(New MailAddress(x1.EmailCc))
                                                End If
                                                .Subject = xMsgFile.Subject.Replace("&P", rPJ.PJname).Replace("&T", xMangel.MNGeinheitennr).Replace("&ID", xMangel.MNGid).Replace("&R", A_BO.LadeCodebezeichnung("RAUM", xMangel.MNGraum, "A"))
                                                .Body = xMsgFile.BodyHtml.Replace("&amp;ID", xMangel.MNGid).Replace("&amp;A", x1.aAD.aaAnrede).Replace("&amp;P", rPJ.PJname).Replace("&amp;T", xMangel.MNGeinheitennr).Replace("&amp;B", xMangel.MNGbeschreibung.Replace(vbCrLf, "<br>")).Replace("&amp;R", A_BO.LadeCodebezeichnung("RAUM", xMangel.MNGraum, "A"))
                                                .IsBodyHtml = True
                                                ' Each template attachment is copied from its byte
                                                ' data into a MemoryStream and added inline with its
                                                ' original Content-ID, so images the HTML references
                                                ' by cid: keep their link. The name argument is the
                                                ' text after the last dot: "logo.png" gives "png",
                                                ' and a name without a dot keeps its full text
                                                ' because LastIndexOf returns -1.
                                                ' ContentDisposition.FileName carries the full name.
                                                For Each Attachment As MsgReader.Outlook.Storage.Attachment In xMsgFile.Attachments
                                                    Dim attachmentStream = New MemoryStream(Attachment.Data)
                                                    Dim attachment2 = New System.Net.Mail.Attachment(attachmentStream, Attachment.FileName.Substring(Attachment.FileName.LastIndexOf(".") + 1))

                                                    attachment2.ContentId = Attachment.ContentId
                                                    attachment2.ContentDisposition.FileName = Attachment.FileName
                                                    attachment2.ContentDisposition.Inline = True
                                                    .Attachments.Add(attachment2)
                                                Next
                                            End With

                                            ' The SMTP settings come from Programmoptionen.PARPC4.
                                            ' x1 is "host|port|ssl", and "J" in the third field
                                            ' enables SSL, as in "host|587|J". When x3 is
                                            ' non-empty, its second and third pipe fields are the
                                            ' user name and password; its first field is not used
                                            ' here. The timeout is 50000 ms, i.e. 50 seconds.
                                            Dim MyClient As New SmtpClient
                                            MyClient.Timeout = 50000
                                            MyClient.Host = Programmoptionen.PARPC4.x1.Split("|"c)(0)
                                            MyClient.Port = Programmoptionen.PARPC4.x1.Split("|"c)(1)
                                            MyClient.EnableSsl = IIf(Programmoptionen.PARPC4.x1.Split("|"c)(2) = "J", True, False)
                                            If Programmoptionen.PARPC4.x3 <> "" Then
                                                MyClient.Credentials = New Net.NetworkCredential(Programmoptionen.PARPC4.x3.Split("|"c)(1), Programmoptionen.PARPC4.x3.Split("|"c)(2))
                                            End If
                                            ' Send blocks until the SMTP exchange ends. On an SMTP
                                            ' error this Catch shows the exception without
                                            ' returning, so the list below is still reloaded.
                                            MyClient.Send(eMail)
                                        End Using
                                    Catch ex As Exception
                                        MsgBox(ex.ToString, MsgBoxStyle.Critical, "Email Kunde")

                                    End Try
                                Else
                                    ' The draft route builds the customer notice like the other
                                    ' templates, including the &amp;F deadline of today plus 21
                                    ' days. BillingInformation gets a fixed literal here instead
                                    ' of the project billing key.
                                    Try
                                        Dim xguid As String = System.Guid.NewGuid().ToString()
                                        Dim xMsgFile As New OutlookMSGreader(gDokPath & "\" & EmailWeiterleitung)
                                        Dim xsubject As String = xMsgFile.Subject.Replace("&P", rPJ.PJname).Replace("&T", xMangel.MNGeinheitennr).Replace("&ID", xMangel.MNGid).Replace("&R", A_BO.LadeCodebezeichnung("RAUM", xMangel.MNGraum, "A"))
                                        Using iMessage As New MsgKit.Email(New Sender(rPJ.PJpwaemail, String.Empty, MsgKit.Enums.AddressType.Smtp, MsgKit.Enums.MessageFormat.TextAndHtml), xsubject)
                                            iMessage.IconIndex = MsgKit.Enums.MessageIconIndex.NewMail
                                            iMessage.MessageEditorFormat = MsgKit.Enums.MessageEditorFormat.EDITOR_FORMAT_HTML
                                            iMessage.Recipients.AddTo(x1.EmailTo, "")
                                            If x1.EmailCc <> "" Then
                                                iMessage.Recipients.AddCc(x1.EmailCc, "")
                                            End If
                                            iMessage.Subject = xsubject
                                            iMessage.BodyHtml = xMsgFile.HtmlBody.Replace("&amp;ID", xMangel.MNGid).Replace("&amp;A", x1.aAD.aaAnrede).Replace("&amp;P", rPJ.PJname).Replace("&amp;F", CStr(DateAdd(DateInterval.Day, 21, Now.Date).ToShortDateString)).Replace("&amp;T", xMangel.MNGeinheitennr).Replace("&amp;B", xMangel.MNGbeschreibung.Replace(vbCrLf, "<br>")).Replace("&amp;R", A_BO.LadeCodebezeichnung("RAUM", xMangel.MNGraum, "A"))
                                            iMessage.Save(gTempPath & "\" & xguid & ".msg")
                                        End Using

                                        Dim iRdoApplication As Object = CreateObject("Redemption.RDOsession")
                                        Dim iRdoMessage As Object = iRdoApplication.GetMessageFromMsgFile(gTempPath & "\" & xguid & ".msg")
                                        iRdoMessage.BillingInformation = "*Pelvetor*"
                                        iRdoMessage.Mileage = "0"
                                        iRdoMessage.SaveAs(gTempPath & "\" & xguid & ".msg")
                                        Marshal.ReleaseComObject(iRdoMessage)
                                        Marshal.ReleaseComObject(iRdoApplication)
                                        Process.Start(gTempPath & "\" & xguid & ".msg")
                                    Catch ex As Exception
                                        MsgBox(ex.ToString, MsgBoxStyle.Critical, "Email Kunde")
                                        ' This Return skips the reload at the end of the branch,
                                        ' although the defect was already updated after the
                                        ' contractor mail.
                                        Return
                                    End Try
                                End If
                            End If
                        End If
                        ' Reloads so the grid shows the MNGfd1, MNGfr1 and suffix-7 values just
                        ' stored.
                        Maengel_LST_MNGprojektnr_show(lMNGprojektnr, txtLIEF.Text)
                    Else
                        ' Without a contractor template, the mail is built in code and passed to
                        ' SendEmail. A defect with MNGadnrWV = 0 has no contractor address and is
                        ' skipped without any message.
                        Dim xMangel As New MAENGEL
                        xMangel = mMAENGELListe.Get_MAENGEL(UltraGrid1.ActiveRow.ListIndex + 1)
                        If xMangel.MNGadnrWV = 0 Then
                            Return
                        End If

                        ' x1 is the contractor address for the salutation. x2 is the MNGadnr
                        ' address that supplies mobile number and e-mail in the contact row.
                        Dim x1 As New Adresse_aufbereitet(xMangel.MNGadnrWV, "*", False, True)
                        Dim x2 As New Adresse_aufbereitet(xMangel.MNGadnr, "*", False, True)
                        ' The table rows come from HtmlTabZeile. The buyer cell joins both names
                        ' with <br> when _ADsubeK2 is set. The contact row appears only with a
                        ' non-empty _ADsubeKO, and each date row only when the date is after
                        ' 1/1/1901, so unset dates are left out. IIf evaluates both branches, so
                        ' Format and HtmlTabZeile run even for rows that are dropped.
                        Dim xText As String = x1.aaAnredeP & _
                    "<br><br><table border = " & gAZ & "1" & gAZ & " style=" & gAZ & "MARGIN-TOP: 0px; FONT-SIZE: 10pt; MARGIN-BOTTOM: 0px; COLOR: #000000; FONT-FAMILY:" & gMailFont & gAZ & ">" & _
                    HtmlTabZeile("Projekt", xMangel.MNGprojektnr & " - " & xMangel.[_PJname]) & _
         HtmlTabZeile("Einheit", xMangel.MNGeinheitennr) & _
         HtmlTabZeile("Käufer", IIf(xMangel.[_ADsubeK2] <> "", xMangel.[_ADsubeK1] & "<br>" & xMangel.[_ADsubeK2], xMangel.[_ADsubeK1])) & _
         IIf(xMangel.[_ADsubeKO] <> "", HtmlTabZeile("Kontakt", xMangel.[_ADsubeKO] & " | " & x2.aaTelefonMobil & " | " & x2.aaEmail), "") & _
         HtmlTabZeile("Beschreibung", xMangel.MNGbeschreibung.Replace(vbCrLf, "<br>")) & _
         HtmlTabZeile("Unternehmer", xMangel.[_ADsubeU]) & _
         IIf(xMangel.MNGfestgest_am > #1/1/1901#, HtmlTabZeile("festgestellt", Format(xMangel.MNGfestgest_am, gDatfmt) & " | " & xMangel.MNGfestgest_von), Nothing) & _
         IIf(xMangel.MNGgemeldet_am > #1/1/1901#, HtmlTabZeile("gemeldet", Format(xMangel.MNGgemeldet_am, gDatfmt) & " | " & xMangel.MNGgemeldet_von), Nothing) & _
         IIf(xMangel.MNGfaellig > #1/1/1901#, HtmlTabZeile("zu erledigen", Format(xMangel.MNGfaellig, gDatfmt)), Nothing) & _
         IIf(xMangel.MNGabnahmedatum > #1/1/1901#, HtmlTabZeile("abgenommen", Format(xMangel.MNGabnahmedatum, gDatfmt) & " | " & xMangel.MNGabnahme_von), Nothing) & _
         "</table>"
                        Dim xBody As String
                        ' When the user's signature file exists, SigFileRead builds the body from
                        ' it and the table text. Otherwise a bare HTML/BODY wrapper is used.
                        If FileExists(A_BO.gUSR.USRmailsig) Then
                            xBody = SigFileRead(A_BO.gUSR.USRmailsig, xText)
                        Else
                            xBody = "<HTML><BODY>" & xText & "</BODY></HTML>"
                        End If
                        Dim MailAttach As New ArrayList
                        ' The description is gCustOpt13, then "<unit> " when a unit number exists,
                        ' then the buyer names joined by "+". Unit W12 with buyers A and B gives
                        ' gCustOpt13 followed by "<W12> A+B".
                        Dim maildescr As String = gCustOpt13 & IIf(xMangel.MNGeinheitennr <> "", "<" & Trim(xMangel.MNGeinheitennr) & "> ", Nothing) & IIf(xMangel.[_ADsubeK2] <> "", xMangel.[_ADsubeK1] & "+" & xMangel.[_ADsubeK2], xMangel.[_ADsubeK1])
                        Dim xEmail As String = GBO.ADRESSE.GetF_ADemail(xMangel.MNGadnrWV)
                        ' Passes the project, the contractor address number and its e-mail from
                        ' GBO.ADRESSE, the description, the body, an empty attachment list, "MG:"
                        ' plus the defect id, and the unit number.
                        SendEmail(xMangel.MNGprojektnr, 0, 0L, xMangel.MNGadnrWV, xEmail, "", "", maildescr, xBody, MailAttach, "MG:" & xMangel.MNGid, "", "0", True, "", "0", "", "", "", xMangel.MNGeinheitennr, Nothing)

                    End If


                ' Follows Email Unternehmer with the EmailUnternehmerNachfrist template: linked
                ' documents are attached but no PDF, and only the suffix-2 fields are stamped.
                ' There is no in-code fallback; a missing template only shows a message.
                Case "Email Unternehmer Nachfrist"
                    If Me.lMNGprojektnr = 0 Then
                        MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Mängel bearbeiten")
                        Return
                    End If
                    If Me.UltraGrid1.ActiveRow Is Nothing Then
                        MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                        Return
                    End If

                    If EmailUnternehmerNachfrist <> "" Then
                        Dim xMangel As New MAENGEL
                        xMangel = mMAENGELListe.Get_MAENGEL(UltraGrid1.ActiveRow.ListIndex + 1)
                        Dim x1 As New Mangel_Kontakt(xMangel)
                        Try
                            Dim xguid As String = System.Guid.NewGuid().ToString()
                            Dim xMsgFile As New OutlookMSGreader(gDokPath & "\" & EmailUnternehmerNachfrist)
                            Dim xsubject As String = xMsgFile.Subject.Replace("&P", rPJ.PJname).Replace("&T", xMangel.MNGeinheitennr).Replace("&ID", xMangel.MNGid).Replace("&R", A_BO.LadeCodebezeichnung("RAUM", xMangel.MNGraum, "A"))
                            Using iMessage As New MsgKit.Email(New Sender(rPJ.PJpwaemail, String.Empty, MsgKit.Enums.AddressType.Smtp, MsgKit.Enums.MessageFormat.TextAndHtml), xsubject)
                                iMessage.IconIndex = MsgKit.Enums.MessageIconIndex.NewMail
                                iMessage.MessageEditorFormat = MsgKit.Enums.MessageEditorFormat.EDITOR_FORMAT_HTML
                                iMessage.Recipients.AddTo(x1.EmailWV, "")
                                iMessage.Subject = xsubject
                                iMessage.BodyHtml = xMsgFile.HtmlBody.Replace("&amp;ID", xMangel.MNGid).Replace("&amp;A", x1.aADu.aaAnrede).Replace("&amp;P", rPJ.PJname).Replace("&amp;F", CStr(DateAdd(DateInterval.Day, 21, Now.Date).ToShortDateString)).Replace("&amp;T", xMangel.MNGeinheitennr).Replace("&amp;K", x1.aAD.aaNameoA & " | " & x1.aAD.aaEmail & " | " & x1.aAD.aaTelefon1).Replace("&amp;B", xMangel.MNGbeschreibung.Replace(vbCrLf, "<br>")).Replace("&amp;R", A_BO.LadeCodebezeichnung("RAUM", xMangel.MNGraum, "A"))
                                ' The documents are loaded inside the Using, after the body is set
                                ' and before the save, so they are included in the saved file.
                                Dim x2 = New DOK_MNGListe
                                x2.Load_DOK_MNG_Liste("", "WHERE DMGmngid= " & xMangel.MNGid)
                                Dim iMaxRecords As Long = x2.Count_DOK_MNG
                                Dim iCounter As Long
                                For iCounter = 1 To iMaxRecords
                                    Dim DOKMNG As New DOK_MNG
                                    DOKMNG = x2.Get_DOK_MNG(iCounter)
                                    iMessage.Attachments.Add(xFilePath(gFilePath & DOKMNG._STfilename))
                                Next iCounter

                                iMessage.Save(gTempPath & "\" & xguid & ".msg")
                            End Using


                            Dim iprjbilling As String = ""
                            If Len(xMangel.MNGeinheitennr) = 0 Then
                                iprjbilling = xMangel.MNGprojektnr
                            End If
                            If Len(xMangel.MNGeinheitennr) > 0 Then
                                iprjbilling = xMangel.MNGprojektnr & ":" & xMangel.MNGeinheitennr
                            End If

                            Dim iRdoApplication As Object = CreateObject("Redemption.RDOsession")
                            Dim iRdoMessage As Object = iRdoApplication.GetMessageFromMsgFile(gTempPath & "\" & xguid & ".msg")
                            iRdoMessage.BillingInformation = gFirma & "|" & iprjbilling & "|0|MG:" & xMangel.MNGid & "|0||0"
                            iRdoMessage.Mileage = "0"
                            iRdoMessage.SaveAs(gTempPath & "\" & xguid & ".msg")
                            Marshal.ReleaseComObject(iRdoMessage)
                            Marshal.ReleaseComObject(iRdoApplication)
                            Process.Start(gTempPath & "\" & xguid & ".msg")

                            ' MNGfd2, MNGfu2 and MNGfr2 are overwritten on every send. MNGfr2
                            ' equals the &amp;F value in the body, today plus 21 days. The
                            ' suffix-7 fields are not touched here.
                            xMangel.MNGfd2 = Now.Date
                            xMangel.MNGfu2 = gWinUser
                            xMangel.MNGfr2 = DateAdd(DateInterval.Day, 21, Now.Date)
                            xMangel.Update_MAENGEL(xMangel)

                        Catch ex As Exception
                            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Email Unternehmer")
                            Return
                        End Try

                        ' Mirrors the customer notice after Email Unternehmer, with
                        ' EmailKundeNachfrist as template and the same gCustOpt37 switch between
                        ' SMTP and draft. As there, an SMTP error does not return, while a draft
                        ' error skips the reload.
                        If EmailKundeNachfrist <> "" Then
                            If MsgBox("Kunde über Nachfristsetzung informieren?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Mangel weitergeleitet") = MsgBoxResult.Yes Then
                                If gCustOpt37.Substring(2, 1) = "J" Then
                                    Try
                                        Using xMsgFile = New MsgReader.Outlook.Storage.Message(gDokPath & "\" & EmailKundeNachfrist, FileAccess.Read)

                                            If xMsgFile.BodyHtml Is Nothing Then
                                                MsgBox("Vorlage für Email ist nicht im HTML-Format", MsgBoxStyle.OkOnly, "Email Weiterleitung")
                                            End If
                                            Dim eMail As Net.Mail.MailMessage = New Net.Mail.MailMessage
                                            With eMail
                                                .From = New MailAddress(rPJ.PJpwaemail)
                                                .To.Add(New MailAddress(x1.EmailTo))
                                                If x1.EmailCc <> "" Then
                                                    .CC.Add(New MailAddress(x1.EmailCc))
                                                End If

                                                .Subject = xMsgFile.Subject.Replace("&P", rPJ.PJname).Replace("&T", xMangel.MNGeinheitennr).Replace("&ID", xMangel.MNGid).Replace("&R", A_BO.LadeCodebezeichnung("RAUM", xMangel.MNGraum, "A"))
                                                .Body = xMsgFile.BodyHtml.Replace("&amp;ID", xMangel.MNGid).Replace("&amp;A", x1.aAD.aaAnrede).Replace("&amp;P", rPJ.PJname).Replace("&amp;T", xMangel.MNGeinheitennr).Replace("&amp;B", xMangel.MNGbeschreibung.Replace(vbCrLf, "<br>")).Replace("&amp;R", A_BO.LadeCodebezeichnung("RAUM", xMangel.MNGraum, "A"))
                                                .IsBodyHtml = True
                                                For Each Attachment As MsgReader.Outlook.Storage.Attachment In xMsgFile.Attachments
                                                    Dim attachmentStream = New MemoryStream(Attachment.Data)
                                                    Dim attachment2 = New System.Net.Mail.Attachment(attachmentStream, Attachment.FileName.Substring(Attachment.FileName.LastIndexOf(".") + 1))

                                                    attachment2.ContentId = Attachment.ContentId
                                                    attachment2.ContentDisposition.FileName = Attachment.FileName
                                                    attachment2.ContentDisposition.Inline = True
                                                    .Attachments.Add(attachment2)
                                                Next
                                            End With

                                            Dim MyClient As New SmtpClient
                                            MyClient.Timeout = 50000
                                            MyClient.Host = Programmoptionen.PARPC4.x1.Split("|"c)(0)
                                            MyClient.Port = Programmoptionen.PARPC4.x1.Split("|"c)(1)
                                            MyClient.EnableSsl = IIf(Programmoptionen.PARPC4.x1.Split("|"c)(2) = "J", True, False)
                                            If Programmoptionen.PARPC4.x3 <> "" Then
                                                MyClient.Credentials = New Net.NetworkCredential(Programmoptionen.PARPC4.x3.Split("|"c)(1), Programmoptionen.PARPC4.x3.Split("|"c)(2))
                                            End If
                                            MyClient.Send(eMail)
                                        End Using

                                    Catch ex As Exception
                                        MsgBox(ex.ToString, MsgBoxStyle.Critical, "Email Kunde")

                                    End Try


                                Else
                                    Try
                                        Dim xguid As String = System.Guid.NewGuid().ToString()
                                        Dim xMsgFile As New OutlookMSGreader(gDokPath & "\" & EmailKundeNachfrist)
                                        Dim xsubject As String = xMsgFile.Subject.Replace("&P", rPJ.PJname).Replace("&T", xMangel.MNGeinheitennr).Replace("&ID", xMangel.MNGid).Replace("&R", A_BO.LadeCodebezeichnung("RAUM", xMangel.MNGraum, "A"))
                                        Using iMessage As New MsgKit.Email(New Sender(rPJ.PJpwaemail, String.Empty, MsgKit.Enums.AddressType.Smtp, MsgKit.Enums.MessageFormat.TextAndHtml), xsubject)
                                            iMessage.IconIndex = MsgKit.Enums.MessageIconIndex.NewMail
                                            iMessage.MessageEditorFormat = MsgKit.Enums.MessageEditorFormat.EDITOR_FORMAT_HTML
                                            iMessage.Recipients.AddTo(x1.EmailTo, "")
                                            If x1.EmailCc <> "" Then
                                                iMessage.Recipients.AddCc(x1.EmailCc, "")
                                            End If
                                            iMessage.Subject = xsubject
                                            iMessage.BodyHtml = xMsgFile.HtmlBody.Replace("&amp;ID", xMangel.MNGid).Replace("&amp;A", x1.aAD.aaAnrede).Replace("&amp;P", rPJ.PJname).Replace("&amp;F", CStr(DateAdd(DateInterval.Day, 21, Now.Date).ToShortDateString)).Replace("&amp;T", xMangel.MNGeinheitennr).Replace("&amp;B", xMangel.MNGbeschreibung.Replace(vbCrLf, "<br>")).Replace("&amp;R", A_BO.LadeCodebezeichnung("RAUM", xMangel.MNGraum, "A"))
                                            iMessage.Save(gTempPath & "\" & xguid & ".msg")
                                        End Using

                                        Dim iRdoApplication As Object = CreateObject("Redemption.RDOsession")
                                        Dim iRdoMessage As Object = iRdoApplication.GetMessageFromMsgFile(gTempPath & "\" & xguid & ".msg")


                                        iRdoMessage.BillingInformation = "*Pelvetor*"
                                        iRdoMessage.Mileage = "0"
                                        iRdoMessage.SaveAs(gTempPath & "\" & xguid & ".msg")
                                        Marshal.ReleaseComObject(iRdoMessage)
                                        Marshal.ReleaseComObject(iRdoApplication)
                                        Process.Start(gTempPath & "\" & xguid & ".msg")

                                    Catch ex As Exception
                                        MsgBox(ex.ToString, MsgBoxStyle.Critical, "Email Kunde")
                                        Return
                                    End Try
                                End If
                            End If
                        End If
                        Maengel_LST_MNGprojektnr_show(lMNGprojektnr, txtLIEF.Text)
                    Else
                        MsgBox("Keine Mailvorlage unter VORLAGEN / MN2 definiert.", MsgBoxStyle.Information, "Email Unternehmer Nachfrist")
                        Return
                    End If

                Case "Bearbeiten"
                    If Me.lMNGprojektnr = 0 Then
                        MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Mängel bearbeiten")
                        Return
                    End If
                    ' When nothing is selected but a row is active, the active row becomes the
                    ' selection, so the loop sees at least that row.
                    If UltraGrid1.Selected.Rows.Count = 0 And (Not UltraGrid1.ActiveRow Is Nothing) Then UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)

                    ' The first selected defect's MNGadnrWV, MNGadnrEH, MNGadnr and trade key
                    ' (MNGgewgruppe & MNGgewerknr) become the references. xGewerk stays True only
                    ' while each row matches both contractor and trade key. For example, two rows
                    ' with contractor 10 and keys "A1" and "A2" turn it False.
                    Dim xMangel As New MAENGEL
                    Dim aAdNr As Long = -1
                    Dim aAdNrEH As Long = -1
                    Dim aAdNrWE As Long = -1
                    Dim aktCTP As String = ""
                    Dim xAnz As Long = 0
                    Dim xGewerk As Boolean = True
                    Dim xUnternehmer As Boolean = True
                    For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Selected.Rows
                        xMangel = mMAENGELListe.Get_MAENGEL(row.ListIndex + 1)
                        If aAdNr = -1 Then
                            aAdNr = xMangel.MNGadnrWV
                        End If
                        If aAdNrEH = -1 Then
                            aAdNrEH = xMangel.MNGadnrEH
                        End If
                        If aAdNrWE = -1 Then
                            aAdNrWE = xMangel.MNGadnr
                        End If

                        ' An empty trade key in the first row leaves aktCTP empty, so the next
                        ' row's key becomes the reference instead.
                        If aktCTP = "" Then
                            aktCTP = xMangel.MNGgewgruppe & xMangel.MNGgewerknr
                        End If
                        If aAdNr <> xMangel.MNGadnrWV Or aktCTP <> xMangel.MNGgewgruppe & xMangel.MNGgewerknr Then
                            xGewerk = False
                        End If
                        ' xUnternehmer turns False when a later row differs in MNGadnrEH or
                        ' MNGadnr. Each check runs only while its reference is above 0, so a first
                        ' row with 0 disables that comparison.
                        If aAdNrEH > 0 Then
                            If aAdNrEH <> xMangel.MNGadnrEH Then
                                xUnternehmer = False
                            End If
                        End If
                        If aAdNrWE > 0 Then
                            If aAdNrWE <> xMangel.MNGadnr Then
                                xUnternehmer = False
                            End If
                        End If

                        xAnz = xAnz + 1
                    Next row
                    ' xAnz is 0 only when there is neither a selection nor an active row.
                    If xAnz = 0 Then
                        MsgBox("Mindestens 1 Mangel muss ausgewählt werden", , "Dokumente generieren")
                    Else
                        ' A nonzero MNGadnr from the first row replaces the MNGadnrEH reference
                        ' that is passed on. EH 5 with MNGadnr 8 passes 8; MNGadnr 0 keeps 5.
                        If aAdNrWE <> 0 Then
                            aAdNrEH = aAdNrWE
                        End If
                        gMousePosX = System.Windows.Forms.Control.MousePosition.X
                        gMousePosY = System.Windows.Forms.Control.MousePosition.Y
                        Dim xAktionen As New DOKMG_select_show(lMNGprojektnr, xGewerk, xUnternehmer, aAdNr, aAdNrEH)
                        ' The dialog's outcome is read from the global gCmdRC, and only "ok"
                        ' continues. An action starting with "*" goes to Maengelupdate with date,
                        ' status and GF number. Any other action goes to Maengelschreiben with
                        ' CTP, date, deadline, status and xEmail.
                        If gCmdRC = "ok" Then
                            If xAktionen.xAktion.StartsWith("*") Then
                                Call Maengelupdate(aAdNr, aAdNrEH, xAktionen.xAktion, xAktionen.xDatum, xAktionen.xStatus, xAktionen.xGFnummer)
                            Else
                                Call Maengelschreiben(aAdNr, aAdNrEH, xAktionen.xCTP, xAktionen.xDatum, xAktionen.xFrist, xAktionen.xStatus, xAktionen.xEmail)
                            End If
                        End If
                    End If

                Case "Wiedervorlage"
                    If Me.UltraGrid1.ActiveRow Is Nothing Then
                        MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                        Return
                    End If
                    Dim xMangel As New MAENGEL
                    xMangel = mMAENGELListe.Get_MAENGEL(UltraGrid1.ActiveRow.ListIndex + 1)

                    ' Opens WIEDERVORLAGE_DTL modally in a FormWindow, prefilled with type "M",
                    ' the Windows user, today, and the defect's description, id, project, unit and
                    ' contractor address. The defect object itself is also passed. The window is
                    ' disposed after the dialog closes.
                    Dim frm_args As New WIEDERVORLAGE_Args(Nothing)
                    Dim frm As New FormWindow
                    Dim delg As New WIEDERVORLAGE_DTL
                    delg.WIEDERVORLAGE_DTL_show("", frm_args, "M", gWinUser, Today, "", xMangel.MNGbeschreibung, 0, xMangel.MNGid, xMangel.MNGprojektnr, xMangel.MNGeinheitennr, xMangel.MNGadnrWV, 0, xMangel)
                    frm.Controls.Add(delg)
                    frm.Text = "   Wiedervorlage"
                    frm.ShowDialog()
                    frm.Dispose()
            End Select

            If e.Tool.Key.StartsWith("G:") Then
                ' "G:X" is a no-op key and leaves before any check.
                If e.Tool.Key = "G:X" Then Exit Sub
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Return
                End If
                ' The same selection fallback as in Bearbeiten: the active row is used when
                ' nothing is selected.
                If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
                ' One new id from GetNewRecordID("GF") is shared by a GFALL_MG link for each
                ' selected defect and by the GFALL header. Three selected defects give three links
                ' and one header.
                Dim vGFnummer As Long = A_BO.GetNewRecordID("GF")
                For Each row As UltraGridRow In UltraGrid1.Selected.Rows
                    Dim xMangel As New MAENGEL
                    xMangel = mMAENGELListe.Get_MAENGEL(row.ListIndex + 1)
                    Dim GFMw As New GFALL_MG
                    GFMw.GFMgfnummer = vGFnummer
                    GFMw.GFMart = ""
                    GFMw.GFMmangelid = xMangel.MNGid
                    GFMw.Insert_GFALL_MG(GFMw)
                Next row
                ' The header takes project, unit and defect id from the active row only, even when
                ' several rows are selected.
                Dim xMangel1 As New MAENGEL
                xMangel1 = mMAENGELListe.Get_MAENGEL(UltraGrid1.ActiveRow.ListIndex + 1)

                Dim GF As New GFALL
                GF.GFgfnummer = vGFnummer
                ' Category, template number and label come from the clicked tool's Tag,
                ' AccessibleName and Caption. Status, link and sort order are fixed to "PGM",
                ' "MNG" and "0", and GFvbez copies the label.
                GF.GFkategorie = e.Tool.SharedProps.Tag
                GF.GFgfvorlagenr = e.Tool.SharedProps.AccessibleName
                GF.GFbezeichnung = e.Tool.SharedProps.Caption
                GF.GFprojektnr = xMangel1.MNGprojektnr
                GF.GFeinheitennr = xMangel1.MNGeinheitennr
                GF.GFmangelId = xMangel1.MNGid
                GF.GFsortierung = "0"
                GF.GFstatus = "PGM"
                GF.GFlink = "MNG"
                GF.GFvbez = GF.GFbezeichnung
                GF.Insert_GFALL(GF)
                ' Re-reads the header after the insert so the detail dialog gets the stored
                ' record.
                GF = GF.Read_GFALL(vGFnummer)
                Dim frm_args As New GFALL_Args(GF)
                Dim frm As New FormWindow
                Dim delg As New GFALL_DTL
                delg.GFALL_DTL_show("", frm_args, True)
                frm.Controls.Add(delg)
                frm.Text = "   Neuanlage"
                frm.ShowDialog()
                frm.Dispose()
                ' When the dialog ends with gCmdRC "exit", the new id is passed to
                ' Geschäftsfall_löschen.
                If gCmdRC = "exit" Then
                    Call A_BO.Geschäftsfall_löschen(vGFnummer, 0)
                End If
                ' A document path left in delg.GFdokument is opened for viewing, with a wait
                ' cursor in the meantime. This check also runs after "exit".
                If delg.GFdokument <> "" Then
                    Me.Cursor = Cursors.WaitCursor
                    Call VELLENIA.syFunktionen.P_OpenFile(delg.GFdokument, "VIEW")
                    Me.Cursor = Cursors.Default
                End If
            End If
        Catch ex As Exception
            ' Any exception not caught inside a branch is shown here with its full text, and the
            ' handler ends.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ToolBar")
            Return
        End Try

    End Sub

End Class
