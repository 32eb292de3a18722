' Outlook event handlers that copy calendar appointments and tasks into Pelvetor database records,
' keyed by the pipe-separated BillingInformation of each item. A new appointment marked
' "tgid|address|0" gets a new GF case with an optional address link and an edit dialog. Its
' BillingInformation is then rewritten to the two-part form "tgid|caseid", which the appointment
' change handler recognises. Changed appointments and tasks with two-part markers update the
' linked case or WIEDERVORLAGE record. Each handler calls SwitchPelvetorDB with the first part
' before any GBO call and reaches ClosePelvetorDB at its label; Item is late-bound, so Option
' Strict Off is required.
Imports System
Imports Extensibility
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.Outlook

Imports System.Windows.Forms


Partial Public Class Connect
    Implements IDTExtensibility2

    ''' <summary>
    ''' Creates a new GF case from a freshly added appointment, but only when its BillingInformation
    ''' has exactly three parts and the third is zero. For example, "3|1500|0" gives tgid 3 and
    ''' address 1500, while "3|1500|1" or the already converted "3|42" returns at once.
    ''' </summary>
    Private Sub CalItems_ItemAdd(ByVal Item As Object) Handles CalItems.ItemAdd
        Dim sep() As String
        Dim FirstAdKey As String
        System.Diagnostics.Trace.WriteLine("CalItems_ItemAdd")
        ' ERRflag is shared state; while it is set, new appointments are ignored entirely.
        If ERRflag = True Then Exit Sub

        Dim tgid, GFgfnr, tgv As Long
        Dim tgbez As String
        Dim gfid As Long
        Try
            ' A late-bound call on a missing BillingInformation throws here, so sep stays Nothing
            ' and the next check returns.
            sep = Item.BillingInformation.Split("|")
        Catch ex As Exception
            System.Diagnostics.Trace.WriteLine(ex.ToString)
        End Try
        ' These early exits happen before any database switch, so they skip CLEANUP and
        ' ClosePelvetorDB.
        If sep Is Nothing Then Exit Sub
        If sep.Length <> 3 Then Exit Sub

        ' The parts are converted to Long; an entry with a part that is not numeric is skipped.
        Try
            tgid = sep(0)
            GFgfnr = sep(1)
            tgv = sep(2)
        Catch ex As Exception
            System.Diagnostics.Trace.WriteLine(ex.ToString)
            Exit Sub
        End Try

        ' A Long in a Boolean test counts any nonzero value as True, so only a third part of 0
        ' continues.
        If tgv Then Exit Sub

        PrintLog("-------", "--------------------------------------------------------")
        PrintLog("Termin ", Now.ToShortTimeString & " | " & Now.ToShortDateString)
        PrintLog("Termin", "Pelvetor: " & Item.BillingInformation & " - neu")

        Try
            Dim gtmpblock As GBO.GFALL
            Try
                If SwitchPelvetorDB(tgid) = False Then
                    PrintLog("Termin", "-- Exit: DB-Switch failed")
                    GoTo CLEANUP
                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: DB connect ...")
                PrintLog("Termin", "* Except on DB-Switch - " & ex.ToString)
                GoTo CLEANUP
            End Try

            ' The record ID is reserved before the insert, so every later failure path can delete
            ' the case by gfid.
            gfid = GBO.A_BO.GetNewRecordID("GF")
            gtmpblock = New GBO.GFALL ' declaraion of tmp-Betriebselement
            Try
                gtmpblock.GFgfnummer = gfid
                ' The template number, type text and zero or empty defaults mark a case created
                ' from an appointment; the dialog below can overwrite most of them.
                gtmpblock.GFgfvorlagenr = -4
                gtmpblock.GFvbez = "Termin"
                ' Left cuts the subject at 100 characters before LTrim strips leading spaces. A
                ' subject of "  Meeting" is stored as "Meeting".
                gtmpblock.GFbezeichnung = LTrim(Left(Item.Subject, 100))
                gtmpblock.GFbemerkung = Extract_Bodytext(Item)
                gtmpblock.GFprojektnr = 0
                gtmpblock.GFeinheitennr = ""
                gtmpblock.GFkategorie = "0"
                gtmpblock.GFklasse = "0"
                gtmpblock.GFmangelId = 0
                gtmpblock.GFdatum = Item.Start
                gtmpblock.GFsortierung = "0"
                gtmpblock.GFfiletype = ""
                If gtmpblock.Insert_GFALL(gtmpblock) = False Then
                    PrintLog("Termin", "* Error bei Insert_GFALL")
                    GoTo CLEANUP
                Else
                    PrintLog("Termin", "GFall " & gtmpblock.GFgfnummer & " | " & gtmpblock.GFbezeichnung)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL ...")
                PrintLog("Termin", "* Except on Writing GFALL - " & ex.ToString)
                ' If an exception is thrown after the ID was reserved, the partly written case is
                ' removed so no orphan remains.
                GBO.A_BO.Geschäftsfall_löschen(gfid, 0)
                GoTo CLEANUP
            End Try


            Try
                Dim gtmpVTL As New GBO.GFALL_VTL   ' declaraion of tmp-Betriebselement
                gtmpVTL.GFVgfnummer = gfid
                gtmpVTL.GFVadnr = GFgfnr
                ' The address link is written only for a nonzero address number; with 0 no link is
                ' made and FirstAdKey stays Nothing.
                If gtmpVTL.GFVadnr Then
                    ' The link's sort key is read from the address record, and FirstAdKey passes
                    ' it on to the dialog.
                    gtmpVTL.GFVsort = GBO.ADRESSE.GetF_ADsube(gtmpVTL.GFVadnr, False)
                    gtmpVTL.GFVzuskennz = "P"
                    gtmpVTL.GFVkopie = False  ' -> zu kopieren
                    If gtmpVTL.Insert_GFALL_VTL_nocheck(gtmpVTL) = False Then
                        PrintLog("Termin", "* Error bei Insert_GFALL_VTL")
                        ' A failed link insert removes the whole case, so a case never remains
                        ' half linked.
                        GBO.A_BO.Geschäftsfall_löschen(gfid, 0)
                        GoTo CLEANUP
                    Else
                        FirstAdKey = gtmpVTL.GFVsort
                    End If

                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL_VTL ...")
                PrintLog("Termin", "* Except on Writing GFALL_VTL - " & ex.ToString)
                GBO.A_BO.Geschäftsfall_löschen(gfid, 0)
                GoTo CLEANUP
            End Try


            ' Show GBO-Geschäftsfall for more editing
            Try
                Dim c As ValneRex.GFALL_DTL_show

                ' The dialog gets the values just inserted, so the user starts from what was
                ' stored.
                c = New ValneRex.GFALL_DTL_show(26, CStr(gtmpblock.GFgfnummer), gtmpblock.GFbezeichnung, gtmpblock.GFbemerkung, gtmpblock.GFdatum, gtmpblock.GFprojektnr, gtmpblock.GFkategorie, DirectCast(CObj(Move2Folder), String), True, FirstAdKey)

                ' When gCmdRC reads "exit", the dialog's values are thrown away and the case stays
                ' as inserted.
                If VELLENIA.syKonstanten.gCmdRC = "exit" Then
                    c = Nothing
                Else
                    ' The case is read back from the database, and the dialog's fields are copied
                    ' onto that fresh copy before Update_GFALL.
                    gtmpblock = gtmpblock.Read_GFALL(gfid)
                    gtmpblock.GFbezeichnung = c.GFXbezeichnung
                    gtmpblock.GFbemerkung = c.GFXbemerkung
                    gtmpblock.GFdatum = c.GFXdatum
                    gtmpblock.GFsortierung = "0"
                    gtmpblock.GFprojektnr = c.GFXprojektnr
                    gtmpblock.GFeinheitennr = c.GFXeinheitennr
                    gtmpblock.GFkategorie = c.GFXkategorie
                    gtmpblock.GFklasse = c.GFXklasse
                    gtmpblock.GFmangelId = c.GFXmangelid
                    gtmpblock.GFmvertragsnr = c.GFXmvertragsnr
                    gtmpblock.GFvertraulich = c.GFXvertraulich

                    gtmpblock.Update_GFALL(gtmpblock)
                    c = Nothing
                End If

            Catch ex As Exception
                ' Errors here are only reported. The case is kept and the appointment is still
                ' re-marked below.
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Update GFALL ...")
                PrintLog("Termin", "* Except on Update GFALL - " & ex.ToString)
            End Try
            ' The appointment is re-marked with the two-part "tgid|gfid" form. ItemAdd needs three
            ' parts, so it ignores this item from now on. CalItems_ItemChg needs exactly two, so
            ' it handles later edits of the item.
            Item.Subject = Item.Subject & " "
            Item.BillingInformation = CStr(tgid) & "|" & CStr(gfid)
            Item.Save()

            gtmpblock = Nothing

        Catch ex As Exception
            ' The outer Catch logs and deletes a created case; CLEANUP still runs.
            PrintLog("Termin", "Pelvetor: FAILED - " & ex.ToString)
            ' gfid is 0 only if the exception came before GetNewRecordID returned, and then there
            ' is nothing to delete.
            If gfid <> 0 Then GBO.A_BO.Geschäftsfall_löschen(gfid, 0)
        End Try

' Reached by every GoTo and by normal fall-through after the outer Try, so the database is closed
' once a switch was attempted.
CLEANUP:
        ClosePelvetorDB("Termin")
        PrintLog("Termin", "Ende")

    End Sub

    ''' <summary>
    ''' Keeps an existing case in step with an edited appointment: the subject, body and start time
    ''' overwrite the case's title, remark and date. A marker like "3|42" updates case 42 in
    ''' database 3.
    ''' </summary>
    Private Sub CalItems_ItemChg(ByVal Item As Object) Handles CalItems.ItemChange
        Dim sep() As String
        System.Diagnostics.Trace.WriteLine("CalItems_ItemChg")
        Dim tgid, GFgfnr As Long
        Dim tgbez As String
        Try
            sep = Item.BillingInformation.Split("|")
        Catch ex As Exception
            System.Diagnostics.Trace.WriteLine(ex.ToString)
        End Try
        If sep Is Nothing Then Exit Sub
        ' Three-part markers of unconverted appointments are ignored here; only the form written
        ' by ItemAdd is accepted.
        If sep.Length <> 2 Then Exit Sub

        Try
            tgid = sep(0)
            GFgfnr = sep(1)
        Catch ex As Exception
            System.Diagnostics.Trace.WriteLine(ex.ToString)
            Exit Sub
        End Try
        ' Case number 0 means no case is linked.
        If GFgfnr = 0 Then Exit Sub

        PrintLog("-------", "--------------------------------------------------------")
        PrintLog("Termin ", Now.ToShortTimeString & " | " & Now.ToShortDateString)
        PrintLog("Termin ", "Pelvetor: " & Item.BillingInformation & " - ändern")

        Try
            Try
                If SwitchPelvetorDB(tgid) = False Then
                    PrintLog("Termin", "-- Exit: DB-Switch failed")
                    GoTo Exit_Sub
                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: DB connect ...")
                PrintLog("Termin", "* Except on DB-Switch - " & ex.ToString)
                GoTo Exit_Sub

            End Try
            Try
                Trace.WriteLine("GFALL-Update: " & GFgfnr)
                Dim tmpGF As New GBO.GFALL
                ' Read_GFALL returns Nothing when the case is missing, and then nothing is written
                ' and the handler ends normally.
                tmpGF = tmpGF.Read_GFALL(GFgfnr)
                If Not tmpGF Is Nothing Then
                    ' Uses the same 100-character cut and leading-space trim as ItemAdd, so both
                    ' handlers store titles the same way.
                    tmpGF.GFbezeichnung = LTrim(Left(Item.Subject, 100))
                    tmpGF.GFbemerkung = Extract_Bodytext(Item)
                    tmpGF.GFdatum = Item.start

                    If tmpGF.Update_GFALL(tmpGF) = False Then
                        PrintLog("Termin", "* Error bei Insert_GFALL")
                        GoTo Exit_Sub
                    Else
                        PrintLog("Termin", "GFall " & tmpGF.GFgfnummer & " | " & tmpGF.GFbezeichnung)
                    End If
                End If

            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL ...")
                PrintLog("Termin", "* Except on Writing GFALL - " & ex.ToString)
                GoTo Exit_Sub
            End Try

        Catch ex As Exception
            PrintLog("Termin", "Pelvetor: FAILED")
        End Try

