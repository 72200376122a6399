' Toolbar handlers of the FRMDKKONS form act on the rows of four areas: the grvMag, grvProp and
' grvScad grids and the dashboard settings. Most handlers read the current row, or the rows
' flagged in a grid's DataSet, and turn them into a semicolon-separated parameter string. They
' then launch a child program through oMenu.RunChild for the current company (DittaCorrente).
' Several handlers pass the negation of the tlbNoModal check state as the last two RunChild flags,
' and the handlers that change data reload their grid with the current query afterwards. Every
' exception is handed to CLN__STD.GestError with the form, oApp.InfoError and the error log file.
Imports SytaVan.CLN__STD
Imports SytaVan.CLS__STD
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports SytaVan.CLS__CRYSTAL
Imports DevExpress.XtraTabControl
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing.Drawing2D

Partial Public Class FRMDKKONS
    Inherits FRM__CHIL

#Region " Magazzino "
    ''' <summary>
    ''' Launches BSVEFDIN/CLSVEFDIN with no parameter string. Both trailing flags are the inverse of
    ''' the tlbNoModal toggle.
    ''' </summary>
    Public Overridable Sub tlbMagNuovaFattDiff_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles tlbMagNuovaFattDiff.ItemClick
        Dim STR_Activate As String
        Try
            oMenu.RunChild("BSVEFDIN", "CLSVEFDIN", oApp.Tr(Me, 129219290509511719,
                                                   "Fatturazione differita interattiva"), DittaCorrente, "", "", Nothing, "", _
                                                   Not CType(Me.tlbNoModal, BarCheckItem).Checked, Not CType(Me.tlbNoModal, BarCheckItem).Checked)
        Catch ex As Exception
            ' Errors are reported through GestError rather than propagated, so a failed launch
            ' leaves the form usable.
            STR_Activate = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the document-flow program BS__FLDO for the document of the current grvMag row, encoded
    ''' as a positional "APRI;..." string.
    ''' </summary>
    Public Overridable Sub tlbMagVisFlusso_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles tlbMagVisFlusso.ItemClick
        Dim STR_Activate As String, STR_Query As String = ""
        Try
            ' Every field below is read from the current row, so without one the handler shows a
            ' message and stops.
            If Me.grvMag.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191806797033201, "Posizionarsi prima su una riga della griglia magazzino"))
                Exit Sub
            End If

            ' Field order is APRI, tm_tipork, tm_anno, tm_serie, then tm_numdoc and tm_conto as
            ' 9-digit zero-padded numbers, then tm_datdoc as dd/MM/yyyy right-aligned in 10
            ' characters, then fixed trailing fields. For example, tm_numdoc 125 becomes
            ' "000000125". Strings.Right keeps only the last 9 characters if a number is longer.
            STR_Query = "APRI;" & _
                        Me.grvMag.NTSGetCurrentDataRow.Item("tm_tipork").ToString & ";" & _
                        Me.grvMag.NTSGetCurrentDataRow.Item("tm_anno").ToString & ";" & _
                        Me.grvMag.NTSGetCurrentDataRow.Item("tm_serie").ToString & ";" & _
                        Strings.Right(NTSCInt(Me.grvMag.NTSGetCurrentDataRow.Item("tm_numdoc").ToString).ToString.PadLeft(9, "0"c), 9) & ";" & _
                        Strings.Right(NTSCInt(Me.grvMag.NTSGetCurrentDataRow.Item("tm_conto")).ToString.PadLeft(9, "0"c), 9) & ";" & _
                        Strings.Right("          " & NTSCDate(Me.grvMag.NTSGetCurrentDataRow.Item("tm_datdoc")).ToString("dd/MM/yyyy"), 10) & ";" & _
                        "000000000;0000;0000; ;000000000;0000;1"
            oMenu.RunChild("BS__FLDO", "CLS__FLDO", oApp.Tr(Me, 129191807574542966, "Navigazione Documentale"), _
                           DittaCorrente, "", "", Nothing, STR_Query, Not CType(Me.tlbNoModal, BarCheckItem).Checked, Not CType(Me.tlbNoModal, BarCheckItem).Checked)

        Catch ex As Exception
            STR_Activate = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles document editing on grvMag according to the tlbMagAbilitaModificheDoc check state.
    ''' </summary>
    Public Overridable Sub tlbMagAbilitaModificheDoc_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles tlbMagAbilitaModificheDoc.ItemClick
        Dim STR_Activate As String
        Dim cGrdCol As NTSGridColumn
        Try
            ' Each column's Enabled is the inverse of the toggle. When editing is switched off,
            ' every column is re-enabled, including the four price and discount columns.
            For Each cGrdCol In Me.grvMag.Columns
                cGrdCol.Enabled = Not CType(Me.tlbMagAbilitaModificheDoc, BarCheckItem).Checked
                ' While editing is on, GctlSetVisEnab switches the price and discount columns back
                ' on, so only they can be edited.
                If CType(Me.tlbMagAbilitaModificheDoc, BarCheckItem).Checked = True Then
                    Select Case cGrdCol.Name
                        Case "mm_prezzo", "mm_scont1", "mm_scont2", "mm_scont3"
                            GctlSetVisEnab(cGrdCol, False)
                    End Select
                End If
            Next
            ' The grid itself is enabled only while the toggle is checked. The per-column settings
            ' therefore take effect only in that state.
            Me.grvMag.Enabled = CType(Me.tlbMagAbilitaModificheDoc, BarCheckItem).Checked
        Catch ex As Exception
            STR_Activate = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Processes the flagged rows of grvMag in four steps. oCleKons builds dtNote from them, the
    ''' FRMDKNEDO dialog fills cPar2, FRMVEBOLL is launched with both tables, and finally the grid
    ''' is reloaded.
    ''' </summary>
    Public Overridable Sub tlbMagEvadi_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles tlbMagEvadi.ItemClick
        Dim cFrm As FRMDKNEDO = Nothing
        Dim dtNote As DataTable = Nothing
        Dim cPar As New CLE__CLDP, cPar2 As New CLE__CLDP
        Dim aRighe() As System.Data.DataRow
        Dim STR_Activate As String
        Try
            ValidaLastControl()
            If dsMag Is Nothing Then Exit Sub
            ' AcceptChanges clears the pending row states of dsMag, so the xx_sel flags ticked in
            ' the grid count as ordinary current values when Select runs.
            dsMag.AcceptChanges()
            ' Only flagged rows with tm_tipork 'W', tm_flevas 'N', mm_nprflevas 'C' and tm_vistato
            ' 'N' or 'S' qualify. Any other flagged rows are ignored.
            aRighe = dsMag.Tables("MOVMAG").Select("xx_sel = 'S' AND tm_tipork = 'W' AND " & _
                                                   "tm_flevas = 'N' AND mm_nprflevas = 'C' AND tm_vistato IN ('N', 'S') ")
            If aRighe.Length = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130413309040998168, "La selezione corrente non è valida." & vbCrLf & _
                                       "Il programma può evadere solo righe di Note di Prelievo non ancora evase e che non " & _
                                       "siano trasferite per picking."))
                Exit Sub
            End If
            ' MagNotePrelPerEvasione fills dtNote by reference, and a False result ends the action
            ' silently.
            If Not oCleKons.MagNotePrelPerEvasione(aRighe, dtNote) Then Exit Sub
            cFrm = Me.NTSNewFormModal("FRMDKNEDO")
            If Not cFrm.Init(oMenu, cPar2, DittaCorrente, Nothing) Then Exit Sub
            cFrm.ShowDialog()
            ' The dialog writes its choices into cPar2. An empty strPar1 afterwards means nothing
            ' is launched.
            If cPar2.strPar1 = "" Then Exit Sub

            ' Builds "EVNO;<strPar1>;<dPar1>;<strPar2>". dPar1 is turned into text by the
            ' concatenation.
            cPar.strParam = "EVNO;" & cPar2.strPar1 & ";" & cPar2.dPar1 & ";" & cPar2.strPar2  '*** passo parametri x fix se stesso ***
            cPar.ctlPar1 = dtNote
            cPar.ctlPar2 = aRighe

            '*** Open programma Stampa documenti immediata ***
            cPar.Ditta = DittaCorrente
            ' Unlike the navigation handlers, this call passes True for both trailing flags
            ' whatever the tlbNoModal state.
            oMenu.RunChild("SytaVan", "FRMVEBOLL", "", DittaCorrente, "", "BNVEBOLL", cPar, "", True, True)
            ' Reloads grvMag with the query currently chosen in arMag, so processed rows show
            ' their new state.
            MagCaricaGriglia(Me.arMag(Me.nMagQueryCorrente).ToString, True)

        Catch ex As Exception
            STR_Activate = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Invoices the flagged grvMag documents. oCleKons collects them into dtDocu, the FRMDKNEFA
    ''' dialog fills cPar, MagFatturaDocumenti produces dtFatture, and the invoices may then be
    ''' printed.
    ''' </summary>
    Public Overridable Sub tlbMagFattura_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles tlbMagFattura.ItemClick
        Dim cFrm As FRMDKNEFA = Nothing
        Dim dtDocu As DataTable = Nothing, dtFatture As DataTable = Nothing, aRighe() As System.Data.DataRow
        Dim cPar As New CLE__CLDP
        Dim STR_Activate As String
        Try
            ValidaLastControl()
            If dsMag Is Nothing Then Exit Sub
            dsMag.AcceptChanges()
            ' Two checks give distinct messages: one when nothing is flagged, and one (below) when
            ' nothing flagged is invoiceable.
            If dsMag.Tables("MOVMAG").Select("xx_sel = 'S'").Length = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130543065972243865, "Selezionare almeno una riga."))
                Exit Sub
            End If
            ' Keeps flagged rows with tm_tipork 'M', 'B' or 'T' whose tm_flfatt is not 'S'. Other
            ' flagged rows are dropped without notice as long as one row qualifies.
            aRighe = dsMag.Tables("MOVMAG").Select("xx_sel = 'S' AND tm_tipork IN ('M', 'B', 'T') AND tm_flfatt <> 'S'")
            If aRighe.Length = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130409944252033588, "La selezione corrente non è valida." & vbCrLf & _
                                             "Il programma può fatturare solo DDT Emessi, DDT Ricevuti e Carichi di Produzione " & _
                                             "non ancora fatturati."))
                Exit Sub
            End If
            If Not oCleKons.MagDocuPerFatturazione(aRighe, dtDocu) Then Exit Sub
            cFrm = Me.NTSNewFormModal("FRMDKNEFA")
            ' The dialog receives the tm_tipork of the first row of dtDocu. dtDocu is assumed to
            ' have at least one row once MagDocuPerFatturazione returns True.
            cPar.strPar1 = NTSCStr(dtDocu.Rows(0).Item("tm_tipork"))
            If Not cFrm.Init(oMenu, cPar, DittaCorrente, Nothing) Then Exit Sub
            cFrm.ShowDialog()
            ' A zero dPar1 left by the dialog ends the action before anything is invoiced.
            If cPar.dPar1 = 0 Then Exit Sub
            ' Dialog results go in as strPar1, dPar1 truncated to Integer, strPar2, and strPar3
            ' converted to a date. dtFatture is filled by reference.
            If Not oCleKons.MagFatturaDocumenti(dtDocu, cPar.strPar1, NTSCInt(cPar.dPar1), _
                                                cPar.strPar2, NTSCDate(cPar.strPar3), dtFatture) Then Exit Sub
            ' Only when invoices were produced is the user told, optional printing offered through
            ' bPar1, and the grid reloaded.
            If dtFatture.Rows.Count > 0 Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130409944252033589, "Elaborazione completata"))
                If cPar.bPar1 Then
                    StampaFatturazione(0, dtFatture)
                End If
                MagCaricaGriglia(Me.arMag(Me.nMagQueryCorrente).ToString, True)
            End If
        Catch ex As Exception
            STR_Activate = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    ''' <summary>
    ''' Flags every row of the current document, meaning rows sharing its tm_tipork, tm_anno,
    ''' tm_serie and tm_numdoc. Rows flagged earlier stay flagged, because nothing is cleared.
    ''' </summary>
    Public Overridable Sub tlbMagStessoDoc_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles tlbMagStessoDoc.ItemClick
        Dim STR_Activate As String, aRow As DataRow, cRow As DataRow
        Try
            If Me.grvMag.NTSGetCurrentDataRow Is Nothing Then Exit Sub
            cRow = Me.grvMag.NTSGetCurrentDataRow
            ' String keys are quoted with CStrSQL and numeric keys go through NTSCInt, so the
            ' DataTable filter expression stays valid.
            For Each aRow In dsMag.Tables("MOVMAG").Select("tm_tipork = " & CStrSQL(cRow.Item("tm_tipork")) & _
                                                           " AND tm_anno = " & NTSCInt(cRow.Item("tm_anno")) & _
                                                           " AND tm_serie = " & CStrSQL(cRow.Item("tm_serie")) & _
                                                           " AND tm_numdoc = " & NTSCInt(cRow.Item("tm_numdoc")))
                aRow.Item("xx_sel") = "S"
            Next
            cRow = Nothing
        Catch ex As Exception
            STR_Activate = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

#End Region

#Region " Proposte d'ordine "
    ''' <summary>
    ''' Opens BSORGSOL on the current grvProp row.
    ''' </summary>
    Public Overridable Sub tlbPropApriProp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles tlbPropApriProp.ItemClick
        Dim STR_Activate As String, STR_Query As String = ""
        Try
            If Me.grvProp.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129191862699894529, "Posizionarsi prima su una riga della griglia proposte d'ordine"))
                Exit Sub
            End If
            ' Rows of type 'Y' are opened as type 'H' using ol_olprogr instead of ol_progr. For
            ' example, ol_olprogr 57 yields "APRI;H;000000057;". PadLeft widens but never
            ' truncates.
            If Me.grvProp.NTSGetCurrentDataRow.Item("ol_tipork").ToString = "Y" Then
                STR_Query = "APRI;H;" & Me.grvProp.NTSGetCurrentDataRow.Item("ol_olprogr").ToString.PadLeft(9, "0"c) & ";"
            Else
                STR_Query = "APRI;" & _
                            Me.grvProp.NTSGetCurrentDataRow.Item("ol_tipork").ToString & ";" & _
                            Me.grvProp.NTSGetCurrentDataRow.Item("ol_progr").ToString.PadLeft(9, "0"c) & ";"
            End If
            oMenu.RunChild("BSORGSOL", "CLSORGSOL", oApp.Tr(Me, 129191862683654294, "Gestione proposte d'ordine"), DittaCorrente, "", "", _
                           Nothing, STR_Query, Not CType(Me.tlbNoModal, BarCheckItem).Checked, Not CType(Me.tlbNoModal, BarCheckItem).Checked)
        Catch ex As Exception
            STR_Activate = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Opens BSORGSOL with an empty parameter string, so no existing row is passed.
    ''' </summary>
    Public Overridable Sub tlbPropNuovoProp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles tlbPropNuovoProp.ItemClick
        Dim STR_Activate As String
        Try
            oMenu.RunChild("BSORGSOL", "CLSORGSOL", oApp.Tr(Me, 129205423770664063, "Gestione proposte d'ordine"), DittaCorrente, "", _
                           "", Nothing, "", Not CType(Me.tlbNoModal, BarCheckItem).Checked, Not CType(Me.tlbNoModal, BarCheckItem).Checked)
        Catch ex As Exception
            STR_Activate = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Passes all flagged order-proposal rows to BSORGNOR as one "ELAB" string, then reloads
    ''' grvProp.
    ''' </summary>
    Public Overridable Sub tlbPropEvadiProp_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles tlbPropEvadiProp.ItemClick
        Dim aRows() As DataRow = Nothing, STR_Query As String = ""
        Dim cRow As DataRow, STR_Activate As String
        Try
            ValidaLastControl()
            dsProp.Tables("ORDLIST").AcceptChanges()
            aRows = dsProp.Tables("ORDLIST").Select("xx_psel = 'S'")
            If aRows.Length = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130413293219972464, "Selezionare almeno una riga."))
                Exit Sub
            End If
            ' Every flagged row must share the first row's ol_tipork. If 3 rows are flagged but
            ' only 2 match the first row's type, the counts differ (2 vs 3) and the action stops.
            If aRows.Length <> dsProp.Tables("ORDLIST").Select("xx_psel = 'S' AND ol_tipork = " & _
                                                                CStrSQL(aRows(0).Item("ol_tipork"))).Length Then
                oApp.MsgBoxErr(oApp.Tr(Me, 130413297264781452, "Non è possibile selezionare tipologie di documenti diverse."))
                Exit Sub
            End If
            ' Builds a comma-separated list of ol_progr values.
            For Each cRow In aRows
                STR_Query &= NTSCInt(cRow.Item("ol_progr")) & ","
            Next
            ' Strips the trailing comma, which is always present because at least one row was
            ' checked above. Progr 12 and 15 of type "O" give "ELAB;O;12,15;".
            STR_Query = STR_Query.Remove(STR_Query.Length - 1)
            STR_Query = "ELAB;" & NTSCStr(aRows(0).Item("ol_tipork")) & ";" & STR_Query & ";"

            '*** Open programma generazione ordini fornitori ***
            oMenu.RunChild("BSORGNOR", "CLSORGNOR", oApp.Tr(Me, 128619881894843750, "Generazione Ordini da proposte d'Ordine"), DittaCorrente, "", _
                           "", Nothing, STR_Query, True, True)
            ' Reloads with the current proposal query. The second argument here is False, whereas
            ' the grvMag handlers pass True.
            PropCaricaGriglia(NTSCStr(arProp(nPropQueryCorrente)), False)
        Catch ex As Exception
            STR_Activate = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

#Region " Scadenziario "
    ''' <summary>
    ''' Opens BSCGPRIN on the registration that generated the current due date, identified by its
    ''' date and number.
    ''' </summary>
    Public Overridable Sub tlbScadApriCG_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles tlbScadApriCG.ItemClick
        Dim STR_Activate As String, STR_Query As String
        Try
            If Me.grvScad.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129192470280634765, "Posizionarsi prima su una riga della griglia scadenze"))
                Exit Sub
            End If
            ' A zero sc_numreg means no registration is linked, so there is nothing to open.
            If CLN__STD.NTSCInt(Me.grvScad.NTSGetCurrentDataRow.Item("sc_numreg")) = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129192488303701172, "La scadenza non è stata generata da prima nota"))
                Exit Sub
            End If
            ' The date uses ToShortDateString, so its format follows the current culture. The
            ' number is padded to 6 digits, so 42 becomes "000042".
            STR_Query = "APRI;" & NTSCDate(Me.grvScad.NTSGetCurrentDataRow.Item("sc_datreg")).ToShortDateString & ";" & _
                        NTSCInt(Me.grvScad.NTSGetCurrentDataRow.Item("sc_numreg")).ToString("000000")
            oMenu.RunChild("BSCGPRIN", "CLSCGPRIN", "", DittaCorrente, "", "", Nothing, STR_Query, _
                           Not CType(Me.tlbNoModal, BarCheckItem).Checked, Not CType(Me.tlbNoModal, BarCheckItem).Checked)
        Catch ex As Exception
            STR_Activate = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same as the handler above, but opens the settling registration recorded in sc_dtsaldato and
    ''' sc_rgsaldato.
    ''' </summary>
    Public Overridable Sub tlbScadApriCGpag_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles tlbScadApriCGpag.ItemClick
        Dim STR_Activate As String, STR_Query As String
        Try
            If Me.grvScad.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129192470340791015, "Posizionarsi prima su una riga della griglia scadenze"))
                Exit Sub
            End If
            ' A zero sc_rgsaldato means the due date has no settling registration.
            If CLN__STD.NTSCInt(Me.grvScad.NTSGetCurrentDataRow.Item("sc_rgsaldato")) = 0 Then
                oApp.MsgBoxErr(oApp.Tr(Me, 129192487970742187, "La scadenza non è sadata"))
                Exit Sub
            End If
            STR_Query = "APRI;" & NTSCDate(Me.grvScad.NTSGetCurrentDataRow.Item("sc_dtsaldato")).ToShortDateString & ";" & _
                        NTSCInt(Me.grvScad.NTSGetCurrentDataRow.Item("sc_rgsaldato")).ToString("000000")
            oMenu.RunChild("BSCGPRIN", "CLSCGPRIN", "", DittaCorrente, "", "", Nothing, STR_Query, _
                           Not CType(Me.tlbNoModal, BarCheckItem).Checked, Not CType(Me.tlbNoModal, BarCheckItem).Checked)
        Catch ex As Exception
            STR_Activate = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Opens BS__FLDO for the current due date, using the same positional layout as the grvMag flow
    ''' handler with different fixed fields and a final code of 6.
    ''' </summary>
    Public Overridable Sub tlbScadVisFlusso_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles tlbScadVisFlusso.ItemClick
        Dim STR_Activate As String, STR_Query As String = ""
        Try
            If Me.grvScad.NTSGetCurrentDataRow Is Nothing Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129192493822343750, "Posizionarsi prima su una riga della griglia scadenze"))
                Exit Sub
            End If
            ' sc_conto and sc_numpar become 9-digit fields. sc_numrata is padded to 9 and then cut
            ' to its last 4 characters, so rata 3 gives "0003".
            STR_Query = "APRI; ;0000; ;999999999;" & _
                         Strings.Right(NTSCInt(Me.grvScad.NTSGetCurrentDataRow.Item("sc_conto")).ToString.PadLeft(9, "0"c), 9) & _
                         ";          ;000000000;0000;" & _
                         NTSCInt(Me.grvScad.NTSGetCurrentDataRow.Item("sc_annpar")).ToString & ";" & _
                         NTSCStr(Me.grvScad.NTSGetCurrentDataRow.Item("sc_alfpar")) & ";" & _
                         Strings.Right(NTSCInt(Me.grvScad.NTSGetCurrentDataRow.Item("sc_numpar")).ToString.PadLeft(9, "0"c), 9) & ";" & _
                         Strings.Right(NTSCInt(Me.grvScad.NTSGetCurrentDataRow.Item("sc_numrata")).ToString.PadLeft(9, "0"c), 4) & ";6"
            oMenu.RunChild("BS__FLDO", "CLS__FLDO", oApp.Tr(Me, 129192493907460937, "Navigazione Documentale"), _
                           DittaCorrente, "", "", Nothing, STR_Query, Not CType(Me.tlbNoModal, BarCheckItem).Checked, Not CType(Me.tlbNoModal, BarCheckItem).Checked)
        Catch ex As Exception
            STR_Activate = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
    ''' <summary>
    ''' Opens BSCGPRIN empty, without a registration to load.
    ''' </summary>
    Public Overridable Sub tlbScadApriNuovaCG_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles tlbScadApriNuovaCG.ItemClick
        Dim STR_Activate As String
        Try
            oMenu.RunChild("BSCGPRIN", "CLSCGPRIN", "", DittaCorrente, "", "", Nothing, "", _
                           Not CType(Me.tlbNoModal, BarCheckItem).Checked, Not CType(Me.tlbNoModal, BarCheckItem).Checked)
        Catch ex As Exception
            STR_Activate = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

#Region " Cruscotto "
    ''' <summary>
    ''' Dashboard setup runs only when CheckDWE passes, and the dashboards are reloaded only when
    ''' ImpostaCruscotti reports True.
    ''' </summary>
    Public Overridable Sub tlbImpostazioneCruscotto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles tlbImpostazioneCruscotto.ItemClick
        Try
            If Not oCleKons.CheckDWE() Then Exit Sub
            If ImpostaCruscotti() Then RicaricaCruscotti()
        Catch ex As System.Exception
            Dim STR_Activate As String = CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
#End Region

End Class
