' Handles the toolbar, tab, splitter and timer events of a form with a top and a bottom tab set,
' where each tab page holds a panel identified by its name (pnConto, pnArticoli, pnCruscotti and
' so on). The first time a page is selected, its name is added to strTsPageEntered and its panel
' gets a default filter through CaricaGrigliaDefault. Later selections of that page only refresh
' the toolbar through VisMenu. Each grid keeps a list of filter strings (arConto, arArti, ...)
' with a current index, and a reload runs the filter at that index again. Filters are conditions
' joined by "§". Dashboard and chart panels load only when oCleKons.CheckDWE returns True, and the
' timer refreshes them unless oCleKons.dIntervallo is zero.
Imports SytaVan.CLN__STD
Imports SytaVan.CLN__STR
#If Not BNDK = "Y"
Imports SytaVan.CLE__APP
Imports SytaVan.CLE__CLI
Imports SytaVan.CLE__DIZ
Imports SytaVan.CLE__TERM
Imports SytaVan.CLS__FORM
Imports SytaVan.CLS__PARAMS
Imports SytaVan.CLS__BROWSER
Imports SytaVan.CLS__MENU
Imports SytaVan.CLS__PIANI
#End If
Imports SytaVan.CLE__CLDP
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports SytaVan.CLE__CZOO
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab

Partial Public Class FRMDKKONS
	Inherits FRM__CHIL

