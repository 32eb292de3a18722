''' <summary>
''' Declares a flat set of public delegate types at file level, outside any Namespace block, so they
''' sit directly in the project's root namespace. Every one has the same shape as
''' System.EventHandler, a Sub taking an Object sender and a plain EventArgs, so none of them
''' carries event data of its own. They are still distinct types: an instance of one cannot be
''' assigned to or combined with a variable of another, although AddressOf and Handles accept the
''' same handler method for any of them. The declarations follow ordinal, case-sensitive order of
''' their names.
''' </summary>
Public Delegate Sub AR_LST_FIBU_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub AR_SEL_ARKprojektnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Adresse_DUB_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Adresse_LST_ADfadnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Adresse_LST_ADsube_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Adresse_SEL_ADsube_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Adresse_SLM_ADsube_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Adresse_SUCHEN_EventHandler(sender As Object, e As EventArgs)
''' <summary>
''' VB identifiers are case-insensitive, so Ar_ here and the AR_ prefix above count as the same
''' text, and a new delegate whose full name differed from an existing one only by case would be
''' rejected as a duplicate declaration.
''' </summary>
Public Delegate Sub Ar_LST_ARKarechnungsnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Ar_LST_ARKvertragsnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Bank_LST_BLZname1_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Bank_SEL_BLZname1_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Baulos_LST_BLprojektnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Benutzer_LST_Aktive_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Benutzer_LST_USRbenutzer_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Benutzer_SEL_USRname_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Code_LST_CTKcodename_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Code_pos_LST_CTPcodename_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Code_pos_SEL_CTPcodename_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Dok_pj_LST_DPJprojektnr_FLR_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Dok_top_LST_DTOprojektnr_EventHandler(sender As Object, e As EventArgs)
''' <summary>
''' Unicode letters such as ä are legal in VB identifiers, but the source must stay in an encoding
''' that keeps them, because any change to that letter yields a different type name and breaks every
''' reference to it.
''' </summary>
Public Delegate Sub Dokument_Anhänge_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Dokumente_auswählen_EventHandler(sender As Object, e As EventArgs)
''' <summary>
''' ER_ sorts before Einbehalte and Er_ after it because ordinal comparison ranks uppercase R below
''' lowercase i, and lowercase i below lowercase r.
''' </summary>
Public Delegate Sub ER_BUCH_LST_ERBstandort_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub ER_DTL_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub ER_ELO_LST_ELOdatum_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Einbehalte_LST_EAKeavorlagenr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Einbehalte_pos_LST_EAPeavorlagenr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Er_LST_ELBA_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Er_LST_ERdatum_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Er_LST_ERwvnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Er_LST_FIBU_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Er_einbehalte_LST_EREwvnr_EventHandler(sender As Object, e As EventArgs)
''' <summary>
''' Because e is declared as plain EventArgs, a raiser has nothing to put in it and can pass
''' EventArgs.Empty; any detail a handler needs must come from sender or from other state.
''' </summary>
Public Delegate Sub FIBU_Detail_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Firma_LST_FIRRid_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gewerk_vorlage_LST_GWKgwvorlage_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gewerk_vorlage_pos_LST_GWPgwvorlage_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gewerk_vorlage_pos_SLM_GWPgwvorlage_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gewerke_LST_GEWprojektnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gewerke_Vergleich_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gewhst_LST_GWHprojektnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gfall_LST_GFeinheitennr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gfall_LST_GFgfnummer_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gfall_LST_GFkvertragsnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gfall_LST_GFmngid_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gfall_LST_GFmvertragsnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gfall_vorlage_LST_GVLgfvorlagenr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gfall_vtl_LST_GFVadnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gfall_vtl_LST_GFVgfnummer_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gruppe_LST_GRPbezeichnung_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gruppe_SEL_GRPbezeichnung_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gruppe_SLM_GRPbezeichnung_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gruppe_mbr_LST_GRMadnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Gruppe_mbr_LST_GRMgruppe_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub KAMPR_LST_KPRkid_EventHandler(sender As Object, e As EventArgs)
''' <summary>
''' This GU variant and the declaration on the next line are separate types with identical
''' signatures, so a variable of one does not accept an instance of the other unless a new delegate
''' is created from the same target method.
''' </summary>
Public Delegate Sub Kvertrag_LST_GU_KVKvertragsnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Kvertrag_LST_KVKvertragsnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Kvertrag_SEL_KVKvertragsnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Kvertrag_ad_LST_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Kvertrag_pos_LST_GU_KVPvertragsnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Kvertrag_pos_LST_KVPvertragsnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Kvertrag_swk_LST_KSKvertragsnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Kvertrag_swp_LST_KSPvertragsnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Kvertrag_top_LST_KVTvertragsnr_EventHandler(sender As Object, e As EventArgs)
''' <summary>
''' Invoking a variable of any of these types while it is Nothing throws a NullReferenceException,
''' whereas RaiseEvent on an event declared with the type simply does nothing when no handler is
''' attached.
''' </summary>
Public Delegate Sub Logdatei_anzeigen_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Maengel_LST_MNGeinheitennr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Maengel_LST_MNGprojektnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Maengel_SEL_MNGid_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Maengel_SLM_MNGid_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Mietverwaltung_Einheiten_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Mvertrag_IDX_LST_MVIvertragsnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Mvertrag_LST_MVKvertragsnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Mvertrag_SEL_MVKvertragsnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Mvertrag_VS_LST_MVVmonat_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Mvertrag_VS_LST_MVVvertragsnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Mvertrag_ad_LST_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Mvertrag_top_LST_MVTvertragsnr_EventHandler(sender As Object, e As EventArgs)
''' <summary>
''' A handler written as a Sub with no parameters can still be attached through AddressOf, because
''' VB's relaxed delegate conversion lets a method omit all of the delegate's parameters.
''' </summary>
Public Delegate Sub OrdnerTree_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Ort_LST_ORTort_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Ort_SEL_ORTort_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Projekt_LST_PJname_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Projekt_SEL_PJname_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Projekt_SLM_PJname_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Top_LST_TOPprojektnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Top_SEL_TOPprojektnr_EventHandler(sender As Object, e As EventArgs)
''' <summary>
''' Changing the parameter list of one declaration changes the required handler signature for every
''' event and variable declared with that type, while all the other types stay unaffected.
''' </summary>
Public Delegate Sub Top_UPL_TOPprojektnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Top_status_LST_TSTadnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Top_status_LST_TSTprojektnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub VBTAPI_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Wcode_LST_WCDwcode_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Wiedervorlage_LST_TMNbenutzer_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Wvertrag_LST_WVgewerknr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Wvertrag_LST_WVprojektnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Wvertrag_SEL_WVprojektnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Wvertrag_ea_LST_WVEwvnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Wvertrag_nachtrag_LST_WVNwvnr_EventHandler(sender As Object, e As EventArgs)
''' <summary>
''' Each of these types is a multicast delegate: when several handlers are combined, Invoke runs
''' them in the order they were added, and an exception thrown by one stops the remaining handlers
''' from running.
''' </summary>
Public Delegate Sub Zahlplan_LST_ZPKzpname_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Zahlplan_pos_LST_ZPPzpname_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Zahlung_KTA_KTAibanCrd_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Zahlung_LST_ZLGarechnungsnr_EventHandler(sender As Object, e As EventArgs)
Public Delegate Sub Zahlung_LST_ZLGvertragsnr_EventHandler(sender As Object, e As EventArgs)
''' <summary>
''' Despite Click in its name, e is declared as plain EventArgs like every other type here; the
''' lowercase initial places this name after all uppercase-initial names in ordinal order.
''' </summary>
Public Delegate Sub eMailversand_Anhänge_FLR_Dokument_Click_EventHandler(sender As Object, e As EventArgs)
''' <summary>
''' sender is typed Object, so a handler must cast it before using members of the raiser; DirectCast
''' throws InvalidCastException on an object of another type, while TryCast returns Nothing instead.
''' </summary>
Public Delegate Sub eMailversand_Verteiler_EventHandler(sender As Object, e As EventArgs)