' Shared exit for both the success and the failure paths. It closes the database the handler
' switched to.
Exit_Sub:
        ClosePelvetorDB("Termin")

        PrintLog("Termin", "Ende")


    End Sub

    ''' <summary>
    ''' Writes a changed task back to its WIEDERVORLAGE record. The marker is "tgid|wvid", and wvid
    ''' 0 means no record is linked.
    ''' </summary>
    Private Sub TaskItems_ItemChange(ByVal Item As Object) Handles TaskItems.ItemChange
        Dim sep() As String
        System.Diagnostics.Trace.WriteLine("TaskItems_ItemChg")

        If ERRflag = True Then Exit Sub
        Dim tgid, wvid As Long
        Try
            sep = Item.BillingInformation.Split("|")
        Catch ex As Exception
            System.Diagnostics.Trace.WriteLine(ex.ToString)
        End Try
        If sep Is Nothing Then Exit Sub
        If sep.Length <> 2 Then Exit Sub

        Try
            tgid = sep(0)
            wvid = sep(1)
        Catch ex As Exception
            System.Diagnostics.Trace.WriteLine(ex.ToString)
            Exit Sub
        End Try
        If wvid = 0 Then Exit Sub

        PrintLog("-------", "--------------------------------------------------------")
        PrintLog("Aufgabe", Now.ToShortTimeString & " | " & Now.ToShortDateString)
        PrintLog("Aufgabe", "Pelvetor: " & Item.BillingInformation & " - ändern")

        Try
            Try
                If SwitchPelvetorDB(tgid) = False Then
                    PrintLog("Aufgabe", "-- Exit: DB-Switch failed")
                    GoTo CLEANUP
                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: DB connect ...")
                PrintLog("Aufgabe", "* Except on DB-Switch - " & ex.ToString)
                GoTo CLEANUP
            End Try

            Try
                Dim tmpBo As New GBO.WIEDERVORLAGE    ' kopie tmp-objekt für Abgleich
                ' Looks up the record by wvid first. If none is found, it falls back below to a
                ' lookup by the task's Outlook EntryID.
                tmpBo = tmpBo.Read_WIEDERVORLAGE(wvid)
                If Not tmpBo Is Nothing Then
                    ' Both branches set the same fields: the synch mark "*", due date, completion,
                    ' EntryID, subject and body.
                    tmpBo.TMNsynch = "*"
                    tmpBo.TMNdatum = Item.DueDate
                    tmpBo.TMNerledigt = Item.Complete
                    tmpBo.TMNentryid = Item.EntryID
                    tmpBo.TMNsubject = Item.Subject
                    tmpBo.TMNtext = Item.Body

                    Trace.WriteLine("EntryId=" & Item.EntryID)
                    Trace.WriteLine("Subject=" & Item.Subject)
                    Trace.WriteLine("Body=" & Item.Body)


                    If tmpBo.Update_WIEDERVORLAGE_OL(tmpBo) = False Then
                        PrintLog("Aufgabe", "* Error bei Update_Wiedervorlage")
                        GoTo CLEANUP
                    End If
                Else
                    tmpBo = New GBO.WIEDERVORLAGE    ' kopie tmp-objekt für Abgleich
                    ' This fallback finds a record whose stored entry ID matches the task. If
                    ' neither lookup finds one, nothing is written.
                    tmpBo = tmpBo.Read_WIEDERVORLAGE(Item.EntryID)
                    If Not tmpBo Is Nothing Then
                        tmpBo.TMNsynch = "*"
                        tmpBo.TMNdatum = Item.DueDate
                        tmpBo.TMNerledigt = Item.Complete
                        tmpBo.TMNentryid = Item.EntryID
                        tmpBo.TMNsubject = Item.Subject
                        tmpBo.TMNtext = Item.Body

                        Trace.WriteLine("EntryId=" & Item.EntryID)
                        Trace.WriteLine("Subject=" & Item.Subject)
                        Trace.WriteLine("Body=" & Item.Body)


                        If tmpBo.Update_WIEDERVORLAGE_OL(tmpBo) = False Then
                            PrintLog("Aufgabe", "* Error bei Update_Wiedervorlage")
                            GoTo CLEANUP
                        End If
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write WIEDERVORLAGE...")
                PrintLog("Aufgabe", "* Except on Writing WIEDERVORLAGE- " & ex.ToString)
                GoTo CLEANUP
            End Try

        Catch ex As Exception
            PrintLog("Aufgabe", "Pelvetor: FAILED")
        End Try

' Every path after the early exits comes here, including the GoTo jumps from inside the nested Try
' blocks.
CLEANUP:
        ClosePelvetorDB("Aufgabe")
        PrintLog("Aufgabe", "Ende")

    End Sub


End Class
