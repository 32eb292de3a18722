' Provides a dialog for giving a project a new project number, both in the database and in the
' project folder on disk. PROJEKT_RNM_show must run first: it checks the user's rights, takes the
' project record from the event args and shows the current number read-only. cmdOK_Click validates
' the new number, moves the folder "Projekt <old>" under gFilePath and then runs one UPDATE per
' table and column through Projekt_umschreiben. On the first failed UPDATE it moves the folder
' back and runs every UPDATE in reverse. Both buttons report to the caller through gCmdRC and
' close the hosting parent.
Imports System.IO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Public Class Projekt_RNM
	''' <summary>
	''' Rights level for "systemverwaltung" as a string; only "1" lets the dialog fill its fields.
	''' </summary>
	Private gSec As String
	''' <summary>
	''' Project record handed in by the caller; it supplies the old number, name and audit fields.
	''' </summary>
	Private mRec As GBO.PROJEKT
	''' <summary>
	''' Set to the project name only after a successful rename, so the caller can read it once the
	''' dialog closes.
	''' </summary>
	Public ErgPJname As String

	Public Sub PROJEKT_RNM_show(sender As Object, e As EventArgs)

		On Error GoTo ErrorHandler

		PROJEKT_RNM_colors()

		' Any level other than "1" leaves the sub before mRec is set, so the dialog stays empty
		' and cmdOK works with blank values.
		gSec = GBO.A_BO.GetSecurity(gWinUser, "systemverwaltung")
		Select Case gSec
			Case "0"
				Exit Sub
			Case "1"
				' lese Maske für Anzeige
			Case Else
				Exit Sub	'nur 0 und 1 sind erlaubt
		End Select

		' The event args must be a PROJEKT_Args, or the cast fails and the error handler shows a
		' message.
		mRec = CType(e, PROJEKT_Args).PROJEKT_Get

		Tag = "UPD"
		lblHeader.Text = "Projekt »" & mRec.PJprojektnr & " | " & mRec.PJname & " « umbenennen"

		TxtPJprojektnr.Enabled = False
		TxtPJprojektnr.Appearance = gAppDisabled
		TxtPJprojektnr.Text = mRec.PJprojektnr

		TxtPJname.Enabled = False
		TxtPJname.Appearance = gAppDisabled
		TxtPJname.Text = mRec.PJname

		' Dates not later than 1 Jan 1900 leave the box empty instead of showing a placeholder
		' date.
		If mRec.PJaeda > #1/1/1900# Then TxtGWKaeda.Text = mRec.PJaeda
		TxtGWKaeuser.Text = mRec.PJaeuser
		If mRec.PJerda > #1/1/1900# Then TxtGWKerda.Text = mRec.PJerda
		txtGWKeruser.Text = mRec.PJeruser

		Exit Sub
