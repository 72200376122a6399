' Dashboards (gauges), charts and agenda of the console FRMDKKONS: the data-warehouse tables dwcrus, dwlayoute,
' dwgruppi, dwarehe and the CRM tables crmatt, crmchia, tabtatt, leads, operat of src/schema.sql.
' A gauge (dwcrus) shows the sum of the numeric field dd_alias of the facts (dwarehe) of the statistic dd_coddwim
' (dwgruppi); a chart shows the facts of one statistic. They work on the company of the entity (strDittaCorrente).
Partial Public Class CLEDKKONS

    Protected Shared ReadOnly aTabelleDWE() As String = {"dwcrus", "dwlayoute", "dwgruppi", "dwarehe"}
    Protected bTabelleDWE As Boolean = False       ' the DW tables were found
    Protected bAvvisoDWE As Boolean = False        ' their absence was reported once
    Protected dtDwcrus As DataTable = Nothing      ' gauge definitions of the company (GetDwcrus)

    ' True when dashboards and charts can run: the data-warehouse module is licensed (bModSupDWE) and its tables
    ' exist. Called at every timer tick: a missing table is reported only once.
    Public Overridable Function CheckDWE() As Boolean
        If Not bModSupDWE Then Return False
        If bTabelleDWE Then Return True
        Dim strErr As String = ""
        Try
            Dim dt As New DataTable
            Leggi("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = current_schema() AND table_name = ANY(@p0)",
                  dt, New Object() {aTabelleDWE})
            bTabelleDWE = (NTSCInt(dt.Rows(0)(0)) = aTabelleDWE.Length)
        Catch ex As Exception
            strErr = vbCrLf & ex.Message
        End Try
        If Not bTabelleDWE AndAlso Not bAvvisoDWE Then
            bAvvisoDWE = True
            Rifiuta("Tabelle del datawarehouse (" & String.Join(", ", aTabelleDWE) & ") non disponibili: cruscotti e grafici disattivati." & strErr)
        End If
        Return bTabelleDWE
    End Function

    ' (Re)loads the gauge definitions of the company, read by DatiCruscotti.
    Public Overridable Function GetDwcrus() As Boolean
        Try
            Dim dt As New DataTable("DWCRUS")
            Leggi("SELECT * FROM dwcrus WHERE codditt = @p0 ORDER BY dd_statist, dd_progr", dt, strDittaCorrente)
            dtDwcrus = dt
            Return True
        Catch ex As Exception
            Return Errore(ex)
        End Try
    End Function

    ' drRow = definition chosen for the gauge strNomeControllo (strKonsCrusStatistica|strKonsCrusProgr, its settings),
    ' Nothing when none is set ("0") or the chosen one no longer exists: the form shows "#NON IMPOSTATO#".
    Public Overridable Function DatiCruscotti(ByRef drRow As DataRow, ByVal strNomeControllo As String) As Boolean
        drRow = Nothing
        Try
            Dim nStat As Integer = NTSCInt(strKonsCrusStatistica), nProgr As Integer = NTSCInt(strKonsCrusProgr)
            If nStat = 0 AndAlso nProgr = 0 Then Return True
            If dtDwcrus Is Nothing AndAlso Not GetDwcrus() Then Return False
            Dim aRighe() As DataRow = dtDwcrus.Select("dd_statist = " & nStat & " AND dd_progr = " & nProgr)
            If aRighe.Length > 0 Then drRow = aRighe(0)
            Return True
        Catch ex As Exception
            Return Errore(ex)
        End Try
    End Function

    ' nVal = sum of the field dd_alias of the facts of the statistic dd_coddwim (read as for a chart). A statistic or
    ' a field that does not exist is a configuration error: reported, False.
    Public Overridable Function CaricaValoreCruscotto(ByVal drRow As DataRow, ByRef nVal As Decimal) As Boolean
        nVal = 0
        Try
            Dim strAlias As String = NTSCStr(drRow("dd_alias")).Trim.ToLower
            Dim strGruppo As String = NTSCStr(drRow("dd_coddwim")).Trim
            Dim strCrus As String = "Cruscotto " & NTSCStr(drRow("dd_statist")) & "|" & NTSCStr(drRow("dd_progr")) & " '" & NTSCStr(drRow("dd_descr")) & "': "
            Dim nGruppo As Integer
            If Not Integer.TryParse(strGruppo, nGruppo) Then Return Rifiuta(strCrus & "statistica del datawarehouse '" & strGruppo & "' non valida.")
            Dim ds As DataSet = Nothing
            If Not CaricaGrafico(nGruppo, "", ds) Then Return False
            Dim dt As DataTable = ds.Tables("DWAREHE")
            If Not dt.Columns.Contains(strAlias) OrElse Not {GetType(Integer), GetType(Short), GetType(Long), GetType(Decimal), GetType(Single),
                                                              GetType(Double)}.Contains(dt.Columns(strAlias).DataType) Then
                Return Rifiuta(strCrus & "campo '" & strAlias & "' non presente fra i valori del datawarehouse.")
            End If
            nVal = NTSCDec(dt.Compute("SUM([" & strAlias & "])", ""))
            Return True
        Catch ex As Exception
            Return Errore(ex)
        End Try
    End Function

    ' dsDwlayouteShared.DWLAYOUTE = the font size (property FONTSIZE) of the layout strControl: 0 or 1 row.
    Public Overridable Function GetDwlayoute() As Boolean
        Try
            If dsDwlayouteShared Is Nothing Then dsDwlayouteShared = New DataSet
            If Not dsDwlayouteShared.Tables.Contains("DWLAYOUTE") Then dsDwlayouteShared.Tables.Add("DWLAYOUTE")
            Dim dt As DataTable = dsDwlayouteShared.Tables("DWLAYOUTE")
            dt.Clear()
            Leggi("SELECT * FROM dwlayoute WHERE codditt = @p0 AND dl_control = @p1 AND upper(dl_prop) = 'FONTSIZE'", dt,
                  strDittaCorrente, NTSCStr(strControl))
            Return True
        Catch ex As Exception
            Return Errore(ex)
        End Try
    End Function

    ' strCaption = description of the statistic nCodGruppo; ds.DWAREHE = its facts. An unknown statistic: reported, False.
    Public Overridable Function CaricaGrafico(ByVal nCodGruppo As Integer, ByRef strCaption As String, ByRef ds As DataSet) As Boolean
        Try
            Dim dtGr As New DataTable
            Leggi("SELECT dg_descr FROM dwgruppi WHERE codditt = @p0 AND dg_codgruppo = @p1", dtGr, strDittaCorrente, nCodGruppo)
            If dtGr.Rows.Count = 0 Then Return Rifiuta("Grafici e cruscotti: statistica del datawarehouse " & nCodGruppo & " inesistente.")
            strCaption = NTSCStr(dtGr.Rows(0)("dg_descr"))
            If ds Is Nothing Then ds = New DataSet
            If ds.Tables.Contains("DWAREHE") Then ds.Tables.Remove("DWAREHE")
            Dim dt As DataTable = ds.Tables.Add("DWAREHE")
            Leggi("SELECT * FROM dwarehe WHERE codditt = @p0 AND dw_codgruppo = @p1 ORDER BY dw_progr", dt, strDittaCorrente, nCodGruppo)
            Return True
        Catch ex As Exception
            Return Errore(ex)
        End Try
    End Function

    ' Appointments of the agenda between two dates (culture short dates) of an operator, or of the operators of a
    ' group (operat.ut_gruppo; "" = everybody): one row per call of a CRM activity (crmchia), one row (op_codchia 0,
    ' status D) per activity without calls. A row falls in the period by its planned date (ca_dataprev), a suspended
    ' call (E) by its date (cap_dataes). bConferm False: confirmed activities only (ca_conferm); bChiamOK False: no
    ' closed calls (A); bAllDateFix False: fixed-date activities only (ca_datafissa).
    Public Overridable Function GetDataAgenda(ByVal strDitta As String, ByVal strStartDate As String, ByVal strEndDate As String,
                                              ByVal strOpOrGruppo As String, ByVal bConferm As Boolean, ByVal bChiamOK As Boolean,
                                              ByVal bAllDateFix As Boolean, ByRef dt As DataTable) As Boolean
        Try
            If dt Is Nothing Then dt = New DataTable
            dt.Clear()
            Dim strSQL As String = "SELECT * FROM (SELECT crmatt.codditt, ca_codcrac, COALESCE(op_codchia, 0) AS op_codchia, ca_codlead," &
                " ca_oggetto, ca_note, ca_luogo, ca_opnomeinc, ca_dataprev, ca_oraprev, ca_temppr, COALESCE(cap_status, 'D') AS cap_status," &
                " COALESCE(cap_dataes, ca_dataprev) AS cap_dataes, COALESCE(cap_oraes, 0) AS cap_oraes, COALESCE(cap_tempes, 0) AS cap_tempes," &
                " COALESCE(le_codlead, 0) AS le_codlead, COALESCE(le_descr1, '') AS le_descr1, COALESCE(le_indir, '') AS le_indir," &
                " COALESCE(le_citta, '') AS le_citta, COALESCE(le_telef, '') AS le_telef, COALESCE(le_faxtlx, '') AS le_faxtlx," &
                " COALESCE(le_cell, '') AS le_cell, COALESCE(le_email, '') AS le_email, COALESCE(tb_color, 16777215) AS tb_color," &
                " COALESCE(op_operat, ca_opnomeinc) AS xx_operat, ca_conferm, ca_datafissa" &
                " FROM crmatt LEFT JOIN crmchia ON crmchia.codditt = crmatt.codditt AND op_codcrac = ca_codcrac" &
                " LEFT JOIN leads ON leads.codditt = crmatt.codditt AND le_codlead = ca_codlead AND ca_codlead <> 0" &
                " LEFT JOIN tabtatt ON tabtatt.codditt = crmatt.codditt AND tb_codtatt = ca_tipoatt" &
                " WHERE crmatt.codditt = @p0) a" &
                " WHERE CASE WHEN cap_status = 'E' THEN cap_dataes ELSE ca_dataprev END BETWEEN @p1 AND @p2" &
                " AND (@p3 = '' OR upper(xx_operat) = upper(@p3) OR upper(xx_operat) IN (SELECT upper(ut_nome) FROM operat WHERE upper(ut_gruppo) = upper(@p3)))" &
                " AND (@p4 OR ca_conferm = 'S') AND (@p5 OR cap_status <> 'A') AND (@p6 OR ca_datafissa = 'S')" &
                " ORDER BY ca_dataprev, ca_oraprev, ca_codcrac, op_codchia"
            Leggi(strSQL, dt, strDitta, NTSCDate(strStartDate).Date, NTSCDate(strEndDate).Date, NTSCStr(strOpOrGruppo).Trim,
                  bConferm, bChiamOK, bAllDateFix)
            Return True
        Catch ex As Exception
            Return Errore(ex)
        End Try
    End Function
End Class
