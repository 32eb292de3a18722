' Prepares the control for composing a new email from the caller's data. It fills in-memory tables
' for To, Cc, Bcc, KOP and attachments from the address numbers, the group and the attachment
' items passed in, and binds each table to its grid. The project number is chosen first from the
' caller flag and the global default. Group members go to Bcc unless flagged as no-mail. Titled
' attachments are copied into the user's temp folder under a cleaned-up name. Any exception during
' setup is shown in a message box and not passed on.
Imports GBO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class eMailversand
    Inherits System.Windows.Forms.UserControl

#Region "Eigenschaften und Event/Handler"

    ''' <summary>
    ''' Declared WithEvents so that this class can handle events raised by these selection objects.
    ''' </summary>
    Public WithEvents AdresseSELev As Adresse_SEL_ADsube
    Public WithEvents GruppeSELev As Gruppe_SEL_GRPbezeichnung
    Public WithEvents MivilorSELev As eMailversand_Anhänge_FLR

#End Region

#Region "Methoden"
  ''' <summary>
  ''' Can be called repeatedly: rows are cleared on each call, but columns and keys are only created
  ''' once. nGruppe and nKOP may be Nothing and are then skipped. nAD and nATT are read without such
  ''' a check.
  ''' </summary>
  Public Sub eMailversand_new(ByVal ControlFlag As String,
                            ByVal nObject As Object,
                            ByVal nGFnummer As Long, ByVal nProjektnr As Long, ByVal nEinheitennr As String,
                            ByVal nSubject As String, ByVal nAD As ArrayList, ByVal nKOP As ArrayList,
                            ByVal nGruppe As GRUPPE, ByVal nATT As ArrayList)

    Dim lPathname As String
    ' Caller flags that, like flags starting with "MG", always keep the project number passed in.
    Dim lAPP As String() = {"AR1", "AR2", "GF"}
    Dim pkTO(2), pkCC(2), pkBCC(2), pkATT(1), pkKOP(1) As DataColumn


    Try
      '*** grüne Schriftzüge evs. ausblenden
      eMailversand_colors()

      '*** Projektnummer evs. austauschen
      If gProjektnrDefault = "J" Or
      ControlFlag.StartsWith("MG") Or Array.IndexOf(lAPP, ControlFlag) >= 0 Then
        ' Example: with gProjektnrDefault "X", ControlFlag "AD" and nAD {4711}, this branch is
        ' skipped and the last project of address 4711 is used. With the default "N", the number
        ' becomes 0.
        lProjektnr = nProjektnr
      Else
        If gProjektnrDefault <> ("N") Then
          If nAD.Count > 0 Then
            ' With an empty nAD, lProjektnr keeps whatever value it held before this call.
            lProjektnr = GBO.A_BO.GetLastProjektnr(nAD.Item(0))
          End If
        Else
          lProjektnr = 0
        End If
      End If

      '*** Subject und Objekt merken
      lSubject = nSubject
      ' Kept in class-level fields so the values outlive this call.
      lGFnummer = nGFnummer
      lObject = nObject

      '*** Tabellen aufbauen
      dTO.Clear()
      ' Clear removes rows but keeps the schema, so this block only runs the first time the
      ' control is set up.
      If dTO.Columns.Count = 0 Then
        dTO.Columns.Add("ADNR", Type.GetType("System.Int64"))
        dTO.Columns.Add("Suchbegriff", Type.GetType("System.String"))
        dTO.Columns.Add("Firma", Type.GetType("System.String"))
        dTO.Columns.Add("Funktion", Type.GetType("System.String"))
        dTO.Columns.Add("Tel-Privat", Type.GetType("System.String"))
        dTO.Columns.Add("Tel-Firma", Type.GetType("System.String"))
        dTO.Columns.Add("Mobil Nummer 1", Type.GetType("System.String"))
        dTO.Columns.Add("Mobil Nummer 2", Type.GetType("System.String"))
        dTO.Columns.Add("eMail", Type.GetType("System.String"))
        dTO.Columns.Add("Ort", Type.GetType("System.String"))
        pkTO(0) = dTO.Columns("ADNR")
        pkTO(1) = dTO.Columns("eMail")
        ' ADNR and eMail together form the key. One address may appear several times with
        ' different mail addresses, but an exact repeat makes Rows.Add throw, and the outer Catch
        ' then ends the setup.
        dTO.PrimaryKey = pkTO
      End If
      dCC.Clear()
      If dCC.Columns.Count = 0 Then
        dCC.Columns.Add("ADNR", Type.GetType("System.Int64"))
        dCC.Columns.Add("Suchbegriff", Type.GetType("System.String"))
        dCC.Columns.Add("Firma", Type.GetType("System.String"))
        dCC.Columns.Add("Funktion", Type.GetType("System.String"))
        dCC.Columns.Add("Tel-Privat", Type.GetType("System.String"))
        dCC.Columns.Add("Tel-Firma", Type.GetType("System.String"))
        dCC.Columns.Add("Mobil Nummer 1", Type.GetType("System.String"))
        dCC.Columns.Add("Mobil Nummer 2", Type.GetType("System.String"))
        dCC.Columns.Add("eMail", Type.GetType("System.String"))
        dCC.Columns.Add("Ort", Type.GetType("System.String"))
        pkCC(0) = dCC.Columns("ADNR")
        pkCC(1) = dCC.Columns("eMail")
        dCC.PrimaryKey = pkCC
      End If
      dBCC.Clear()
      If dBCC.Columns.Count = 0 Then
        dBCC.Columns.Add("ADNR", Type.GetType("System.Int64"))
        dBCC.Columns.Add("Suchbegriff", Type.GetType("System.String"))
        dBCC.Columns.Add("Firma", Type.GetType("System.String"))
        dBCC.Columns.Add("Funktion", Type.GetType("System.String"))
        dBCC.Columns.Add("Tel-Privat", Type.GetType("System.String"))
        dBCC.Columns.Add("Tel-Firma", Type.GetType("System.String"))
        dBCC.Columns.Add("Mobil Nummer 1", Type.GetType("System.String"))
        dBCC.Columns.Add("Mobil Nummer 2", Type.GetType("System.String"))
        dBCC.Columns.Add("eMail", Type.GetType("System.String"))
        dBCC.Columns.Add("Ort", Type.GetType("System.String"))
        pkBCC(0) = dBCC.Columns("ADNR")
        pkBCC(1) = dBCC.Columns("eMail")
        dBCC.PrimaryKey = pkBCC
      End If
      dATT.Clear()
      If dATT.Columns.Count = 0 Then
        dATT.Columns.Add("Storeid", Type.GetType("System.Int64"))
        dATT.Columns.Add("Titel", Type.GetType("System.String"))
        dATT.Columns.Add("Beschreibung", Type.GetType("System.String"))
        dATT.Columns.Add("Dateiname", Type.GetType("System.String"))
        dATT.Columns.Add("Originalname", Type.GetType("System.String"))
        dATT.Columns.Add("File", Type.GetType("System.String"))
        ' Attachments are keyed by the resolved file path, so the same file listed twice breaks
        ' the constraint.
        pkATT(0) = dATT.Columns("File")
        dATT.PrimaryKey = pkATT
      End If
      dKOP.Clear()
      If dKOP.Columns.Count = 0 Then
        dKOP.Columns.Add("ADNR", Type.GetType("System.Int64"))
        dKOP.Columns.Add("Suchbegriff", Type.GetType("System.String"))
        dKOP.Columns.Add("Firma", Type.GetType("System.String"))
        dKOP.Columns.Add("Funktion", Type.GetType("System.String"))
        dKOP.Columns.Add("Tel-Privat", Type.GetType("System.String"))
        dKOP.Columns.Add("Tel-Firma", Type.GetType("System.String"))
        dKOP.Columns.Add("Mobil Nummer 1", Type.GetType("System.String"))
        dKOP.Columns.Add("Mobil Nummer 2", Type.GetType("System.String"))
        dKOP.Columns.Add("eMail", Type.GetType("System.String"))
        dKOP.Columns.Add("Ort", Type.GetType("System.String"))
        ' KOP is keyed on ADNR alone, so an address number repeated in nKOP cannot be added twice.
        pkKOP(0) = dKOP.Columns("ADNR")
        dKOP.PrimaryKey = pkKOP
      End If

      '*** Adressen TO übergeben
      Dim adCount As Long = nAD.Count
      Dim adIndex As Long = 1

      ' The counter is 1-based, and items are read at adIndex - 1.
      Do Until adIndex > adCount
        ' Entries equal to 0 are skipped and produce no row.
        If nAD.Item(adIndex - 1) <> 0 Then
          Dim ADRESSE As New ADRESSE
          ADRESSE = ADRESSE.Read_ADRESSE(nAD.Item(adIndex - 1), True)

          Dim adZeile As DataRow
          adZeile = dTO.NewRow
          adZeile.Item("ADNR") = ADRESSE.ADadnr
          adZeile.Item("Suchbegriff") = ADRESSE.ADsube
          adZeile.Item("Firma") = ADRESSE._ADsube
          adZeile.Item("Funktion") = GBO.A_BO.LadeCodebezeichnung("FUNKTION", ADRESSE.ADfunktion, "A")
          adZeile.Item("Tel-Privat") = ADRESSE.ADtelp
          adZeile.Item("Tel-Firma") = ADRESSE.ADtelf
          adZeile.Item("Mobil Nummer 1") = ADRESSE.ADmobil1
          adZeile.Item("Mobil Nummer 2") = ADRESSE.ADmobil2
          Dim xAD As ArrayList = New ArrayList
          ' The address picker opens only when the option is "J", exactly one address was passed,
          ' and the address has a second or third mail address. Otherwise xAD stays empty.
          If Programmoptionen.PARSY8.x2 = "J" And nAD.Count = 1 _
        And (ADRESSE._Mail2 <> "" Or ADRESSE._Mail3 <> "") Then
            gMousePosX = MousePosition.X
            gMousePosY = MousePosition.Y
            Dim AD_CI_Select As New AD_CI_Select_show(ADRESSE.ADemail, ADRESSE._Mail2, ADRESSE._Mail3)
            xAD = AD_CI_Select.xAD
            ' The first address chosen in the dialog fills this row. Further choices become extra
            ' rows below.
            adZeile.Item("eMail") = xAD.Item(0).ToString
          Else
            adZeile.Item("eMail") = ADRESSE.ADemail
          End If
          adZeile.Item("Ort") = ADRESSE.ADort
          dTO.Rows.Add(adZeile)
          ' Example: if three addresses are chosen, rows are added for indexes 1 and 2. They share
          ' all fields except eMail, so the composite key still holds.
          If xAD.Count > 1 Then
            For myIndex As Long = 1 To xAD.Count - 1
              adZeile = dTO.NewRow
              adZeile.Item("ADNR") = ADRESSE.ADadnr
              adZeile.Item("Suchbegriff") = ADRESSE.ADsube
              adZeile.Item("Firma") = ADRESSE._ADsube
              adZeile.Item("Funktion") = GBO.A_BO.LadeCodebezeichnung("FUNKTION", ADRESSE.ADfunktion, "A")
              adZeile.Item("Tel-Privat") = ADRESSE.ADtelp
              adZeile.Item("Tel-Firma") = ADRESSE.ADtelf
              adZeile.Item("Mobil Nummer 1") = ADRESSE.ADmobil1
              adZeile.Item("Mobil Nummer 2") = ADRESSE.ADmobil2
              adZeile.Item("eMail") = xAD.Item(myIndex).ToString
              adZeile.Item("Ort") = ADRESSE.ADort
              dTO.Rows.Add(adZeile)
            Next
          End If
        End If
        adIndex = adIndex + 1
      Loop


   '*** Gruppen BCC übergeben
      If Not nGruppe Is Nothing Then
        '*** Gruppendaten aufbereiten
        Dim GRUPPEN_MBR As New GRUPPE_MBR
        Dim GRUPPEN_MBRliste As New GRUPPE_MBRListe
        ' The global SQL fragments are set here as the filter that Load_GRUPPE_MBR_Liste uses.
        gSQLlimit = ""
        ' Single quotes are doubled so names such as O'Neil become the valid literal 'O''Neil'.
        ' The project number is inserted as a bare number.
        gSQLwhere = "WHERE GRMhgruppe = '" & Replace(nGruppe.GRPhgruppe, "'", "''") & "' AND GRMprojektnr = " & nGruppe.GRPprojektnr &
                    " AND GRMgruppe = '" & Replace(nGruppe.GRPgruppe, "'", "''") & "'"
        GRUPPEN_MBRliste.Load_GRUPPE_MBR_Liste(gSQLlimit, gSQLwhere, "YES")
        Dim gbCount As Long = GRUPPEN_MBRliste.Count_GRUPPE_MBR
        Dim gbIndex As Long = 1

        '*** Gruppenmitglieder übergeben
        Do Until gbIndex > gbCount
          ' The member list is indexed from 1, unlike the ArrayLists used elsewhere here.
          GRUPPEN_MBR = GRUPPEN_MBRliste.Get_GRUPPE_MBR(gbIndex)
          Dim ADRESSE As New ADRESSE
          ADRESSE = ADRESSE.Read_ADRESSE(GRUPPEN_MBR.GRMadnr, False)
          ' A member is added only if both the membership and the address have their no-mail value
          ' at 0.
          If GRUPPEN_MBR.GRMnomail = 0 And ADRESSE.ADnomail = 0 Then
            Dim gbZeile As DataRow
            gbZeile = dBCC.NewRow
            gbZeile.Item("ADNR") = ADRESSE.ADadnr
            gbZeile.Item("Suchbegriff") = ADRESSE.ADsube
            gbZeile.Item("Firma") = ADRESSE._ADsube
            gbZeile.Item("Funktion") = GBO.A_BO.LadeCodebezeichnung("FUNKTION", ADRESSE.ADfunktion, "A")
            gbZeile.Item("Tel-Privat") = ADRESSE.ADtelp
            gbZeile.Item("Tel-Firma") = ADRESSE.ADtelf
            gbZeile.Item("Mobil Nummer 1") = ADRESSE.ADmobil1
            gbZeile.Item("Mobil Nummer 2") = ADRESSE.ADmobil2
            ' Group members always get their primary address, and no picker is offered.
            gbZeile.Item("eMail") = ADRESSE.ADemail
            gbZeile.Item("Ort") = ADRESSE.ADort
            dBCC.Rows.Add(gbZeile)
          End If
          gbIndex = gbIndex + 1
        Loop
      End If

      '*** Adressen KOP übergeben
      If Not nKOP Is Nothing Then
        Dim kopCount As Long = nKOP.Count
        Dim kopIndex As Long = 1

        ' KOP rows copy the same fields as To rows, but with no zero check and no address picker.
        Do Until kopIndex > kopCount
          Dim ADRESSE As New ADRESSE
          ADRESSE = ADRESSE.Read_ADRESSE(nKOP.Item(kopIndex - 1), True)

          Dim kopZeile As DataRow
          kopZeile = dKOP.NewRow
          kopZeile.Item("ADNR") = ADRESSE.ADadnr
          kopZeile.Item("Suchbegriff") = ADRESSE.ADsube
          kopZeile.Item("Firma") = ADRESSE._ADsube
          kopZeile.Item("Funktion") = GBO.A_BO.LadeCodebezeichnung("FUNKTION", ADRESSE.ADfunktion, "A")
          kopZeile.Item("Tel-Privat") = ADRESSE.ADtelp
          kopZeile.Item("Tel-Firma") = ADRESSE.ADtelf
          kopZeile.Item("Mobil Nummer 1") = ADRESSE.ADmobil1
          kopZeile.Item("Mobil Nummer 2") = ADRESSE.ADmobil2
          kopZeile.Item("eMail") = ADRESSE.ADemail
          kopZeile.Item("Ort") = ADRESSE.ADort
          dKOP.Rows.Add(kopZeile)
          kopIndex = kopIndex + 1
        Loop
      End If

      '*** Ultragrids mit dem Datasource versorgen
      Ultragrid1.DataSource = dTO
      Ultragrid2.DataSource = dCC
      Ultragrid3.DataSource = dBCC
      UltraGrid5.DataSource = dKOP

      '*** Attachments übergeben
      Dim attCount As Long = nATT.Count
      Dim attIndex As Long = 1

      Do Until attIndex > attCount
        Dim MIVILOR As New MIVILOR
        Try
          ' Each nATT item is either a MIVILOR or a plain file path string. Assigning a string
          ' here throws, and the Catch treats the item as a path, e.g. "C:\x\Bericht.pdf" gives
          ' description and filename "Bericht.pdf", then jumps past the title-based copy.
          MIVILOR = nATT.Item(attIndex - 1)
        Catch ex As Exception
          MIVILOR = New MIVILOR
          MIVILOR.STfileorig = nATT.Item(attIndex - 1)
          MIVILOR.STdescription = MIVILOR.STfileorig.Substring(MIVILOR.STfileorig.LastIndexOf("\") + 1)
          MIVILOR.STfilename = MIVILOR.STdescription
          ' A plain path skips the copy block below and goes straight to row creation.
          GoTo ZeileAnlegen
        End Try

        ' Only titled items are copied into the temp folder. Untitled items keep their own file
        ' and store id.
        If MIVILOR.STtitel.Length > 0 Then
          Dim lIndexStart, lIndexLength As Long
          ' Extension extraction: for "doc12.pdf", the last dot is at 5, so the start is 6 and the
          ' length is 3, giving "pdf". With no dot, the start is 0 and the whole name is taken as
          ' the extension.
          lIndexStart = MIVILOR.STfilename.LastIndexOf(".") + 1
          lIndexLength = MIVILOR.STfilename.Substring(lIndexStart).Length
          Dim ldCount As Long = 1
          Dim lsLength As Long = MIVILOR.STtitel.Length
          ' Characters not allowed in Windows file names are replaced with "_" or removed. Angle
          ' brackets become parentheses, and quotes are dropped.
          Dim lsAttName As String = MIVILOR.STtitel.Replace(" ", "_").Replace("/", "_").Replace("\", "_").Replace(":", "_").Replace("*", "")
          lsAttName = lsAttName.Replace("?", "").Replace("|", "_").Replace("<", "(").Replace(">", ")").Replace("'", "").Replace(Chr(34), "")
          ' Each pass roughly halves a run of underscores, so runs of up to eight collapse to one.
          ' For example, "Plan A/B: v2?" becomes "Plan_A_B_v2".
          lsAttName = lsAttName.Replace("__", "_").Replace("__", "_").Replace("__", "_").Replace(" _ ", "_").Replace("  ", " ")
          If lsAttName.EndsWith(".") Then
            lsAttName = lsAttName.Substring(0, lsAttName.Length - 1)
          End If
          If MIVILOR.STstoreid > 0 Then
            ' The [index] suffix keeps same-titled attachments distinct, for example
            ' temp\Plan_A_B_v2_[2].pdf, which keeps the File key unique. Stored documents are read
            ' from gFilePath through xFilePath.
            lPathname = gUserApplPath & "\temp\" & lsAttName & "_[" & attIndex & "]." & MIVILOR.STfilename.Substring(lIndexStart, lIndexLength)
            ' Overwrite is on, so calling this again replaces earlier copies.
            System.IO.File.Copy(xFilePath(gFilePath & MIVILOR.STfilename), lPathname, True)
          End If
          If MIVILOR.STstoreid <= 0 Then
            lPathname = gUserApplPath & "\temp\" & lsAttName & "_[" & attIndex & "]." & MIVILOR.STfilename.Substring(lIndexStart, lIndexLength)
            ' Without a store id, STfilename is used directly as the source path.
            System.IO.File.Copy(MIVILOR.STfilename, lPathname, True)
          End If
          ' The temp copy now becomes the file, and a store id of 0 makes the File column below
          ' use it.
          MIVILOR.STfileorig = lPathname
          MIVILOR.STstoreid = 0
        End If

ZeileAnlegen:
        Dim attZeile As DataRow
        attZeile = dATT.NewRow
        attZeile.Item("Storeid") = MIVILOR.STstoreid
        attZeile.Item("Titel") = MIVILOR.STtitel
        attZeile.Item("Beschreibung") = MIVILOR.STdescription
        attZeile.Item("Dateiname") = MIVILOR.STfilename
        attZeile.Item("Originalname") = MIVILOR.STfileorig

        ' Stored documents point into gFilePath. Everything else points to STfileorig, which is
        ' either the temp copy or the raw path passed in.
        If MIVILOR.STstoreid > 0 Then
          attZeile.Item("File") = gFilePath & MIVILOR.STfilename
        Else
          attZeile.Item("File") = MIVILOR.STfileorig
        End If
        dATT.Rows.Add(attZeile)
        attIndex = attIndex + 1
      Loop

      Ultragrid4.DataSource = dATT

      '*** Titel
      Me.Tag = "NEU"
      lblHeader.Text = "Neues eMail"

      '*** Projektnummer
      txtProjektnr.Value = lProjektnr

      '*** Kategorie befüllen
      txtKategorie.DataSource = GBO.A_BO.LadeCodetabelle("KATEGORIE", "A")
      ' Each code dropdown is bound first, then preset to the entry whose text is "0".
      txtKategorie.Text = "0"

      '*** GFklasse befüllen
      txtGFklasse.DataSource = GBO.A_BO.LadeCodetabelle("GFALLKLASSE", "A")
      txtGFklasse.Text = "0"

      '*** Vertraulich befüllen
      txtGFvertraulich.DataSource = GBO.A_BO.LadeCodetabelle("VERTRAULICH", "A")
      txtGFvertraulich.Text = "0"

      '*** Projektname befüllen
      txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(txtProjektnr.Text)

      '*** Einheitennummer
      txtEinheitennr.Text = nEinheitennr
      ' When this option is not "J", the label is reused for the unit number and the class
      ' dropdown is hidden.
      If Programmoptionen.PARSY3.x6 <> "J" Then
        lblEinheitGFklasse.Text = "Einheitennummer"
        txtGFklasse.Visible = False
      End If
    Catch ex As Exception
      ' The full exception text is shown. Tables and grids filled before the failure stay as they
      ' are.
      MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in eMailversand_neu")
    End Try

  End Sub

#End Region

End Class