ErrorHandler:
		MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in PROJEKT_RNM_show")
	End Sub

	''' <summary>
	''' Selecting the whole text lets a typed number replace the old value at once.
	''' </summary>
	Private Sub txtNEUprojektnr_GotFocus(sender As Object, e As EventArgs) Handles txtNEUprojektnr.GotFocus
		txtNEUprojektnr.SelectAll()
	End Sub

	''' <summary>
	''' Applies the shared global appearances, and is called at the start of PROJEKT_RNM_show.
	''' </summary>
	Private Sub PROJEKT_RNM_colors()

		grpHeader.Appearance = gAppHeader
		TabControl.Appearance = gAppTab
		TabControl.ActiveTabAppearance = gAppTabActiv
		TabControl.ClientAreaAppearance = gAppTabClient
		grpBottom.Appearance = gAppBottom

	End Sub

	Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

		Dim tError As String
		Dim tPROJEKT As New GBO.PROJEKT

		' tError is Nothing at first, which Len counts as 0, so focus moves only for the first
		' error found.
		If txtNEUprojektnr.Value = 0 Then
			If Len(tError) = 0 Then txtNEUprojektnr.Focus()
			tError = tError & "- " & "Projektnummer NEU ist erforderlich" & vbCrLf
		End If

		' Read_PROJEKT returns Nothing when no project has that number, so any object means the
		' new number is taken.
		tPROJEKT = tPROJEKT.Read_PROJEKT(txtNEUprojektnr.Value)
		If Not tPROJEKT Is Nothing Then
			If Len(tError) = 0 Then txtNEUprojektnr.Focus()
			tError = tError & "- " & "Projektnummer NEU bereits vorhanden" & vbCrLf
		End If

		If Len(tError) > 0 Then
			tError = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & tError
			MsgBox(tError, MsgBoxStyle.OkOnly, ParentForm.Text)
			Exit Sub
		End If


		Try
			' Cancel skips the whole rename, but control still reaches AllDone, so the caller gets
			' gCmdRC "ok" as well.
			If MsgBox("Projekt " & TxtPJprojektnr.Value & " soll in Projekt " & txtNEUprojektnr.Value & " geändert werden?",
					  MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, "Projekt umschreiben") = MsgBoxResult.Ok Then

				Cursor = Cursors.WaitCursor

				GBO.A_BO.PelvetorLog("------- Projekt umschreiben: " & TxtPJprojektnr.Value & " --> " & txtNEUprojektnr.Value, "RENAME")

				Try
					' A project without a folder is renamed in the database only; a failed move
					' ends at AllDone before any table is touched.
					If Directory.Exists(gFilePath & "\Projekt " & TxtPJprojektnr.Value) Then
						Directory.Move(gFilePath & "\Projekt " & TxtPJprojektnr.Value, gFilePath & "\Projekt " & txtNEUprojektnr.Value)
					End If
				Catch ex As Exception
					MsgBox("Verzeichnis kann nicht umbenannt werden ... Abbruch" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Projekt umschreiben")
					GoTo AllDone
				End Try

				' Each pair is table and column; the chain stops at the first False. The PROJEKT
				' table appears three times because three of its columns hold the number.
				If Not Projekt_umschreiben("AR", "ARKprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("BAULOS", "BLprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("BENUTZER", "USRprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("BENUTZER_GEW", "USGprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("BENUTZER_GRP", "USGprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("BENUTZER_FLR", "USFprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("CLOUD", "CLDprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("DOK_GEW", "DGWprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("DOK_PJ", "DPJprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("DOK_TOP", "DTOprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("DOKFLR", "FLRprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("DOKVL", "DVLprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("ER", "ERprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("ER_EINBEHALTE", "EREprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("ER_LIEF", "ERLprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("ER_VERR", "ERWprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("FIBU", "FIBprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("GEWERKE", "GEWprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("GEWFST", "GFSprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("GEWHST", "GWHprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("GFALL", "GFprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("GFALL_VORLAGE", "GVLprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("GFALL_VTL", "GFVprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("GRUPPE", "GRPprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("GRUPPE_MBR", "GRMprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("KAMP", "KPprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("KVERTRAG", "KVKprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("KVERTRAG_TOP", "KVTprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("KVERTRAG_SWK", "KSKprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("MAENGEL", "MNGprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("MVERTRAG", "MVKprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("MVERTRAG_TOP", "MVTprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("PROJEKT", "PJprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("PROJEKT", "PJprojektnrDok") Then GoTo RollBack
				If Not Projekt_umschreiben("PROJEKT", "PJprojektnrMng") Then GoTo RollBack
				If Not Projekt_umschreiben("PROJEKT_AD", "PJAprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("PROJEKT_EN", "PEprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("PROJEKT_USR", "PJUprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("PROJEKTPLAN", "PJPprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("TOP_STATUS", "TSTprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("TOPS", "TOPprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("TOPSNU", "TSNprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("TOPZST", "TZSprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("WIEDERVORLAGE", "TMNprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("WVERTRAG", "WVprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("WWW", "WWprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("WWW_ANHANG", "WAprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("WWW_LOG", "WLprojektnr") Then GoTo RollBack
				If Not Projekt_umschreiben("ZAHLUNG", "ZLGprojektnr") Then GoTo RollBack

				' Stored file paths hold the project folder name, so they are rewritten after the
				' folder move. For example, with old 1234 and new 5678, "\Projekt 1234\Plan.pdf"
				' matches the LIKE pattern and becomes "\Projekt 5678\Plan.pdf".
				Dim myList As New GBO.MIVILORListe
				myList.Load_MIVILOR_Liste("XX", "", "WHERE STfilename like '\Projekt " & CLng(TxtPJprojektnr.Value) & "\%'")
				' The list is read with indexes running from 1 to Count_MIVILOR inclusive.
				For ii As Long = 1 To myList.Count_MIVILOR
					Dim tSTORE As New GBO.MIVILOR
					tSTORE = myList.Get_MIVILOR(ii)
					tSTORE.STfilename = tSTORE.STfilename.Replace("\Projekt " & TxtPJprojektnr.Value & "\", "\Projekt " & txtNEUprojektnr.Value & "\")
					tSTORE.Update_MIVILOR(tSTORE)
				Next

				GBO.A_BO.InitAppUser("")

				Cursor = Cursors.Default
				MsgBox("Projekt " & TxtPJprojektnr.Value & " wurde in Projekt " & txtNEUprojektnr.Value & " geändert", MsgBoxStyle.Information, "Projekt umschreiben")

				' The name itself is unchanged; only the number was rewritten.
				ErgPJname = mRec.PJname

				GoTo AllDone

' Reached only from a failed forward UPDATE; it moves the folder back first.
RollBack:
				If Directory.Exists(gFilePath & "\Projekt " & txtNEUprojektnr.Value) Then
					Directory.Move(gFilePath & "\Projekt " & txtNEUprojektnr.Value, gFilePath & "\Projekt " & TxtPJprojektnr.Value)
				End If

				' Every pair is reversed, including those the forward pass never reached. Each
				' reverse UPDATE sets the old number wherever the new one is found, and its result
				' is ignored.
				Projekt_umschreiben("AR", "ARKprojektnr", True)
				Projekt_umschreiben("BAULOS", "BLprojektnr", True)
				Projekt_umschreiben("BENUTZER", "USRprojektnr", True)
				Projekt_umschreiben("BENUTZER_GEW", "USGprojektnr", True)
				Projekt_umschreiben("BENUTZER_GRP", "USGprojektnr", True)
				Projekt_umschreiben("BENUTZER_FLR", "USFprojektnr", True)
				Projekt_umschreiben("CLOUD", "CLDprojektnr", True)
				Projekt_umschreiben("DOK_GEW", "DGWprojektnr", True)
				Projekt_umschreiben("DOK_PJ", "DPJprojektnr", True)
				Projekt_umschreiben("DOK_TOP", "DTOprojektnr", True)
				Projekt_umschreiben("DOKFLR", "FLRprojektnr", True)
				Projekt_umschreiben("DOKVL", "DVLprojektnr", True)
				Projekt_umschreiben("ER", "ERprojektnr", True)
				Projekt_umschreiben("ER_EINBEHALTE", "EREprojektnr", True)
				Projekt_umschreiben("ER_LIEF", "ERLprojektnr", True)
				Projekt_umschreiben("ER_VERR", "ERWprojektnr", True)
				Projekt_umschreiben("FIBU", "FIBprojektnr", True)
				Projekt_umschreiben("GEWERKE", "GEWprojektnr", True)
				Projekt_umschreiben("GEWFST", "GFSprojektnr", True)
				Projekt_umschreiben("GEWHST", "GWHprojektnr", True)
				Projekt_umschreiben("GFALL", "GFprojektnr", True)
				Projekt_umschreiben("GFALL_VTL", "GFVprojektnr", True)
				Projekt_umschreiben("GFALL_VORLAGE", "GVLprojektnr", True)
				Projekt_umschreiben("GRUPPE", "GRPprojektnr", True)
				Projekt_umschreiben("GRUPPE_MBR", "GRMprojektnr", True)
				Projekt_umschreiben("KAMP", "KPprojektnr", True)
				Projekt_umschreiben("KVERTRAG", "KVKprojektnr", True)
				Projekt_umschreiben("KVERTRAG_TOP", "KVTprojektnr", True)
				Projekt_umschreiben("KVERTRAG_SWK", "KSKprojektnr", True)
				Projekt_umschreiben("MAENGEL", "MNGprojektnr", True)
				Projekt_umschreiben("MVERTRAG", "MVKprojektnr", True)
				Projekt_umschreiben("MVERTRAG_TOP", "MVTprojektnr", True)
				Projekt_umschreiben("PROJEKT", "PJprojektnr", True)
				Projekt_umschreiben("PROJEKT", "PJprojektnrDok", True)
				Projekt_umschreiben("PROJEKT", "PJprojektnrMng", True)
				Projekt_umschreiben("PROJEKT_AD", "PJAprojektnr", True)
				Projekt_umschreiben("PROJEKT_EN", "PEprojektnr", True)
				Projekt_umschreiben("PROJEKT_USR", "PJUprojektnr", True)
				Projekt_umschreiben("PROJEKTPLAN", "PJPprojektnr", True)
				Projekt_umschreiben("TOP_STATUS", "TSTprojektnr", True)
				Projekt_umschreiben("TOPS", "TOPprojektnr", True)
				Projekt_umschreiben("TOPSNU", "TSNprojektnr", True)
				Projekt_umschreiben("TOPZST", "TZSprojektnr", True)
				Projekt_umschreiben("WIEDERVORLAGE", "TMNprojektnr", True)
				Projekt_umschreiben("WVERTRAG", "WVprojektnr", True)
				Projekt_umschreiben("WWW", "WWprojektnr", True)
				Projekt_umschreiben("WWW_ANHANG", "WAprojektnr", True)
				Projekt_umschreiben("WWW_LOG", "WLprojektnr", True)
				Projekt_umschreiben("ZAHLUNG", "ZLGprojektnr", True)

			End If

' Shared end point for success, cancel, a failed folder move and rollback; in each case the caller
' sees "ok" and the parent is disposed.
AllDone:
			Cursor = Cursors.Default
			gCmdRC = "ok"
			Parent.Dispose()

		Catch ex As Exception
			' Reports errors from the confirmation, the MIVILOR rewrite or the closing steps; the
			' parent then stays open.
			MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in PROJEKT_cmdOK_Click")
		End Try
	End Sub

	Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
		' Leaves without any change and tells the caller "exit".
		gCmdRC = "exit"
		Parent.Dispose()
	End Sub

	''' <summary>
	''' Builds one UPDATE that swaps the project number in a single column. With old 1234 and new
	''' 5678, the forward call on "AR" gives "UPDATE AR SET ARKprojektnr = 5678 WHERE ARKprojektnr =
	''' 1234", and nReverse swaps the two numbers.
	''' </summary>
	Private Function Projekt_umschreiben(nTable As String, nField As String, Optional nReverse As Boolean = False) As Boolean

		Dim tSQL As String
		If Not nReverse Then
			' CLng turns the box values into whole numbers, so the SQL holds plain integer
			' literals.
			tSQL = "UPDATE " & nTable & " SET " & nField & " = " & CLng(txtNEUprojektnr.Value) & " WHERE " & nField & " = " & CLng(TxtPJprojektnr.Value)
		Else
			tSQL = "UPDATE " & nTable & " SET " & nField & " = " & CLng(TxtPJprojektnr.Value) & " WHERE " & nField & " = " & CLng(txtNEUprojektnr.Value)
		End If

		' Every statement is logged before it runs, so the "RENAME" log shows each attempted step
		' even when the step fails.
		GBO.A_BO.PelvetorLog(tSQL, "RENAME")
		Dim tCMD As New OleDb.OleDbCommand(tSQL, gCnn)
		' OleCommand runs the statement on gCnn; its False result is passed back up and starts the
		' rollback in cmdOK_Click.
		If Not OleCommand(tCMD, nTable) Then
			Return False
		End If

		Return True
	End Function

End Class
