' Outlook add-in event handlers that copy calendar and task items into Pelvetor database records,
' linked through the pipe-separated reference each item carries in BillingInformation. A new
' appointment tagged "Mdb|Aak|Gfn" with Gfn zero becomes a GFALL record with an attached address
' entry. The record is then shown in a detail dialog, and the item's reference is rewritten to the
' two-field form "Mdb|GFNr". Later changes to appointments in that two-field form update the
' linked GFALL record, and changes to tasks tagged "Mdb|Wnr" update a WIEDERVORLAGE record. Each
' handler first switches to the database numbered Mdb and calls ClosePelvetorDB at its end label.
Imports VELLENIA.syKonstanten
Imports GBO
Imports Microsoft.Office.Interop
Imports Microsoft.VisualStudio.Tools.Applications.Runtime
Imports Microsoft.Office.Tools
Imports Microsoft.Office.Tools.Common
Imports Microsoft.Office.Tools.Outlook
Imports System.Windows.Forms
Imports ValneRex

<Global.Microsoft.VisualStudio.Tools.Applications.Runtime.StartupObject(0)>
<Global.System.Security.Permissions.PermissionSet(Global.System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")>
Partial Public NotInheritable Class PelvetorAddIn
    Inherits Global.Microsoft.Office.Tools.Outlook.OutlookAddInBase

    ''' <summary>
    ''' Handles items added to the calendar folder. Only a three-field reference with Gfn zero gets
    ''' through, and that item becomes a new GFALL record.
    ''' </summary>
    Private Sub CalItems_ItemAdd(Item As Object) Handles CalItems.ItemAdd 'Termin
        Trace.WriteLine("CalItems_ItemAdd")

        ' When ERRflag is set, the handler stops before it logs anything or touches a database.
        If ERRflag = True Then Exit Sub 'ERROR in DB

        'Aufbereitung
        Dim PelvetorRef() As String
        ' Item is late-bound, so a missing BillingInformation property or a Nothing value throws
        ' here. The exception is only traced, PelvetorRef stays Nothing, and the check below then
        ' exits.
        Try
            PelvetorRef = Item.BillingInformation.Split("|")
        Catch ex As Exception
            Trace.WriteLine(ex.ToString)
        End Try
        'Konsistenz - CalItem
        If PelvetorRef Is Nothing Then Exit Sub 'nicht aus Pelvetor
        ' Only a three-field reference "Mdb|Aak|Gfn" counts as a new entry from Pelvetor. Any
        ' other field count, or a missing or unreadable BillingInformation, leaves the item
        ' untouched.
        If PelvetorRef.Length <> 3 Then Exit Sub 'nicht aus Pelvetor
        ' Each field must be numeric. The implicit String-to-Long conversion throws otherwise,
        ' and such an item is left untouched.
        Dim Mdb As Long, Aak As Long, Gfn As Long
        Try
            Mdb = PelvetorRef(0)
            Aak = PelvetorRef(1)
            Gfn = PelvetorRef(2)
        Catch ex As Exception
            Trace.WriteLine(ex.ToString)
            Exit Sub 'nicht aus Pelvetor
        End Try
        ' A reference like "3|17|0" passes. "3|17|5" already names a record and is skipped.
        If Gfn <> 0 Then Exit Sub 'schon geändert

        'START - CalItem
        '---------------
        PrintLog("-------", "--------------------------------------------------------")
        PrintLog("Termin ", Now.ToShortTimeString & " | " & Now.ToShortDateString)
        PrintLog("Termin", "Pelvetor: " & Item.BillingInformation & " - neu")

        Dim FolderPath As String
        Dim GFNr As Long
        Try 'Pelvetor-Fall
            'Get Pelvetor-DB
            Try
                ' If the switch fails or throws, control jumps to EndOfAdd before any record
                ' number is drawn, so nothing needs to be deleted.
                If SwitchPelvetorDB(Mdb) = False Then
                    PrintLog("Termin", "-- Exit: DB-Switch failed")
                    GoTo EndOfAdd
                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: DB connect ...")
                PrintLog("Termin", "* Except on DB-Switch - " & ex.ToString)
                GoTo EndOfAdd
            End Try
            'Write Termin -> GF
            GFNr = A_BO.GetNewRecordID("GF")
            ' The record number is reserved before the object is filled. Every later failure path
            ' deletes the record under GFNr.
            Dim GF As GBO.GFALL
            GF = New GBO.GFALL
            Try
                'GFall
                GF.GFgfnummer = GFNr
                GF.GFgfvorlagenr = -4
                GF.GFvbez = "Termin"
                ' Leading spaces are removed and the subject is cut to at most 100 characters.
                ' Shorter subjects pass through whole.
                GF.GFbezeichnung = LTrim(Left(Item.Subject, 100))
                GF.GFbemerkung = Extract_Bodytext(Item)
                GF.GFprojektnr = 0
                GF.GFeinheitennr = ""
                GF.GFkategorie = "0"
                GF.GFklasse = "0"
                GF.GFmangelId = 0
                GF.GFdatum = Item.Start
                GF.GFsortierung = "0"
                GF.GFfiletype = ""

                ' A False result from the insert jumps to the end without deleting GFNr. Only an
                ' exception in this block removes the record.
                If GF.Insert_GFALL(GF) = False Then
                    PrintLog("Termin", "* Error bei Insert_GFALL")
                    GoTo EndOfAdd
                End If
                PrintLog("Termin", "GFall " & GF.GFgfnummer & " | " & GF.GFbezeichnung)
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL ...")
                PrintLog("Termin", "* Except on Writing GFALL - " & ex.ToString)
                A_BO.Geschäftsfall_löschen(GFNr, 0)
                GoTo EndOfAdd
            End Try 'write GFALL
            Try 'GFAll_vtl - Hauptadressat anhängen
                Dim GFvtl As New GFALL_VTL
                GFvtl.GFVgfnummer = GFNr
                GFvtl.GFVadnr = Aak
                ' When Aak is zero, no address entry is written and FolderPath stays Nothing when
                ' it is passed to the dialog.
                If GFvtl.GFVadnr <> 0 Then
                    ' GFVsort is taken from the address, and the same value becomes FolderPath for
                    ' the dialog below.
                    GFvtl.GFVsort = ADRESSE.GetF_ADsube(GFvtl.GFVadnr, False)
                    GFvtl.GFVzuskennz = "P"
                    GFvtl.GFVkopie = 0
                    If GFvtl.Insert_GFALL_VTL_nocheck(GFvtl) = False Then
                        PrintLog("Termin", "* Error bei Insert_GFALL_VTL")
                        A_BO.Geschäftsfall_löschen(GFNr, 0)
                        GoTo EndOfAdd
                    End If
                    FolderPath = GFvtl.GFVsort
                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL_VTL ...")
                PrintLog("Termin", "* Except on Writing GFALL_VTL - " & ex.ToString)
                A_BO.Geschäftsfall_löschen(GFNr, 0)
                GoTo EndOfAdd
            End Try
            Try 'GF-Dialog
                Dim DIA As GFALL_DTL_show
                ' The dialog runs in its constructor. Its outcome is read afterwards from gCmdRC
                ' and from the DIA fields.
                DIA = New GFALL_DTL_show(26, GF.GFgfnummer, GF.GFbezeichnung, GF.GFbemerkung, GF.GFdatum, GF.GFprojektnr, GF.GFkategorie, Move2Folder, True, FolderPath)
                ' On "exit", the record stays as it was inserted, and the item is still marked and
                ' re-referenced below.
                If gCmdRC = "exit" Then
                    DIA = Nothing 'lösche nicht
                Else
                    'Update DB
                    GF = GF.Read_GFALL(GFNr)
                    GF.GFbezeichnung = DIA.GFXbezeichnung
                    GF.GFbemerkung = DIA.GFXbemerkung
                    GF.GFdatum = DIA.GFXdatum
                    GF.GFsortierung = "0"
                    GF.GFprojektnr = DIA.GFXprojektnr
                    GF.GFeinheitennr = DIA.GFXeinheitennr
                    GF.GFkategorie = DIA.GFXkategorie
                    GF.GFklasse = DIA.GFXklasse
                    GF.GFmangelId = DIA.GFXmangelid
                    GF.GFmvertragsnr = DIA.GFXmvertragsnr
                    GF.GFvertraulich = DIA.GFXvertraulich
                    ' A failed update is only logged. The item is still marked and its reference
                    ' is still rewritten.
                    If GF.Update_GFALL(GF) = False Then
                        PrintLog("Termin", "* Error bei Update_GFALL")
                    End If
                    DIA = Nothing
                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: Update GFALL ...")
                PrintLog("Termin", "* Except on Update GFALL - " & ex.ToString)
            End Try

            ' A trailing space is appended each time an item passes through here, whatever
            ' happened in the dialog.
            Item.Subject = Item.Subject & " " 'immer markieren
            'UPDATE CAL-Item: BillingInformation=GFnr
            Item.BillingInformation = Mdb & "|" & GFNr
            ' Before saving, BillingInformation is turned from three fields into two, e.g.
            ' "3|17|0" becomes "3|842". From then on, CalItems_ItemAdd rejects it and
            ' CalItems_ItemChg accepts it. Saving can in turn raise CalItems_ItemChg for this
            ' item.
            Item.Save()

            GF = Nothing
        Catch ex As Exception
            PrintLog("Termin", "Pelvetor: FAILED - " & ex.ToString)
            ' GFNr is still zero if the failure came before GetNewRecordID, so no record is
            ' deleted in that case.
            If GFNr <> 0 Then A_BO.Geschäftsfall_löschen(GFNr, 0)
        End Try

' Every exit after the DB switch attempt lands here, including a failed switch, so ClosePelvetorDB
' runs once per processed item. Exits above the log header never open the DB and skip this.
EndOfAdd:
        ClosePelvetorDB("Termin")
        PrintLog("Termin", "Ende")
    End Sub 'Termin - neu
    ''' <summary>
    ''' Handles changes to calendar items that already carry the two-field "Mdb|Gfn" reference
    ''' written by CalItems_ItemAdd, and copies subject, body and start into that GFALL record.
    ''' </summary>
    Private Sub CalItems_ItemChg(Item As Object) Handles CalItems.ItemChange 'Termin
        Trace.WriteLine("CalItems_ItemChg")


        'Aufbereitung
        Dim PelvetorRef() As String
        Try
            PelvetorRef = Item.BillingInformation.Split("|")
        Catch ex As Exception
            Trace.WriteLine(ex.ToString)
        End Try
        'Konsistenz - CalItem
        If PelvetorRef Is Nothing Then Exit Sub 'nicht aus Pelvetor
        ' Three-field references still waiting to be added are ignored here.
        If PelvetorRef.Length <> 2 Then Exit Sub 'nicht aus Pelvetor
        Dim Mdb As Long, Gfn As Long
        Try
            Mdb = PelvetorRef(0)
            Gfn = PelvetorRef(1)
        Catch ex As Exception
            Trace.WriteLine(ex.ToString)
            Exit Sub 'nicht aus Pelvetor
        End Try
        ' A zero record number links to nothing, so the item is skipped.
        If Gfn = 0 Then Exit Sub 'nur geänderte ermitteln

        'START - CalItem
        '---------------
        PrintLog("-------", "--------------------------------------------------------")
        PrintLog("Termin ", Now.ToShortTimeString & " | " & Now.ToShortDateString)
        PrintLog("Termin ", "Pelvetor: " & Item.BillingInformation & " - ändern")

        Try 'Pelvetor-Fall
            'Get Pelvetor-DB
            Try
                ' A failed switch still ends at EndOfChange, so ClosePelvetorDB runs.
                If SwitchPelvetorDB(Mdb) = False Then
                    PrintLog("Termin", "-- Exit: DB-Switch failed")
                    GoTo EndOfChange
                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: DB connect ...")
                PrintLog("Termin", "* Except on DB-Switch - " & ex.ToString)
                GoTo EndOfChange
            End Try
            Try 'adjust GFall
                Trace.WriteLine("GFALL-Update: " & Gfn)
                Dim GF As New GBO.GFALL
                ' If no record is found, the update is skipped without any log entry, and the
                ' handler continues to the close.
                GF = GF.Read_GFALL(Gfn)
                If GF IsNot Nothing Then
                    ' The fields are derived the same way as on insert, so the record tracks the
                    ' item's current subject, body and start.
                    GF.GFbezeichnung = LTrim(Left(Item.Subject, 100))
                    GF.GFbemerkung = Extract_Bodytext(Item)
                    GF.GFdatum = Item.start

                    If GF.Update_GFALL(GF) = False Then
                        PrintLog("Termin", "* Error bei Insert_GFALL")
                        GoTo EndOfChange
                    End If
                    PrintLog("Termin", "GFall " & GF.GFgfnummer & " | " & GF.GFbezeichnung)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write GFALL ...")
                PrintLog("Termin", "* Except on Writing GFALL - " & ex.ToString)
                GoTo EndOfChange
            End Try 'write GFALL
        Catch ex As Exception
            ' The record already existed before this change, so the outer failure only logs and
            ' deletes nothing.
            PrintLog("Termin", "Pelvetor: FAILED")
        End Try

EndOfChange:
        ClosePelvetorDB("Termin")
        PrintLog("Termin", "Ende")
    End Sub 'Termin - ändern
    ''' <summary>
    ''' Handles task changes that carry a two-field "Mdb|Wnr" reference, writing the task's current
    ''' state into a WIEDERVORLAGE row.
    ''' </summary>
    Private Sub TaskItems_ItemChange(Item As Object) Handles TaskItems.ItemChange 'Aufgabe gefixt
        Trace.WriteLine("TaskItems_ItemChg")

        If ERRflag = True Then Exit Sub 'ERROR in DB

        'Aufbereitung
        Dim PelvetorRef() As String
        Try
            PelvetorRef = Item.BillingInformation.Split("|")
        Catch ex As Exception
            Trace.WriteLine(ex.ToString)
        End Try
        'Konsistenz - TaskItem
        If PelvetorRef Is Nothing Then Exit Sub 'nicht aus Pelvetor
        If PelvetorRef.Length <> 2 Then Exit Sub 'nicht aus Pelvetor
        Dim Mdb As Long, Wnr As Long
        Try
            Mdb = PelvetorRef(0)
            Wnr = PelvetorRef(1)
        Catch ex As Exception
            Trace.WriteLine(ex.ToString)
            Exit Sub 'nicht aus Pelvetor
        End Try
        ' A zero Wnr links to nothing, so the task is skipped.
        If Wnr = 0 Then Exit Sub 'nur geänderte bearbeiten

        'START - TaskItem
        '----------------
        PrintLog("-------", "--------------------------------------------------------")
        PrintLog("Aufgabe", Now.ToShortTimeString & " | " & Now.ToShortDateString)
        PrintLog("Aufgabe", "Pelvetor: " & Item.BillingInformation & " - ändern")

        Try 'Pelvetor-Fall
            'Get Pelvetor-DB
            Try
                ' A failed or throwing switch jumps to EndOfChange, which still closes the
                ' database.
                If SwitchPelvetorDB(Mdb) = False Then
                    PrintLog("Aufgabe", "-- Exit: DB-Switch failed")
                    GoTo EndOfChange
                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: DB connect ...")
                PrintLog("Aufgabe", "* Except on DB-Switch - " & ex.ToString)
                GoTo EndOfChange
            End Try
            'Write Aufgaben/Termine -> Wiedervorlage
            Try 'ChangeTaskItem
                Dim Vorlage As New WIEDERVORLAGE
                ' The row is looked up by Wnr first. A Nothing result falls through to the lookup
                ' by EntryID in the Else branch.
                Vorlage = Vorlage.Read_WIEDERVORLAGE(Wnr)
                If Vorlage IsNot Nothing Then
                    ' The row is marked "*" in TMNsynch together with the task's due date,
                    ' completion flag, EntryID, subject and body, all in one update.
                    Vorlage.TMNsynch = "*" 'deaktivieren -neu anlegen
                    Vorlage.TMNdatum = Item.DueDate
                    Vorlage.TMNerledigt = Item.Complete
                    Vorlage.TMNentryid = Item.EntryID
                    Vorlage.TMNsubject = Item.Subject
                    Vorlage.TMNtext = Item.Body
                    Trace.WriteLine("EntryId=" & Item.EntryID)
                    Trace.WriteLine("Subject=" & Item.Subject)
                    Trace.WriteLine("Body=" & Item.Body)
                    If Vorlage.Update_WIEDERVORLAGE_OL(Vorlage) = False Then
                        PrintLog("Aufgabe", "* Error bei Update_Wiedervorlage")
                        GoTo EndOfChange
                    End If
                Else 'neue Aufgabe
                    Vorlage = New WIEDERVORLAGE
                    ' The second lookup uses the task's EntryID. If this also finds nothing, the
                    ' task is not written at all.
                    Vorlage = Vorlage.Read_WIEDERVORLAGE(Item.EntryID)
                    If Vorlage IsNot Nothing Then
                        Vorlage.TMNsynch = "*" 'deaktivieren -neu anlegen
                        Vorlage.TMNdatum = Item.DueDate
                        Vorlage.TMNerledigt = Item.Complete
                        Vorlage.TMNentryid = Item.EntryID
                        Vorlage.TMNsubject = Item.Subject
                        Vorlage.TMNtext = Item.Body
                        Trace.WriteLine("EntryId=" & Item.EntryID)
                        Trace.WriteLine("Subject=" & Item.Subject)
                        Trace.WriteLine("Body=" & Item.Body)
                        ' The fallback path copies the same fields as the Wnr path, so both
                        ' lookups leave the row in the same state.
                        If Vorlage.Update_WIEDERVORLAGE_OL(Vorlage) = False Then
                            PrintLog("Aufgabe", "* Error bei Update_Wiedervorlage")
                            GoTo EndOfChange
                        End If
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Error: write WIEDERVORLAGE...")
                PrintLog("Aufgabe", "* Except on Writing WIEDERVORLAGE- " & ex.ToString)
                GoTo EndOfChange
            End Try 'ChangeTaskItem
        Catch ex As Exception
            PrintLog("Aufgabe", "Pelvetor: FAILED")
        End Try

EndOfChange:
        ' Every path after the log header reaches this label, including a failed switch, a missing
        ' row and a failed update.
        ClosePelvetorDB("Aufgabe")
        PrintLog("Aufgabe", "Ende")
    End Sub 'Aufgabe ändern

End Class
