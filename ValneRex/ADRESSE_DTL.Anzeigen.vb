' Fills the address detail control either with blank defaults for a new address or with the values
' of an existing record taken from the event arguments. The caller passes an ADRESSE_Args in e: a
' Nothing record selects the blank path, and any other record is copied field by field into the
' editors. Me.Tag records the mode as "NEU" or "UPD" for the rest of the control. Both paths then
' load the group membership list for the address number and the contact info. Any exception stops
' the fill and is shown in a message box.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinToolbars
Imports GBO
Imports VELLENIA

Partial Public Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Builds the whole form state in one call. lADfadnr and lADemail are only used when no record
    ''' is supplied; an existing record brings its own values for those fields.
    ''' </summary>
    Public Sub ADRESSE_DTL_show(sender As Object, e As EventArgs, ByVal lADfadnr As Long, Optional ByVal lADemail As String = "")
        Try
            ' The tab keyed "unsichtbar" is hidden again on every call, whichever path follows.
            TabControl.Tabs("unsichtbar").Visible = False
            ADRESSE_DTL_colors()
            gSec = "2"


            ' CType throws if e is not an ADRESSE_Args. The Catch below turns that into the error
            ' message box, and no field is filled.
            Dim args = CType(e, ADRESSE_Args)

            mRec = args.ADRESSE_Get
            If mRec Is Nothing Then
                Trace.WriteLine("Neuer Kontakt (leer)")
                Me.Tag = "NEU"
                lblHeader.Text = "Neue Adresse"

                ' A new address gets its number up front from GetNewRecordID("AD"). The group list
                ' at the end of the method is therefore loaded for this number, even though
                ' nothing has been saved.
                TxtADadnr.Text = GBO.A_BO.GetNewRecordID("AD")
                TxtADadtype.Text = Nothing

                ' Each code-table combo gets its data source before its value is set, so the
                ' default value can match an entry in the freshly loaded list. "1" and "0" are the
                ' keys chosen here as defaults.
                TxtADanrede.DataSource = LadeCodetabelle("ANREDE", "A")
                TxtADanrede.Value = "1"
                TxtADbriefa.Value = Nothing

                TxtADtitel.DataSource = LadeCodetabelle("TITEL", "A")
                TxtADtitel.Value = "0"

                TxtADtitelB.DataSource = LadeCodetabelle("TITELB", "A")
                TxtADtitelB.Value = "0"

                txtADsprache.DataSource = LadeCodetabelle("SPRACHE", "A")
                txtADsprache.Value = "0"

                TxtADznf1.Text = Nothing
                TxtADvnf2.Text = Nothing
                TxtADsube.Text = Nothing
                TxtADstrasse.Text = Nothing
                TxtADstrobjekt.Text = Nothing
                TxtADland.DataSource = LadeCodetabelle("LAND", "A")
                TxtADland.Value = gUSRland
                TxtADplz.Text = Nothing
                TxtADort.Text = Nothing


                ' The new path fills this combo from LadeCodetabelle_ZUSENDEKENNZEICHEN("F"),
                ' while the edit path loads the "ZUSENDEKENNZEICHEN" table with "A". The "P" set
                ' here must match an item, because the group list call at the end reads
                ' SelectedItem.DataValue.
                TxtADzuskennz.DataSource = LadeCodetabelle_ZUSENDEKENNZEICHEN("F")
                TxtADzuskennz.Text = "P"

                txtADfunktion.DataSource = LadeCodetabelle("FUNKTION", "A")
                txtADfunktion.Value = "0"

                txtADquelle.DataSource = LadeCodetabelle("ADRESSHERKUNFT", "A")
                txtADquelle.Value = "0"

                ChkADnomail.Checked = False

                TxtADledname.Text = Nothing
                TxtADberuf.Text = Nothing

                TxtADtelp.Text = Nothing
                TxtADfaxp.Text = Nothing
                TxtADtelf.Text = Nothing
                TxtADfaxf.Text = Nothing
                TxtADsipnr.Text = Nothing
                TxtADmobil1.Text = Nothing
                TxtADmobil2.Text = Nothing

                TxtADgebdatum.Text = Nothing
                TxtADfamstand.DataSource = LadeCodetabelle("FAMILIENSTAND", "A")
                TxtADfamstand.Value = "0"

                TxtADstaatsb.DataSource = LadeCodetabelle("STAATSBÜRGERSCH", "A")
                TxtADstaatsb.Value = "0"

                TxtADemail.Text = lADemail
                TxtADinternet.Text = Nothing
                ' The caller's lADfadnr is only used in this branch; an existing record keeps its
                ' own ADfadnr.
                TxtADfadnr.Text = lADfadnr


                TxtADbemerkung.Text = Nothing

                TxtADfoto.Text = 0

                TxtADbankblz.Text = Nothing
                TxtADbank.Text = Nothing
                TxtADbankbic.Text = Nothing
                TxtADbankkonto.Text = Nothing
                TxtADbankiban.Text = Nothing

                TxtADfinummer.Text = Nothing
                TxtADuid.Text = Nothing

                txtADxname.Value = Nothing
                txtADxid.Value = Nothing
                ' The current Windows user is pre-entered as responsible person, last changer and
                ' creator. The two timestamps stay empty.
                txtADzustaendig.Value = gWinUser
                TxtADloek.Text = Nothing

                TxtADaeda.Text = Nothing
                TxtADaeuser.Text = gWinUser
                TxtADerda.Text = Nothing
                TxtADeruser.Text = gWinUser
                txtSUBE.Text = Nothing
                ' A non-empty newMail overrides the lADemail parameter written above. For example,
                ' lADemail "a@x" with newMail "b@y" leaves "b@y" in the field.
                If newMail = "" Then
                Else
                    TxtADemail.Text = newMail
                End If
            Else
                Trace.WriteLine("Neu aus Kontakten: " & mRec.ADsube)
                ' Me.Parent is read directly, so the control must already be placed on a parent
                ' here. Otherwise the resulting exception ends in the error box.
                Trace.WriteLine("Me.Parent.Name=" & Me.Parent.Name)
                Trace.WriteLine("Me.Parent.Text=" & Me.Parent.Text)
                ' A record arriving in a parent titled "Neuanlage aus Outlook" is prefilled from
                ' the record but still marked "NEU". Any other parent opens it as an update.
                If Trim(Me.Parent.Text) = "Neuanlage aus Outlook" Then
                    Me.Tag = "NEU"
                    lblHeader.Text = "Kontakt in Pelvetor übertragen"
                Else
                    Me.Tag = "UPD"
                    lblHeader.Text = "Adresse » " & Trim(mRec.ADsube) & " «"
                End If


                TxtADadnr.Text = mRec.ADadnr

                Trace.WriteLine("Anrede=" & mRec.ADanrede)
                Trace.WriteLine("TitelB=" & mRec.ADtitelB)
                Trace.WriteLine("Titel=" & mRec.ADtitel)

                Trace.WriteLine("Funktion=" & mRec.ADfunktion)
                Trace.WriteLine("Sprache=" & mRec.ADsprache)
                Trace.WriteLine("Land=" & mRec.ADland)
                Trace.WriteLine("ZusKZ=" & mRec.ADzuskennz)
                Trace.WriteLine("Herkunft=" & mRec.ADquelle)
                Trace.WriteLine("Staatsb=" & mRec.ADstaatsb)
                Trace.WriteLine("Stand=" & mRec.ADfamstand)

                TxtADadtype.Text = mRec.ADadtype


                TxtADanrede.DataSource = GBO.A_BO.LadeCodetabelle("ANREDE", "A")
                ' Several combos in this branch are set through Text rather than Value, as the
                ' record value is assigned as it stands.
                TxtADanrede.Text = mRec.ADanrede
                TxtADbriefa.Value = mRec.ADbriefa

                TxtADtitel.DataSource = GBO.A_BO.LadeCodetabelle("TITEL", "A")
                TxtADtitel.Text = mRec.ADtitel

                TxtADtitelB.DataSource = GBO.A_BO.LadeCodetabelle("TITELB", "A")
                TxtADtitelB.Value = mRec.ADtitelB

                txtADsprache.DataSource = GBO.A_BO.LadeCodetabelle("SPRACHE", "A")
                txtADsprache.Value = mRec.ADsprache

                TxtADznf1.Text = mRec.ADznf1
                TxtADvnf2.Text = mRec.ADvnf2
                TxtADsube.Text = mRec.ADsube
                TxtADstrasse.Text = mRec.ADstrasse
                TxtADstrobjekt.Text = mRec.ADstrobjekt
                TxtADland.DataSource = GBO.A_BO.LadeCodetabelle("LAND", "A")
                TxtADland.Text = mRec.ADland
                TxtADplz.Text = mRec.ADplz
                TxtADort.Text = mRec.ADort

                TxtADzuskennz.DataSource = GBO.A_BO.LadeCodetabelle("ZUSENDEKENNZEICHEN", "A")
                TxtADzuskennz.Text = mRec.ADzuskennz

                txtADfunktion.DataSource = GBO.A_BO.LadeCodetabelle("FUNKTION", "A")
                txtADfunktion.Text = mRec.ADfunktion


                txtADquelle.DataSource = GBO.A_BO.LadeCodetabelle("ADRESSHERKUNFT", "A")
                txtADquelle.Text = mRec.ADquelle


                ChkADnomail.Checked = mRec.ADnomail

                TxtADledname.Text = mRec.ADledname
                TxtADberuf.Text = mRec.ADberuf

                TxtADtelp.Text = mRec.ADtelp
                TxtADfaxp.Text = mRec.ADfaxp
                TxtADtelf.Text = mRec.ADtelf
                TxtADfaxf.Text = mRec.ADfaxf
                TxtADsipnr.Text = mRec.ADsipnr
                TxtADmobil1.Text = mRec.ADmobil1
                TxtADmobil2.Text = mRec.ADmobil2

                ' Dates on or before 1 Jan 1900 count as "no date", and the editor is cleared for
                ' them.
                If mRec.ADgebdatum > #1/1/1900# Then
                    TxtADgebdatum.Text = mRec.ADgebdatum
                Else
                    TxtADgebdatum.Text = Nothing
                End If
                TxtADfamstand.DataSource = LadeCodetabelle("FAMILIENSTAND", "A")
                TxtADfamstand.Text = mRec.ADfamstand

                TxtADstaatsb.DataSource = LadeCodetabelle("STAATSBÜRGERSCH", "A")
                TxtADstaatsb.Text = mRec.ADstaatsb


                TxtADemail.Text = mRec.ADemail


                TxtADinternet.Text = mRec.ADinternet


                TxtADfadnr.Text = mRec.ADfadnr


                TxtADbemerkung.Text = mRec.ADbemerkung

                TxtADfoto.Text = mRec.ADfoto


                TxtADbankblz.Text = mRec.ADbankblz
                TxtADbank.Text = mRec.ADbank
                TxtADbankbic.Text = mRec.ADbankbic
                TxtADbankkonto.Text = mRec.ADbankkonto
                TxtADbankiban.Text = mRec.ADbankiban

                TxtADfinummer.Text = mRec.ADfinummer
                TxtADuid.Text = mRec.ADuid

                txtADxid.Text = mRec.ADxid
                txtADxname.Text = mRec.ADxname
                txtADzustaendig.Text = mRec.ADzustaendig

                TxtADloek.Text = mRec.ADloek

                ' The change and creation timestamps use the same 1900 cutoff as the birth date,
                ' leaving the editor empty for dates on or before it.
                If mRec.ADaeda > #1/1/1900# Then
                    TxtADaeda.Text = mRec.ADaeda
                Else
                    TxtADaeda.Text = Nothing
                End If
                TxtADaeuser.Text = mRec.ADaeuser
                If mRec.ADerda > #1/1/1900# Then
                    TxtADerda.Text = mRec.ADerda
                Else
                    TxtADerda.Text = Nothing
                End If
                TxtADeruser.Text = mRec.ADeruser

                ' This field is filled from the record's _ADsube member, not ADsube.
                txtSUBE.Text = mRec._ADsube
            End If
            ' This runs after both branches, using the address number now in TxtADadnr and the key
            ' of the selected dispatch code. If no item is selected, SelectedItem is Nothing and
            ' the call fails into the Catch.
            Gruppe_mbr_LST_GRMadnr1.Gruppe_mbr_LST_GRMadnr_show(TxtADadnr.Value, TxtADzuskennz.SelectedItem.DataValue)

            xxxKontaktart.DataSource = LadeCodetabelle("KONTAKTART", "A")
            ' Contact types are loaded before Kontaktinfos_einlesen is called, so their data
            ' source is already in place when that method runs.
            Kontaktinfos_einlesen()
        Catch ex As Exception
            ' The error is shown with its full exception text and is not rethrown. Fields set
            ' before the failure keep their values.
            MsgBox(ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in ADRESSE_DTL_show")
        End Try
    End Sub


    ''' <summary>
    ''' Header, tab and bottom areas take their appearance from shared global appearance objects, so
    ''' all detail forms look the same.
    ''' </summary>
    Private Sub ADRESSE_DTL_colors()
        grpHeader.Appearance = gAppHeader
        TabControl.Appearance = gAppTab
        TabControl.ActiveTabAppearance = gAppTabActiv
        TabControl.ClientAreaAppearance = gAppTabClient
        grpBottom.Appearance = gAppBottom
    End Sub
End Class
