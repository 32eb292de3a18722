' Edits the payment entries of one rental contract for one month. Initialisieren stores the
' contract, month and open amount, then fills a DataTable bound to UltraGrid1 from the stored
' entries and sums them into yBezahlt. The grid's template row proposes the remaining open amount,
' and a row gets the current time when an amount is entered without a date. cmdOK writes each grid
' row back as an insert, update or delete and totals the kept amounts in xBezahlt. If the user
' agrees, it spreads any amount above the month's gross onto other months with open balances, then
' stores the total as paid for this month.
Imports VELLENIA
Imports VELLENIA.syKonstanten

Public Class Mvertrag_ZA_LST

  Dim gSec As String
  Dim dT As New DataTable
  Dim nMietvertrag As Long
  Dim nMonat As Date
  ''' <summary>
  ''' yOffen is the open amount passed in, and yBezahlt sums the loaded entries. Both are used once,
  ''' to propose the template row's amount.
  ''' </summary>
  Dim yOffen, yBezahlt As Double
  ''' <summary>
  ''' Public so the caller can read the results: xBezahlt is the net paid total written for the
  ''' month, and xAufteilung turns True only when the user accepts spreading a surplus.
  ''' </summary>
  Public xBezahlt As Double
  Public xAufteilung As Boolean

  Sub Initialisieren(ByVal xMietvertrag As Long, ByVal xMonat As Date, ByVal xOffen As Double)

    nMietvertrag = xMietvertrag
    nMonat = xMonat
    yOffen = xOffen
    grpBottom.Appearance = gAppBottom
    Ultragrid1_einlesen()

    ' Berechtigungen einlesen
    gSec = GBO.A_BO.GetSecurity(gWinUser, "USRbermietverwaltung")

  End Sub

  Sub Ultragrid1_einlesen()

    Try

      Dim obj As New GBO.MVERTRAG_ZAListe
      Dim xPosition As Long

      ' Clear removes the rows but keeps the columns, so the columns are added only on the first
      ' load.
      dT.Clear()

      If dT.Columns.Count = 0 Then
        'Spalten hinzufügen 
        dT.Columns.Add("Posnr", GetType(Long))
        dT.Columns.Add("Datum", GetType(Date))
        dT.Columns.Add("Belegnummer", GetType(String))
        dT.Columns.Add("Betrag", GetType(Decimal))
        dT.Columns.Add("Bemerkungen", GetType(String))
        dT.Columns.Add("ausbuchen", GetType(Boolean))
      End If

      obj.Load_MVERTRAG_ZA_Liste("", "WHERE MVZvertragsnr = " & nMietvertrag & " AND MVZmonat = '" & nMonat.ToShortDateString & "' ORDER BY MVZdatum")

      For xPosition = 1 To obj.Count_MVERTRAG_ZA

        Dim obj1 As New GBO.MVERTRAG_ZA
        obj1 = obj.Get_MVERTRAG_ZA(xPosition)

        'Neue Zeile erzeugen 
        Dim row As DataRow = dT.NewRow()
        row("Posnr") = obj1.MVZposnr
        ' Dates on or before 1900-01-01 are left as DBNull, so the grid shows an empty cell
        ' instead.
        If obj1.MVZdatum > #1/1/1900# Then row("Datum") = obj1.MVZdatum
        row("Belegnummer") = obj1.MVZbeleg
        row("Betrag") = obj1.MVZbetrag.ToString("###,##0.00")
        row("Bemerkungen") = obj1.MVZbemerkungen
        row("ausbuchen") = False
        ' Only MVZausbuchkz = 1 shows as checked. cmdOK maps the checkbox back to 1 or 0.
        If obj1.MVZausbuchkz = 1 Then row("ausbuchen") = True

        dT.Rows.Add(row)
        ' yBezahlt is not reset here, so it keeps adding across every call of this method.
        yBezahlt += obj1.MVZbetrag

      Next

      UltraGrid1.DataSource = dT
      UltraGrid1.ActiveRow = Nothing

      UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default

    Catch ex As Exception
      MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Fehler in Ultragrid1_einlesen")
    End Try

  End Sub

  Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

    Dim xDatei As String = gPath & "\config\" & Me.Name & ".layout"
    Dim xDatei1 As String = gUserApplPath & "\" & Me.Name & ".layout"

    ' A per-user layout takes precedence over the shared config layout. If neither file exists,
    ' the grid keeps its default layout.
    If syFunktionen.FileExists(xDatei1) Then
      UltraGrid1.DisplayLayout.LoadFromXml(xDatei1)
    Else
      If syFunktionen.FileExists(xDatei) Then
        UltraGrid1.DisplayLayout.LoadFromXml(xDatei)
      End If
    End If

    UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
    UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

  End Sub

  Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow

    Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
    row = e.Row
    row = Nothing

  End Sub

  Private Sub Ultragrid1_InitializeTemplateAddRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeTemplateAddRowEventArgs) Handles UltraGrid1.InitializeTemplateAddRow

    ' Example: yOffen 500 with loaded entries of 300 proposes 200 for a new entry.
    e.TemplateAddRow.Cells("Betrag").Value = yOffen - yBezahlt
    e.TemplateAddRow.Cells("ausbuchen").Value = False
    ' Zeroing both means any later template row proposes 0, so the open amount is offered only
    ' once.
    yOffen = 0
    yBezahlt = 0

  End Sub

  Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged

    Dim xDatei As String = gUserApplPath & "\" & Me.Name & ".layout"
    ' Saved to the per-user path, which InitializeLayout prefers on the next load.
    UltraGrid1.DisplayLayout.SaveAsXml(xDatei, Infragistics.Win.UltraWinGrid.PropertyCategories.All)

  End Sub

  Private Sub Ultragrid1_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles UltraGrid1.BeforeRowUpdate

    Try

      ' CheckDBNull turns empty cells into typed values. A date before 1901 counts as missing, and
      ' it is stamped only when an amount is present.
      If syFunktionen.CheckDBNull(e.Row.Cells("Datum").Value, syKonstanten.enumObjectType.DateType) < #1/1/1901# And _
        syFunktionen.CheckDBNull(e.Row.Cells("Betrag").Value, syKonstanten.enumObjectType.DoubleType) <> 0 Then
        e.Row.Cells("Datum").Value = Now
      End If

    Catch ex As Exception
      MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Fehler in Ultragrid1_BeforeRowUpdate")
    End Try

  End Sub

  Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
    syKonstanten.gCmdRC = "exit"
    ' gCmdRC tells the caller which button closed the dialog. Disposing the parent closes the
    ' hosting container.
    Me.Parent.Dispose()
  End Sub

  Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click

    Dim NewObj As New GBO.MVERTRAG_VS
    Dim newObj_ZA As GBO.MVERTRAG_ZA
    Dim newObj_ZA1 As GBO.MVERTRAG_ZA
    Dim newObj_VS As GBO.MVERTRAG_VS
    xBezahlt = 0

    For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Rows

      newObj_ZA = New GBO.MVERTRAG_ZA

      With row

        newObj_ZA.MVZvertragsnr = nMietvertrag
        newObj_ZA.MVZmonat = nMonat
        newObj_ZA.MVZposnr = syFunktionen.CheckDBNull(.Cells("Posnr").Value, syKonstanten.enumObjectType.LongType)
        newObj_ZA.MVZdatum = syFunktionen.CheckDBNull(.Cells("Datum").Value, syKonstanten.enumObjectType.DateType)
        newObj_ZA.MVZbeleg = syFunktionen.CheckDBNull(.Cells("Belegnummer").Value, syKonstanten.enumObjectType.StringType)
        newObj_ZA.MVZbetrag = syFunktionen.CheckDBNull(.Cells("Betrag").Value, syKonstanten.enumObjectType.DoubleType)
        newObj_ZA.MVZbemerkungen = syFunktionen.CheckDBNull(.Cells("Bemerkungen").Value, syKonstanten.enumObjectType.StringType)
        newObj_ZA.MVZausbuchkz = IIf(syFunktionen.CheckDBNull(.Cells("ausbuchen").Value, syKonstanten.enumObjectType.BooleanType) = True, 1, 0)

        ' Posnr 0 marks rows not yet stored. A new row with amount 0 is skipped, and a stored row
        ' whose amount is set to 0 is deleted. xBezahlt counts only the rows that remain.
        If newObj_ZA.MVZposnr = 0 Then
          'neuer Datensatz
          If newObj_ZA.MVZbetrag <> 0 Then
            newObj_ZA.MVZposnr = GBO.A_BO.GetNewRecordID("MVZ")
            newObj_ZA.Insert_MVERTRAG_ZA(newObj_ZA)
            xBezahlt += newObj_ZA.MVZbetrag
          End If
        Else
          'bestehender Datensatz
          If newObj_ZA.MVZbetrag = 0 Then
            newObj_ZA.Delete_MVERTRAG_ZA(newObj_ZA)
          Else
            newObj_ZA.Update_MVERTRAG_ZA(newObj_ZA)
            xBezahlt += newObj_ZA.MVZbetrag
          End If
        End If

      End With

    Next

    ' After the loop, newObj_ZA holds the last grid row. It is Nothing when the grid has no rows,
    ' which skips the spreading.
    If Not newObj_ZA Is Nothing Then

      newObj_VS = NewObj.Read_MVERTRAG_VS(newObj_ZA.MVZvertragsnr, newObj_ZA.MVZmonat)

      If xBezahlt > newObj_VS.MVVbruttoG Then

        Dim MietObjListe As New GBO.MVERTRAG_VSListe
        ' Other months of the same contract that still have an open balance, oldest first.
        MietObjListe.Load_MVERTRAG_VS_Liste("", "WHERE MVVvertragsnr = " & newObj_ZA.MVZvertragsnr & " AND MVVmonat <> '" & nMonat.ToShortDateString & "' AND MVVbruttoG - MVVbezahlt > 0 ORDER BY MVVmonat")

        If MietObjListe.Count_MVERTRAG_VS > 0 Then
          If (MsgBox("Sollen der Mehrbetrag auf offene Positionen aufgeteilt werden?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Betrag aufteilen") = MsgBoxResult.Yes) Then

            xAufteilung = True

            ' Only the amount above the month's gross is spread; the gross stays in this month.
            Dim yBrutto As Double = newObj_VS.MVVbruttoG
            xBezahlt -= yBrutto

            Dim xPosition As Long
            For xPosition = 1 To MietObjListe.Count_MVERTRAG_VS

              newObj_VS = MietObjListe.Get_MVERTRAG_VS(xPosition)

              ' When the surplus covers a month's whole open balance, that month is paid in full.
              ' Otherwise the else branch books whatever surplus remains.
              If xBezahlt >= newObj_VS.MVVbruttoG - newObj_VS.MVVbezahlt Then

                'in Miete-ZA umbuchen
                newObj_ZA1 = newObj_ZA.Clone

                newObj_ZA1.MVZmonat = newObj_VS.MVVmonat
                newObj_ZA1.MVZposnr = GBO.A_BO.GetNewRecordID("MVZ")
                newObj_ZA1.MVZbetrag = newObj_VS.MVVbruttoG - newObj_VS.MVVbezahlt
                newObj_ZA1.MVZbemerkungen = "(" & newObj_ZA.MVZmonat.ToString("yyyy.MM") & ")"

                newObj_ZA1.Insert_MVERTRAG_ZA(newObj_ZA1)
                newObj_VS.MVVbezahlt = newObj_VS.MVVbruttoG
                newObj_VS.Update_MVERTRAG_VS_bezahlt(newObj_VS)

                newObj_ZA.MVZposnr = GBO.A_BO.GetNewRecordID("MVZ")
                newObj_ZA.MVZbetrag = -newObj_ZA1.MVZbetrag
                newObj_ZA.MVZbemerkungen = "(" & newObj_ZA1.MVZmonat.ToString("yyyy.MM") & ")"
                newObj_ZA.Insert_MVERTRAG_ZA(newObj_ZA)

                xBezahlt -= newObj_ZA1.MVZbetrag

              Else

                ' Only the remainder is booked here, so later months in the list get nothing once
                ' the surplus reaches 0.
                If xBezahlt > 0 Then

                  newObj_ZA1 = newObj_ZA.Clone

                  newObj_ZA1.MVZmonat = newObj_VS.MVVmonat
                  newObj_ZA1.MVZposnr = GBO.A_BO.GetNewRecordID("MVZ")
                  newObj_ZA1.MVZbetrag = xBezahlt
                  newObj_ZA1.MVZbemerkungen = "(" & newObj_ZA.MVZmonat.ToString("yyyy.MM") & ")"

                  newObj_ZA1.Insert_MVERTRAG_ZA(newObj_ZA1)
                  newObj_VS.MVVbezahlt += xBezahlt
                  newObj_VS.Update_MVERTRAG_VS_bezahlt(newObj_VS)

                  newObj_ZA.MVZposnr = GBO.A_BO.GetNewRecordID("MVZ")
                  newObj_ZA.MVZbetrag = -newObj_ZA1.MVZbetrag
                  newObj_ZA.MVZbemerkungen = "(" & newObj_ZA1.MVZmonat.ToString("yyyy.MM") & ")"
                  newObj_ZA.Insert_MVERTRAG_ZA(newObj_ZA)

                  xBezahlt = 0

                End If
              End If

            Next

            ' Example: gross 800 and paid 1000 leave a surplus of 200. A month with 150 open is
            ' filled and leaves 50, and a month with 100 open receives 50. This adds up to 800
            ' written for this month.
            xBezahlt += yBrutto
          End If
        End If
      End If
    End If

    ' A fresh object sets only the contract, month and paid amount. The update also runs when the
    ' grid had no rows, writing 0.
    NewObj = New GBO.MVERTRAG_VS
    NewObj.MVVvertragsnr = nMietvertrag
    NewObj.MVVmonat = nMonat
    NewObj.MVVbezahlt = xBezahlt
    NewObj.Update_MVERTRAG_VS_bezahlt(NewObj)

    gCmdRC = "ok"
    Me.Parent.Dispose()
  End Sub

End Class