#Region " Tool Bar events"
	''' <summary>
	''' Dashboards are reloaded only when CheckDWE passes and ResettaCruscotti reports success; any
	''' exception is passed to GestError, so it does not leave the event handler.
	''' </summary>
	Public Overridable Sub tlbResettaCruscotto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbResettaCruscotto.ItemClick
		Try
			If oCleKons.CheckDWE() Then
				If ResettaCruscotti() Then
					RicaricaCruscotti()
				End If
			End If
		Catch ex As Exception
			Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
		End Try
	End Sub
	Public Overridable Sub tlbStampaCruscotti_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbStampaCruscotto.ItemClick
		Try
			If oCleKons.CheckDWE() Then
				' The print runs only after the same CheckDWE gate, and StampaCrus is called with
				' 0.
				StampaCrus(0)
			End If
		Catch ex As Exception
			Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
		End Try
	End Sub
	Public Overridable Sub tlbAggiornaCruscotti_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbAggiornaCruscotti.ItemClick
		Try
			If oCleKons.CheckDWE() Then
				RicaricaCruscotti()
			End If
		Catch ex As Exception
			Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
		End Try
	End Sub
	Public Overridable Sub tlbRicaricaGriglia_ItemClick(ByVal sender As System.Object, _
		 ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbRicaricaGriglia.ItemClick
		' The grid panel is taken as the first child of the first control on the selected page of
		' whichever tab set holds focus.
		Dim oCtrl As Control = Nothing
		Try
			If tsKonsTop.ContainsFocus Then
				oCtrl = tsKonsTop.SelectedTabPage.Controls(0).Controls(0)
			End If
			' This check runs after the top one, so if both tab sets report focus, the bottom
			' panel is used.
			If tsKonsBottom.ContainsFocus Then
				oCtrl = tsKonsBottom.SelectedTabPage.Controls(0).Controls(0)
			End If

			If oCtrl Is Nothing Then
				oApp.MsgBoxErr(oApp.Tr(Me, 129683542847121518, "Posizionarsi prima sulla griglia da aggiornare"))
				Exit Sub
			End If

			' Only controls whose type name contains "NTSPanel" hold a grid; anything else is
			' rejected before the cursor changes.
			If oCtrl.GetType().ToString.IndexOf("NTSPanel") = -1 Then
				'Non è un'area che contiene la griglia
				oApp.MsgBoxErr(oApp.Tr(Me, 129683522688014116, "Posizionarsi prima sulla griglia da aggiornare"))
				Exit Sub
			End If

			Me.Cursor = Cursors.WaitCursor

			' Each grid re-runs the filter at its current history index with bDaRecent True, so
			' the history list is neither trimmed nor extended; an empty list means no query has
			' run yet, and nothing happens.
			Select Case oCtrl.Name

				Case "pnConto"
					If arConto.Count > 0 Then
						' Ricarica l'ultima query eseguita
						ContoCaricaGriglia(arConto(nContoQueryCorrente).ToString(), True)
					End If

				Case "pnArticoli"
					If arArti.Count > 0 Then
						' Ricarica l'ultima query eseguita
						ArtiCaricaGriglia(arArti(nArtiQueryCorrente).ToString, True)
					End If

				Case "pnOfferte"
					If arOff.Count > 0 Then
						' Ricarica l'ultima query eseguita
						OffCaricaGriglia(arOff(nOffQueryCorrente).ToString, True)
					End If

				Case "pnOrdini"
					If arOrd.Count > 0 Then
						' Ricarica l'ultima query eseguita
						OrdCaricaGriglia(arOrd(nOrdQueryCorrente).ToString, True)
					End If

				Case "pnMagaz"
					If arMag.Count > 0 Then
						' Ricarica l'ultima query eseguita
						MagCaricaGriglia(arMag(nMagQueryCorrente).ToString(), True)
					End If

				Case "pnProposte"
					If arProp.Count > 0 Then
						' Ricarica l'ultima query eseguita
						PropCaricaGriglia(arProp(nPropQueryCorrente).ToString, True)
					End If

				Case "pnScadenze"
					If arScad.Count > 0 Then
						' Ricarica l'ultima query eseguita
						ScadCaricaGriglia(arScad(nScadQueryCorrente).ToString, True, ckRbEmesseNoScad.Checked)
					End If

				Case "pnLavorazioni"
					If arLav.Count > 0 Then
						' Ricarica l'ultima query eseguita
						LavCaricaGriglia(arLav(nLavQueryCorrente).ToString, True)
					End If

				Case "pnListini"
					If arList.Count > 0 Then
						' Ricarica l'ultima query eseguita
						ListCaricaGriglia(arList(nListQueryCorrente).ToString, True)
					End If

				Case "pnSconti"
					If arSco.Count > 0 Then
						' Ricarica l'ultima query eseguita
						ScoCaricaGriglia(arSco(nScoQueryCorrente).ToString, True)
					End If

				' Dashboards and charts keep no filter history; they are rebuilt directly once
				' CheckDWE passes.
				Case "pnCruscotti"
					If oCleKons.CheckDWE Then
						RicaricaCruscotti()
					End If

				Case "pnGrafici"
					If oCleKons.CheckDWE Then
						RicaricaGrafici()
					End If
			End Select

		Catch ex As Exception
			Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
		Finally
			' Runs on every exit, including the early Exit Sub paths, which leave the cursor at
			' its default.
			Me.Cursor = Cursors.Default
		End Try
	End Sub

	Public Overridable Sub tlbGuida_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbGuida.ItemClick
		' Opens help by simulating an F1 keypress for the focused control.
		SendKeys.Send("{F1}")
	End Sub

	Public Overridable Sub tlbEsci_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tlbEsci.ItemClick
		Me.Close()
	End Sub



#End Region

	''' <summary>
	''' VisMenu runs on every selection. strTsPageEntered works as a list of visited pages: for
	''' example, after "TPCONTO;" has been appended, selecting that page again skips loading.
	''' </summary>
	Public Overridable Sub tsKonsTop_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tsKonsTop.SelectedPageChanged
		Try
			VisMenu(e.Page.Controls(0))

			'se la tabella è già stata caricata esce facendo solo selezionare la pagina senza ricaricare.
			If strTsPageEntered.IndexOf(e.Page.Name.ToUpper & ";") > -1 Then
				Exit Sub
			End If

			strTsPageEntered += e.Page.Name.ToUpper & ";"

			CaricaGrigliaDefault(e.Page.Controls(0))

		Catch ex As Exception
			Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
		End Try
	End Sub

	''' <summary>
	''' Shares strTsPageEntered with the top tab set, so a page name recorded from either set is
	''' treated as already loaded.
	''' </summary>
	Public Overridable Sub tsKonsBottom_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tsKonsBottom.SelectedPageChanged
		Try
			VisMenu(e.Page.Controls(0))
			If strTsPageEntered.IndexOf(e.Page.Name.ToUpper & ";") > -1 Then
				Exit Sub
			End If

			strTsPageEntered += e.Page.Name.ToUpper & ";"

			' Carica ciò che è specificato nel Default
			CaricaGrigliaDefault(e.Page.Controls(0))

		Catch ex As Exception
			Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
		End Try
	End Sub

	''' <summary>
	''' The panel to load is chosen by the name of the first child of oCtrl. Returns True when there
	''' is nothing to load or loading succeeds, and False when dashboards or charts are unavailable
	''' or an exception is caught, because the function result is never assigned on that path.
	''' </summary>
	Public Overridable Function CaricaGrigliaDefault(ByRef oCtrl As Control) As Boolean
		Dim strWhere As String = ""
		Dim nSt As Integer = 0

		Try
			If oCtrl.Controls.Count = 0 Then Return True

			' Carica ciò che è specificato nel Default
			Select Case oCtrl.Controls(0).Name
				Case "pnConto"

				Case "pnArticoli"
					' Carica nella pagina Articoli
					ArtiCaricaGriglia("", False)

				Case "pnOfferte"
					' The delivery-date cutoff is today, or today plus nDays when nDays is not
					' zero; for example, nDays = 7 gives the date one week ahead.
					Dim d As DateTime = System.DateTime.Now
					Dim strDataCons As String = d.ToShortDateString()

					If nDays <> 0 Then
						d = System.DateTime.Now
						Dim dd As DateTime = d.AddDays(nDays)
						strDataCons = dd.ToShortDateString
					End If

					' The cutoff is converted to an SQL date literal by CDataSQL and appended as
					' the last "§"-joined condition.
					OffCaricaGriglia("td_tipork='!'§mo_abband='N'§td_annull='N'§td_chiuso='N'§mo_flevas='C'§mo_datcons <= " & CLN__STD.CDataSQL(strDataCons), False)

				Case "pnOrdini"
					' Carica in Ordini
					Dim d As DateTime = System.DateTime.Now
					Dim strDataCons As String = d.ToShortDateString

					If nDays <> 0 Then
						d = System.DateTime.Now
						Dim dd As DateTime = d.AddDays(nDays)
						strDataCons = dd.ToShortDateString
					End If

					' Serve a non caricare gli ordini in unico giorno.
					If CBool(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "NoLoadOrd", "0", " ", "0")) Then
						strDataCons = CLN__STD.IntSetDate("01/01/1900")
					End If

					OrdCaricaGriglia("td_tipork<>'Q'§td_tipork<>'$'§td_tipork<>'V'§mo_flevas='C'§td_tipork<>'Y'§mo_datcons <= " & CLN__STD.CDataSQL(strDataCons), False)

				Case "pnMagaz"

				Case "pnProposte"
					' Carica in Proposte
					PropCaricaGriglia("ol_tipork<>'Y'§ol_stato='S'", False)

				Case "pnScadenze"
					' The due-date horizon comes from the GGScadenzeOnLoad setting, with 15 as the
					' default; for example, 15 gives today plus 15 days.
					nSt = CLN__STD.NTSCInt(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "GGScadenzeOnLoad", "15", " ", "15"))
					Dim d As DateTime = System.DateTime.Now
					Dim dd As DateTime = d.AddDays(nSt)
					Dim strDataScad As String = dd.ToShortDateString

					ScadCaricaGriglia("sc_flsaldato='N'§sc_codincdiff=0§sc_datsca<=" & CLN__STD.CDataSQL(strDataScad), _
					 False, ckRbEmesseNoScad.Checked)

				Case "pnLavorazioni"
					' Carica in Lavorazioni
					Dim d As DateTime = System.DateTime.Now
					Dim strDataCons As String = d.ToShortDateString

					If nDays <> 0 Then
						d = System.DateTime.Now
						Dim dd As DateTime = d.AddDays(nDays)
						strDataCons = dd.ToShortDateString
					End If


					LavCaricaGriglia("at_flevas='C'§at_terzista|='N'|='I'§mo_datcons <= " & CLN__STD.CDataSQL(strDataCons), False)

				Case "pnListini"

				Case "pnSconti"

				Case "pnCruscotti"
					' The panel is hidden first so that it stays hidden when CheckDWE fails; it is
					' shown only after the check passes, and then reloaded.
					oCtrl.Controls(0).Visible = False

					If Not oCleKons.CheckDWE() Then
						oCtrl.Controls(0).Visible = False
						Return False
					End If
					oCtrl.Controls(0).Visible = True
					RicaricaCruscotti()

				Case "pnAgenda"
					' The agenda loads only if cePlan has been created.
					If Not cePlan Is Nothing Then
						cePlan.GetData()
					End If

				Case "pnGrafici"
					oCtrl.Controls(0).Visible = False
					If Not oCleKons.CheckDWE() Then
						oCtrl.Controls(0).Visible = False
						Return False
					End If

					oCtrl.Controls(0).Visible = True
					RicaricaGrafici()

			End Select
			Return True
		Catch ex As Exception
			Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
		End Try
	End Function

	Public Overridable Sub splitterMain_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles splitterMain.SplitterMoved
		Try
			' Sizes are recalculated only when a dashboard panel is showing in either tab set; a
			' bottom page without a child panel counts as not showing one.
			If (tsKonsBottom.SelectedTabPage.Controls(0).Controls.Count = 0 OrElse _
			 tsKonsBottom.SelectedTabPage.Controls(0).Controls(0).Name <> "pnCruscotti") AndAlso _
			 tsKonsTop.SelectedTabPage.Controls(0).Controls(0).Name <> "pnCruscotti" Then
				Return
			End If

			RicalcolaDimensioni()
		Catch ex As Exception
			Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
		End Try
	End Sub

	Public Overridable Sub pnMainTop_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnMainTop.Resize
		Try
			RicalcolaDimensioni()
		Catch ex As Exception
			Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
		End Try
	End Sub

	''' <summary>
	''' Shows the current filter of the named grid in a message, with each "§" replaced by " e" and
	''' a new line; an unrecognised name shows an empty message.
	''' </summary>
	Public Overridable Function VisFiltro(ByVal strOggetto As String) As Boolean
		Dim nSt As Integer = 0
		Dim strTmp As String = ""
		Dim strElaborazione As String = ""

		Try

			Select Case strOggetto
				Case "Conto"
					strTmp = arConto(nContoQueryCorrente).ToString

				Case "Articoli"
					'Ricava il filtro
					strTmp = arArti(nArtiQueryCorrente).ToString

					' An Articoli filter begins with three "§"-separated fields before its
					' conditions: a warehouse mode (-1, 0 or 1), the selected warehouses, and a
					' stock-test code. These fields are turned into readable lines. For example,
					' "0§§1§cond" gives "Magazzino: Tutti i magazzini", then "Test esist.:
					' esistenza minori di 0", then a blank line, then "cond".
					nSt = strTmp.IndexOf("§")

					'Gestione del Magazzino di partenza
					Select Case CLN__STD.NTSCInt(strTmp.Substring(0, nSt))
						Case -1
							strElaborazione = oApp.Tr(Me, 129188447490205078, "Magazzino: Ignora magazzino") & vbCrLf
						Case 0
							strElaborazione = oApp.Tr(Me, 129188447689482422, "Magazzino: Tutti i magazzini") & vbCrLf
						Case 1
							' Mode 1 adds no line break, so the warehouse list from the next field
							' follows on the same line.
							strElaborazione = oApp.Tr(Me, 129188447705878906, "Solo i magazzini: ")
					End Select

					'Elimina il codice magazzino e separatore
					strTmp = strTmp.Substring(nSt + 1)
					' If a separator is missing, IndexOf returns -1 and Substring throws;
					' GestError handles it, and the function returns False.
					nSt = strTmp.IndexOf("§")

					'Gestione sel.Magazzino
					If strTmp.Substring(0, nSt) <> "" Then
						strElaborazione &= strTmp.Substring(0, nSt) & vbCrLf
					End If

					strTmp = strTmp.Substring(nSt + 1)
					nSt = strTmp.IndexOf("§")

					'Gestione Test.Esistenze
					Select Case CLN__STD.NTSCStr(strTmp.Substring(0, nSt))
						Case " "
							strElaborazione &= oApp.Tr(Me, 129188448535234375, "Test esist.: Tutto")
						Case "1"
							strElaborazione &= oApp.Tr(Me, 129188448795947266, "Test esist.: esistenza minori di 0")
						Case "2"
							strElaborazione &= oApp.Tr(Me, 129188448810664062, "Test esist.: esistenza minore di scorta minima")
						Case "3"
							strElaborazione &= oApp.Tr(Me, 129188448822988281, "Test esist.: esistenza minore di disponibilità")
						Case "4"
							strElaborazione &= oApp.Tr(Me, 129188448836103516, "Test esist.: esistenza minore di disponibilità netta")
					End Select

					strTmp = strTmp.Substring(nSt + 1)

					strTmp = strElaborazione + vbCrLf + strTmp

				Case "Offerte"
					strTmp = arOff(nOffQueryCorrente).ToString

				Case "Ordini"
					strTmp = arOrd(nOrdQueryCorrente).ToString

				Case "Magaz"
					strTmp = arMag(nMagQueryCorrente).ToString

				Case "Proposte"
					strTmp = arProp(nPropQueryCorrente).ToString

				Case "Scadenze"
					strTmp = arScad(nScadQueryCorrente).ToString

				Case "Lavorazioni"
					strTmp = arLav(nLavQueryCorrente).ToString

				Case "Listini"
					strTmp = arList(nListQueryCorrente).ToString

				Case "Sconti"
					strTmp = arSco(nScoQueryCorrente).ToString

			End Select

			strTmp = strTmp.Replace("§", " e" & vbCrLf)
			oApp.MsgBoxInfo(strTmp)

			' Reached only after the message is shown; every caught error leaves the result False.
			VisFiltro = True
		Catch ex As Exception
			Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
		End Try
	End Function

	Public Overridable Sub tmTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmTimer.Tick
		Try

			' An interval of zero turns automatic refresh off, so each tick returns at once.
			If oCleKons.dIntervallo = Decimal.Zero Then
				Exit Sub
			End If

			If oCleKons.CheckDWE() Then
				RicaricaCruscotti()
				RicaricaGrafici()
			End If

		Catch ex As Exception
			Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
		End Try
	End Sub

	'Visualizzazione degli elementi del menu
	Public Overridable Function VisMenu(ByRef oCtrl As Control) As Boolean
		Try
			' In this mode, all grid-specific toolbar items are hidden first, and then only the
			' item for the active panel is shown again; several panels show none.
			If IsBis() Then

				tlbConto.Visible = False
				tlbArticoli.Visible = False
				tlbOfferte.Visible = False
				tlbOrdini.Visible = False
				tlbLavoraz.Visible = False
				tlbMagaz.Visible = False
				tlbProposte.Visible = False
				tlbCruscotti.Visible = False

				Select Case oCtrl.Controls(0).Name
					Case "pnConto"
						GctlSetVisEnab(tlbConto, True)

					Case "pnArticoli"
						GctlSetVisEnab(tlbArticoli, True)

					Case "pnOfferte"
						GctlSetVisEnab(tlbOfferte, True)

					Case "pnOrdini"
						GctlSetVisEnab(tlbOrdini, True)

					Case "pnMagaz"
						GctlSetVisEnab(tlbMagaz, True)

					Case "pnProposte"
						GctlSetVisEnab(tlbProposte, True)

					Case "pnScadenze"

					Case "pnLavorazioni"

					Case "pnListini"

					Case "pnSconti"

					Case "pnCruscotti"
						GctlSetVisEnab(tlbCruscotti, True)

					Case "pnAgenda"

					Case "pnGrafici"
				End Select
			Else
				' Outside that mode, only the dashboard button depends on the panels: it is shown
				' when either tab set displays pnCruscotti. A bottom page with no panel raises an
				' error message and returns False.
				If tsKonsBottom.SelectedTabPage.Controls(0).Controls.Count = 0 Then
					oApp.MsgBoxErr(oApp.Tr(Me, 131001067135582155, "Il pannello non è stato configurato per contenere informzioni"))
					Return False
				End If

				If tsKonsBottom.SelectedTabPage.Controls(0).Controls(0).Name = "pnCruscotti" OrElse _
				 tsKonsTop.SelectedTabPage.Controls(0).Controls(0).Name = "pnCruscotti" Then
					GctlSetVisEnab(tlbCruscotti, True)
				Else
					tlbCruscotti.Visible = False
				End If
			End If
			Return True
		Catch ex As Exception
			Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
		End Try
	End Function

#Region " Conto "

	''' <summary>
	''' Opens CONTO for the current company with strWhere into dsConto, then binds table ANAGRA to
	''' grConto through dcConto. Returns False when the open fails or an exception is caught.
	''' </summary>
	Public Overridable Function ContoCaricaGriglia(ByVal strWhere As String, _
	 ByVal bDaRecent As Boolean) As Boolean
		Dim i As Integer

		Try
			VisualizzaOggetto(pnConto)
			Me.Cursor = Cursors.WaitCursor

			'Open tabella Conto e link a griglia 
			If Not oCleKons.Apri("CONTO", DittaCorrente, strWhere, dsConto) Then
				Return False
			End If

			dcConto.DataSource = dsConto.Tables("ANAGRA")
			' The freshly loaded rows are accepted so they start without pending changes before
			' the binding is reset and moved to the first row.
			dsConto.AcceptChanges()
			dcConto.ResetBindings(False)
			dcConto.MoveFirst()

			grConto.DataSource = dcConto

			' Only new queries that return rows enter the history, so empty results and reloads
			' leave it unchanged.
			If Not bDaRecent And dsConto.Tables("ANAGRA").Rows.Count > 0 Then
				If arConto.Count > 0 Then
					' Entries after the current index are dropped; the loop bound is evaluated
					' once. For example, with 5 entries and index 2, the loop runs for i = 3 and
					' 4, leaving 3 entries; after the Add there are 4, and the index is 3.
					For i = nContoQueryCorrente + 1 To arConto.Count - 1
						arConto.RemoveAt(arConto.Count - 1)
					Next
				End If

				' Once 20 entries exist, the oldest is removed before the Add, so the history
				' never holds more than 20.
				If arConto.Count > 19 Then
					arConto.RemoveAt(0)
				End If

				arConto.Add(strWhere)
				nContoQueryCorrente = arConto.Count - 1
			End If


			' Runs after the history and index are updated, so it sees the new position.
			ContoBloccasbloccaPrecSucc()

			Return True
		Catch ex As Exception
			Dim strErr As String = GestError(ex, Me, , oApp.InfoError, oApp.ErrorLogFile)
		Finally
			Me.Cursor = Cursors.Default
		End Try

	End Function

#End Region


End Class
