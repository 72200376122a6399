' Entity of the console module (FRMDKKONS, FRMDKKONS_F; created by NTSIstanziaDll from "BEDKKONS"): reads the
' console's lists from the PostgreSQL database of src/schema.sql (connection: appSetting "Database" of the
' program's .config) and does the order and warehouse operations. The dashboard members are in CLEDKKONS.DW.vb.
Partial Public Class CLEDKKONS
    Inherits CLE__BASN

    ''' <summary>
    ''' Read by CheckDWE before anything else: while it is False, dashboards and charts stay off and
    ''' the database is not queried for the data-warehouse tables.
    ''' </summary>
    Public bModSupDWE As Boolean = False
    Public dIntervallo As Decimal = 0
    Public bceCrusSxUp As Boolean = True
    Public bceCrusDxUp As Boolean = False
    Public bceCrusSxDw As Boolean = False
    Public bceCrusDxDw As Boolean = False
    ''' <summary>
    ''' When True, OrdineFattibile leaves out material rows whose article has ar_descrit = 'S'. A
    ''' row with no matching article is kept, because COALESCE turns the missing flag into 'N'.
    ''' </summary>
    Public bNoArtDescrittivi As Boolean = True
    ''' <summary>
    ''' Comma-separated column names read by CampiMag. Names are trimmed and lower-cased, names
    ''' outside CAMPI_MAG are dropped, and an empty value selects every column of CAMPI_MAG.
    ''' </summary>
    Public strCampiSelectMag As String = ""
    ''' <summary>
    ''' Text values that DatiCruscotti turns into numbers with NTSCInt. When both this and
    ''' strKonsCrusProgr are "0", no gauge is chosen and the row given back is Nothing.
    ''' </summary>
    Public strKonsCrusStatistica As String = "0"
    Public strKonsCrusProgr As String = "0"
    ''' <summary>
    ''' Layout name that GetDwlayoute matches against dwlayoute.dl_control.
    ''' </summary>
    Public strControl As String = ""
    ''' <summary>
    ''' Created by the first GetDwlayoute call. Its DWLAYOUTE table is then cleared and refilled on
    ''' every call, so rows read for an earlier strControl do not pile up.
    ''' </summary>
    Public dsDwlayouteShared As DataSet = Nothing

    ' connection string: appSetting "Database" (also serves EseguiQuery on an entity that was not initialised)
    Protected Shared ReadOnly strConnessione As String = System.Configuration.ConfigurationManager.AppSettings("Database")
    ' company of the last list read (the members without a company argument work on it)
    Protected strDittaCorrente As String = ""

    ''' <summary>
    ''' Apri writes this value into the backcolor_an_pariva and backcolor_an_codfis columns of rows
    ''' that fail ERR_PIVA or ERR_CODFIS, and -1 into rows that pass.
    ''' </summary>
    Protected Const COLORE_ERRORE As Integer = -44966   ' Color.FromArgb(255, 80, 90).ToArgb
    ''' <summary>
    ''' True when the VAT number is not empty and is not exactly 11 digits. A NULL an_pariva makes
    ''' the whole expression NULL, so the CASE in Apri treats it as no error.
    ''' </summary>
    Protected Const ERR_PIVA As String = "(an_pariva <> '' AND an_pariva !~ '^[0-9]{11}$')"
    ''' <summary>
    ''' True when the tax code is not empty and is neither 16 letters or digits nor 11 digits. !~ is
    ''' PostgreSQL's case-sensitive "does not match regex".
    ''' </summary>
    Protected Const ERR_CODFIS As String = "(an_codfis <> '' AND an_codfis !~ '^([A-Za-z0-9]{16}|[0-9]{11})$')"
    ' warehouse columns: always read, and all those that strCampiSelectMag may ask for
    Protected Const CAMPI_MAG_OBBL As String = "tm_tipork,tm_anno,tm_serie,tm_numdoc,mm_riga,tm_conto,tm_datdoc,tm_flevas,tm_flfatt," &
        "tm_vistato,tm_scorpo,tm_valuta,mm_nprflevas,mm_prezzo"
    ''' <summary>
    ''' The names go into the SELECT without a table prefix, so each one must exist in only one of
    ''' testmag and movmag. CampiMag splits this list to know which requested names are allowed.
    ''' </summary>
    Protected Const CAMPI_MAG As String = CAMPI_MAG_OBBL & ",tm_tipobf,mm_tipork,mm_anno,mm_serie,mm_numdoc,mm_codart," &
        "mm_descr,mm_fase,mm_unmis,mm_ump,mm_colli,mm_quant,mm_scont1,mm_scont2,mm_scont3,mm_valore,mm_magaz,mm_magaz2," &
        "mm_causale,mm_causale2,mm_ortipo,mm_oranno,mm_orserie,mm_ornum,mm_orriga,mm_stasino"
    ''' <summary>
    ''' Quantity still to fulfil on an order row. It is ordered minus fulfilled only when mo_flevas
    ''' = 'C' and some quantity remains, otherwise 0. Example: mo_quant 10, mo_quaeva 4 gives 6,
    ''' while mo_quaeva 12 gives 0.
    ''' </summary>
    Protected Const RESIDUO As String = "CASE WHEN mo_flevas = 'C' AND mo_quant > mo_quaeva THEN mo_quant - mo_quaeva ELSE 0 END"
    ''' <summary>
    ''' Joins each order header to its rows on company, type, year, series, number and version. It
    ''' starts with " FROM", so callers place it right after the select list.
    ''' </summary>
    Protected Const JOIN_ORD As String = " FROM testord JOIN movord ON movord.codditt = testord.codditt AND mo_tipork = td_tipork" &
        " AND mo_anno = td_anno AND mo_serie = td_serie AND mo_numord = td_numord AND mo_vers = td_vers"
    ''' <summary>
    ''' Same shape for warehouse documents, but the key has no version column.
    ''' </summary>
    Protected Const JOIN_MAG As String = " FROM testmag JOIN movmag ON movmag.codditt = testmag.codditt AND mm_tipork = tm_tipork" &
        " AND mm_anno = tm_anno AND mm_serie = tm_serie AND mm_numdoc = tm_numdoc"

    ' Opens the connection once to check it: the members open their own (pooled) connections.
    Public Overrides Function Init(ByVal App As CLE__APP, ByVal Script As Object, ByVal CleComm As Object, ByVal Tabella As String,
                                   ByVal Remoting As Boolean, ByVal RemoteServer As String, ByVal RemotePort As String) As Boolean
        Try
            ' The base Init runs first because it sets oApp, which the next line reads.
            If Not MyBase.Init(App, Script, CleComm, Tabella, Remoting, RemoteServer, RemotePort) Then Return False
            ' Default company for members called before any list has been opened. Apri replaces it
            ' each time a list is read successfully.
            strDittaCorrente = oApp.Ditta
            ' The connection is opened and disposed at once. A bad connection string or an
            ' unreachable server throws here, so Init returns False through Errore instead of
            ' failing at the first list.
            Using conn As Npgsql.NpgsqlConnection = Connessione()
            End Using
            Return True
        Catch ex As Exception
            Return Errore(ex)
        End Try
    End Function

#Region "Accesso ai dati"
    Protected Overridable Function Errore(ByVal ex As Exception) As Boolean
        ' Hands the exception to the program's standard error handling (message and log file) and
        ' returns False, so catch blocks can simply write Return Errore(ex).
        CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Return False
    End Function

    Protected Overridable Function Rifiuta(ByVal strMsg As String) As Boolean
        ' Shows a refusal to the user and returns False. It is used for rejected selections and
        ' configuration problems, which are not exceptions.
        oApp.MsgBoxErr(strMsg)
        Return False
    End Function

    Protected Overridable Function Connessione() As Npgsql.NpgsqlConnection
        ' Each call opens a new connection. The caller owns it and must dispose it, which every
        ' caller here does with Using.
        Dim conn As New Npgsql.NpgsqlConnection(strConnessione)
        conn.Open()
        Return conn
    End Function

    ' Values as the parameters @p0, @p1, ...
    Protected Function Par(ByVal aValori() As Object) As Dictionary(Of String, Object)
        ' The position of a value fixes its name: the first value binds to @p0, the second to @p1,
        ' and so on. The SQL text must therefore number its placeholders in the order the values
        ' are passed.
        Dim oPar As New Dictionary(Of String, Object)
        For i As Integer = 0 To aValori.Length - 1
            oPar.Add("p" & i, aValori(i))
        Next
        Return oPar
    End Function

    Protected Function Comando(ByVal tr As Npgsql.NpgsqlTransaction, ByVal strSQL As String, ByVal oPar As IDictionary(Of String, Object)) As Npgsql.NpgsqlCommand
        ' The command runs on the transaction's own connection. A Nothing value is sent as DBNull,
        ' so the database receives NULL.
        Dim cmd As New Npgsql.NpgsqlCommand(strSQL, tr.Connection, tr)
        For Each kv As KeyValuePair(Of String, Object) In oPar
            Dim p As Npgsql.NpgsqlParameter = cmd.Parameters.AddWithValue(kv.Key, If(kv.Value, DBNull.Value))
            ' Date values are typed as SQL date, so a time part does not take part in the
            ' comparison or the insert. This matters for the agenda's BETWEEN and for tm_datdoc.
            If TypeOf kv.Value Is Date Then p.NpgsqlDbType = NpgsqlTypes.NpgsqlDbType.Date
        Next
        Return cmd
    End Function

    ' Reads in a read-only transaction: the forms' filters reach the database as SQL text.
    Protected Overridable Sub LeggiPar(ByVal strSQL As String, ByVal dt As DataTable, ByVal oPar As IDictionary(Of String, Object))
        ' The transaction is never committed: disposing it ends it without changes, which is
        ' enough for a read.
        Using conn As Npgsql.NpgsqlConnection = Connessione(), tr As Npgsql.NpgsqlTransaction = conn.BeginTransaction()
            ' This must be the first statement of the transaction. PostgreSQL then rejects any
            ' write in strSQL, including one that arrives inside a form's filter text.
            Esegui(tr, "SET TRANSACTION READ ONLY")
            Using da As New Npgsql.NpgsqlDataAdapter(Comando(tr, strSQL, oPar))
                ' Fill adds the result's columns to a table that has none yet and appends the
                ' rows. Callers pass a new or cleared table so earlier rows are not kept.
                da.Fill(dt)
            End Using
        End Using
    End Sub

    Protected Sub Leggi(ByVal strSQL As String, ByVal dt As DataTable, ByVal ParamArray aValori() As Object)
        ' A whole array meant for a single ANY(@pN) parameter must be wrapped in an Object array,
        ' as CheckDWE does. Otherwise the ParamArray would spread its elements over @p0, @p1, and
        ' so on.
        LeggiPar(strSQL, dt, Par(aValori))
    End Sub

    Protected Function Esegui(ByVal tr As Npgsql.NpgsqlTransaction, ByVal strSQL As String, ByVal ParamArray aValori() As Object) As Integer
        ' Returns the number of rows affected. Callers use 0 to detect a row that no longer
        ' matches, for example a document already invoiced or a deleted row.
        Return Comando(tr, strSQL, Par(aValori)).ExecuteNonQuery()
    End Function

    ' Runs a look-up query (SQL text with @name parameters and their values) read-only and gives its rows: the
    ' zooms' and the menu's look-ups (the program's start hands it over: CLE__APP.EseguiQuery = AddressOf .EseguiQuery).
    Public Overridable Function EseguiQuery(ByVal strSQL As String, ByVal oPar As IDictionary(Of String, Object)) As DataTable
        Dim dt As New DataTable
        ' Unlike Leggi, the parameter names are used exactly as the caller gives them, not
        ' renumbered as @pN.
        LeggiPar(strSQL, dt, oPar)
        Return dt
    End Function

    ' "(k1 = @pn AND k2 = @pn+1 ...) OR (...)" for the rows' keys; the values go into aValori.
    Protected Function CondChiavi(ByVal aRighe As IEnumerable(Of DataRow), ByVal aCampi() As String, ByVal aValori As List(Of Object)) As String
        ' Placeholder numbers continue from aValori.Count, so values already in the list (the
        ' company at @p0) keep their numbers. Example: aValori = {company}, two rows, fields {a,
        ' b} gives "((a = @p1 AND b = @p2) OR (a = @p3 AND b = @p4))" and leaves five values in
        ' the list.
        Dim strRet As String = ""
        For Each dr As DataRow In aRighe
            Dim strCond As String = ""
            For i As Integer = 0 To aCampi.Length - 1
                strCond &= If(i = 0, "", " AND ") & aCampi(i) & " = @p" & aValori.Count
                aValori.Add(dr(aCampi(i)))
            Next
            strRet &= If(strRet = "", "", " OR ") & "(" & strCond & ")"
        Next
        ' With no rows the result would be "()", so callers reject an empty selection before
        ' calling.
        Return "(" & strRet & ")"
    End Function
#End Region

#Region "Filtri"
    ' The forms' filter: conditions joined by §; "col|='A'|='B'" means col = 'A' OR col = 'B'; any other
    ' condition is SQL text written by the forms and dialogs and is kept as it is. Gives " AND (...)" clauses.
    Protected Overridable Function CreaWhere(ByVal strWhere As String) As String
        ' Example: "an_zona|=1|=2§an_conto > 5" gives " AND (an_zona =1 OR an_zona =2) AND
        ' (an_conto > 5)". An empty filter gives "", which leaves the query unfiltered.
        Dim strRet As String = ""
        For Each strCond As String In strWhere.Split("§"c)
            strCond = strCond.Trim
            ' Empty pieces, such as those from a trailing § or a doubled §, are skipped and
            ' produce no empty "()" clause.
            If strCond = "" Then Continue For
            ' Group 1 is the column name before the first |, and group 2 is the rest. Singleline
            ' lets the rest run across line breaks.
            Dim m As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(strCond, "^([A-Za-z_][A-Za-z_.0-9]*)\s*\|(.*)$",
                                                                        System.Text.RegularExpressions.RegexOptions.Singleline)
            If m.Success Then
                ' Each alternative after | is trimmed and joined to the column with one space, so
                ' "=1" becomes "an_zona =1".
                strCond = String.Join(" OR ", m.Groups(2).Value.Split("|"c).Select(Function(s) m.Groups(1).Value & " " & s.Trim))
            End If
            strRet &= " AND (" & strCond & ")"
        Next
        Return strRet
    End Function

    ' Description: strCampo of the row of strTabella (alias x) of the same company where strCond holds; '' if none.
    Protected Function Des(ByVal strCampo As String, ByVal strTabella As String, ByVal strCond As String, ByVal strDitta As String) As String
        ' A scalar subquery with LIMIT 1, so several matching rows do not make the statement fail.
        ' When nothing matches it gives ''. strDitta and strCond are SQL expressions over the
        ' outer query's columns, not values.
        Return "COALESCE((SELECT x." & strCampo & " FROM " & strTabella & " x WHERE x.codditt = " & strDitta & " AND " & strCond & " LIMIT 1), '')"
    End Function

    ' Description from a lookup table tab<suffix> (tb_cod<suffix>, tb_des<suffix>).
    Protected Function Tab(ByVal strSuff As String, ByVal strCodice As String, ByVal strDitta As String) As String
        ' Example: Tab("agen", "an_agente", "anagra.codditt") gives COALESCE((SELECT x.tb_desagen
        ' FROM tabagen x WHERE x.codditt = anagra.codditt AND x.tb_codagen = an_agente LIMIT 1),
        ' '').
        Return Des("tb_des" & strSuff, "tab" & strSuff, "x.tb_cod" & strSuff & " = " & strCodice, strDitta)
    End Function

    Protected Function Conto(ByVal strCodice As String, ByVal strDitta As String) As String
        ' Account description for any account column, for example the counterpart sc_controp in
        ' SCADENZE.
        Return Des("an_descr1", "anagra", "x.an_conto = " & strCodice, strDitta)
    End Function

    Protected Function Fase(ByVal strPref As String, ByVal strDitta As String) As String
        ' strPref is a column prefix such as "mo_", which gives the article-and-phase lookup on
        ' mo_codart and mo_fase.
        Return Des("af_descr", "artfasi", "x.af_codart = " & strPref & "codart AND x.af_fase = " & strPref & "fase", strDitta)
    End Function

    Protected Function PrzNet(ByVal strPref As String) As String
        ' Three cascading percentage discounts. Dividing by 1,000,000 undoes the three factors of
        ' 100. Example: price 100 with discounts 10, 5, 0 gives 100 × 90 × 95 × 100 / 1,000,000 =
        ' 85.5.
        Return "ROUND(" & strPref & "prezzo * (100 - " & strPref & "scont1) * (100 - " & strPref & "scont2) * (100 - " &
               strPref & "scont3) / 1000000, 4)"
    End Function

    ' Stock figures of the view progmag (alias g): "esist AS x, net availability AS y".
    Protected Function Giacenze(ByVal strEsist As String, ByVal strDispNetta As String) As String
        ' Net availability is stock minus committed minus reserved. Without a progmag row (LEFT
        ' JOIN) both figures are 0, and so is net availability when any of the three is NULL.
        Return "COALESCE(g.esist, 0) AS " & strEsist & ", COALESCE(g.esist - g.impeg - g.prenot, 0) AS " & strDispNetta
    End Function

    Protected Function JoinGiacenze(ByVal strPref As String, ByVal strDitta As String) As String
        ' Joins progmag on article, phase and warehouse of the row, so each row sees its own
        ' warehouse's figures. It uses the alias g that Giacenze reads.
        Return " LEFT JOIN progmag g ON g.codditt = " & strDitta & " AND g.codart = " & strPref & "codart AND g.fase = " &
               strPref & "fase AND g.magaz = " & strPref & "magaz"
    End Function

    Protected Function JoinAnagra(ByVal strConto As String, ByVal strDitta As String) As String
        ' A LEFT JOIN, so rows without a matching account are kept. Callers read an_* columns
        ' without a prefix, so a query may join anagra only once.
        Return " LEFT JOIN anagra ON anagra.codditt = " & strDitta & " AND an_conto = " & strConto
    End Function

    Protected Function JoinArtico(ByVal strCodart As String, ByVal strDitta As String) As String
        ' As for JoinAnagra: rows without an article stay, and ar_* columns are read without a
        ' prefix.
        Return " LEFT JOIN artico ON artico.codditt = " & strDitta & " AND ar_codart = " & strCodart
    End Function
#End Region

#Region "Liste della console"
    Public Overridable Function IsCrmUser(ByRef bIsCrmOper As Boolean) As Boolean
        Try
            Dim dt As New DataTable
            ' No operat row for the user means the user is not a CRM operator. The function
            ' returns True because the query worked, and the answer travels in bIsCrmOper.
            Leggi("SELECT ut_crm FROM operat WHERE ut_nome = @p0", dt, oApp.User.Nome)
            bIsCrmOper = dt.Rows.Count > 0 AndAlso NTSCStr(dt.Rows(0)("ut_crm")) = "S"
            Return True
        Catch ex As Exception
            Return Errore(ex)
        End Try
    End Function

    ' Fills ds (a new DataSet) with the table of the list strTipo for the company strDitta, filtered by strWhere.
    Public Overridable Function Apri(ByVal strTipo As String, ByVal strDitta As String, ByVal strWhere As String, ByRef ds As DataSet) As Boolean
        Dim strSQL As String = "", strTabella As String = ""
        ' The company is always @p0. SqlArticoli may append the warehouse list as @p1.
        Dim aValori As New List(Of Object) From {strDitta}
        Try
            strWhere = NTSCStr(strWhere)
            Select Case strTipo
                Case "CONTO"
                    strTabella = "ANAGRA"
                    ' xx_errorecfpi is 'S' when either the VAT number or the tax code fails its
                    ' check.
                    strSQL = "SELECT anagra.*, " & Tab("agen", "an_agente", "anagra.codditt") & " AS xx_agente, " &
                        Tab("zone", "an_zona", "anagra.codditt") & " AS xx_zona, CASE WHEN " & ERR_PIVA & " OR " & ERR_CODFIS &
                        " THEN 'S' ELSE 'N' END AS xx_errorecfpi, CASE WHEN " & ERR_PIVA & " THEN " & COLORE_ERRORE &
                        " ELSE -1 END AS backcolor_an_pariva, CASE WHEN " & ERR_CODFIS & " THEN " & COLORE_ERRORE &
                        " ELSE -1 END AS backcolor_an_codfis FROM anagra WHERE anagra.codditt = @p0" & CreaWhere(strWhere) & " ORDER BY an_conto"

                Case "ARTICOLI"
                    strTabella = "ARTICO"
                    strSQL = SqlArticoli(strWhere, aValori)

                Case "OFFERTE"
                    strTabella = "MOVOFF"
                    ' Only rows with td_tipork = '!' are read, and ORDINI excludes them, so the
                    ' two lists never share rows. Prefissa renames the columns, so td_anno comes
                    ' back as otd_anno.
                    strSQL = "SELECT movord.codditt, " &
                        Prefissa("o", "td_tipork,td_anno,td_serie,td_numord,td_vers,mo_riga,td_codlead,mo_codart,mo_descr,mo_fase," &
                            "mo_datcons,mo_consggconf,mo_unmis,mo_colli,mo_ump,mo_quant,mo_confermato,mo_flevas,mo_abband,td_chiuso," &
                            "td_annull,td_tipobf,td_datord,mo_valore,mo_datconf,mo_prezzo,mo_scont1,mo_scont2,mo_scont3," &
                            "td_opnomeinc,td_note,td_flevas,td_abband,td_rilasciato,td_codagen") &
                        ", COALESCE(le_descr1, '') AS oxx_codlead, " & Fase("mo_", "movord.codditt") &
                        " AS oxx_ordfase, " & PrzNet("mo_") & " AS oxx_ordprznet, " & Tab("tpbf", "td_tipobf", "testord.codditt") &
                        " AS oxx_tipobf, " & Tab("agen", "td_codagen", "testord.codditt") & " AS oxx_agente" & JOIN_ORD &
                        JoinArtico("mo_codart", "movord.codditt") &
                        " LEFT JOIN leads ON leads.codditt = testord.codditt AND le_codlead = td_codlead" &
                        " WHERE testord.codditt = @p0 AND td_tipork = '!'" & CreaWhere(strWhere) &
                        " ORDER BY td_anno, td_serie, td_numord, td_vers, mo_riga"

                Case "ORDINI"
                    strTabella = "MOVORD"
                    ' The constant columns xx_osel and xx_opfattibile are added so every row of
                    ' the DataTable has them from the start.
                    strSQL = "SELECT movord.*, 'N' AS xx_osel, 0 AS xx_opfattibile, td_tipork, td_anno, td_serie, td_numord, td_conto," &
                        " td_datord, td_tipobf, td_codagen, td_codagen2, td_coddest, td_coddest2, COALESCE(an_descr1, '') AS xx_conto," &
                        " COALESCE(an_descr2, '') AS xx_descr2, COALESCE(an_blocco, 'N') AS xx_blocco, " & Fase("mo_", "movord.codditt") &
                        " AS xx_ordfase, " & RESIDUO & " AS xx_ordqtares, " &
                        PrzNet("mo_") & " AS xx_ordprznet, " & Tab("tpbf", "td_tipobf", "testord.codditt") & " AS xx_tipobf, " &
                        Tab("maga", "mo_magaz", "movord.codditt") & " AS xx_ordmagaz, " & Giacenze("xx_ordesist", "xx_orddispnetta") &
                        JOIN_ORD & JoinAnagra("td_conto", "testord.codditt") & JoinArtico("mo_codart", "movord.codditt") &
                        JoinGiacenze("mo_", "movord.codditt") & " WHERE testord.codditt = @p0 AND td_tipork <> '!'" & CreaWhere(strWhere) &
                        " ORDER BY td_tipork, td_anno, td_serie, td_numord, mo_riga"

                Case "MAGAZZINO"
                    strTabella = "MOVMAG"
                    ' tm_tipork <> 'W' is added unless the filter text mentions tm_tipork
                    ' anywhere. A filter on that column then decides the document types by itself,
                    ' which is how W rows, the ones MagNotePrelPerEvasione works on, can be
                    ' listed.
                    strSQL = "SELECT testmag.codditt, 'N' AS xx_sel, " & CampiMag() & ", COALESCE(an_descr1, '') AS xx_magconto, " &
                        Fase("mm_", "movmag.codditt") & " AS xx_magfase, " & PrzNet("mm_") & " AS xx_magprznet, " &
                        Tab("tpbf", "tm_tipobf", "testmag.codditt") & " AS xx_magtipobf, " & Tab("maga", "mm_magaz", "movmag.codditt") &
                        " AS xx_magmagaz, " & Tab("caum", "mm_causale", "movmag.codditt") & " AS xx_magcausale" & JOIN_MAG &
                        JoinAnagra("tm_conto", "testmag.codditt") & JoinArtico("mm_codart", "movmag.codditt") &
                        " WHERE testmag.codditt = @p0" & If(strWhere.Contains("tm_tipork"), "", " AND tm_tipork <> 'W'") &
                        CreaWhere(strWhere) & " ORDER BY tm_datdoc, tm_tipork, tm_anno, tm_serie, tm_numdoc, mm_riga"

                Case "PROPOSTE"
                    strTabella = "ORDLIST"
                    strSQL = "SELECT ordlist.*, 'N' AS xx_psel, COALESCE(an_descr1, '') AS xx_propconto, " & Fase("ol_", "ordlist.codditt") &
                        " AS xx_propfase, " & PrzNet("ol_") & " AS xx_propprznet, " & Tab("maga", "ol_magaz", "ordlist.codditt") &
                        " AS xx_propmagaz, " & Giacenze("xx_propesist", "xx_propdispnetta") & " FROM ordlist" &
                        JoinAnagra("ol_conto", "ordlist.codditt") & JoinArtico("ol_codart", "ordlist.codditt") &
                        JoinGiacenze("ol_", "ordlist.codditt") & " WHERE ordlist.codditt = @p0" & CreaWhere(strWhere) &
                        " ORDER BY ol_tipork, ol_progr"

                Case "SCADENZE"
                    strTabella = "SCADEN"
                    ' leading field: S = also the bank receipts (RB) issued and not yet due
                    Dim bRbEmesse As Boolean = strWhere.StartsWith("S§")
                    ' Only the two-character "S§" or "N§" prefix is removed. Text without it is
                    ' used whole as the filter.
                    If bRbEmesse OrElse strWhere.StartsWith("N§") Then strWhere = strWhere.Substring(2)
                    Dim strSel As String = "SELECT scaden.*, COALESCE(an_descr1, '') AS xx_scadconto, " & Conto("sc_controp", "scaden.codditt") &
                        " AS xx_scadcontrop, " & Tab("paga", "sc_codpaga", "scaden.codditt") & " AS xx_codpaga, " &
                        Tab("banc", "sc_codbanc", "scaden.codditt") & " AS xx_codbanc FROM scaden" & JoinAnagra("sc_conto", "scaden.codditt") &
                        " WHERE scaden.codditt = @p0"
                    strSQL = strSel & CreaWhere(strWhere)
                    If bRbEmesse Then
                        ' The second branch repeats the same select with the filter minus every
                        ' condition that mentions sc_flsaldato. It then adds paid receipts
                        ' (sc_tippaga 2, sc_flsaldato 'S') due today or later. UNION drops rows
                        ' found by both branches.
                        strSQL &= " UNION " & strSel & CreaWhere(String.Join("§", strWhere.Split("§"c).Where(Function(s) Not s.Contains("sc_flsaldato")))) &
                            " AND sc_tippaga = 2 AND sc_flsaldato = 'S' AND sc_datsca >= CURRENT_DATE"
                    End If
                    ' Without an enclosing query this ORDER BY sorts the whole union, not only the
                    ' last branch.
                    strSQL &= " ORDER BY sc_datsca, sc_conto"

                Case "LAVORAZIONI"
                    strTabella = "LAVORAZ"
                    ' Joins the order row with mo_vers = 0 only, so article code, description and
                    ' unit come from version 0 of the row the processing belongs to.
                    strSQL = "SELECT lavoraz.*, COALESCE(as_codcent, 0) AS as_codcent, " & Tab("cent", "as_codcent", "lavoraz.codditt") &
                        " AS xx_codcent, " & Tab("lavo", "at_codlavo", "lavoraz.codditt") & " AS xx_codlavo, COALESCE(mo_codart, '') AS xx_lavcodart," &
                        " COALESCE(mo_descr, '') AS xx_lavdesart, COALESCE(mo_ump, '') AS xx_lavump FROM lavoraz" &
                        " LEFT JOIN lavcent ON lavcent.codditt = lavoraz.codditt AND as_tipork = at_tipork AND as_anno = at_anno" &
                        " AND as_serie = at_serie AND as_numord = at_numord AND as_riga = at_riga AND as_fase = at_fase" &
                        " LEFT JOIN movord ON movord.codditt = lavoraz.codditt AND mo_tipork = at_tipork AND mo_anno = at_anno" &
                        " AND mo_serie = at_serie AND mo_numord = at_numord AND mo_vers = 0 AND mo_riga = at_riga" &
                        " WHERE lavoraz.codditt = @p0" & CreaWhere(strWhere) & " ORDER BY at_datcons, at_anno, at_serie, at_numord, at_riga, at_fase"

                Case "LISTINI"
                    strTabella = "LISTINI"
                    ' The destination description is looked up on both account and destination
                    ' code, because destination codes repeat across accounts.
                    strSQL = "SELECT listini.*, COALESCE(an_descr1, '') AS xx_listconto, COALESCE(ar_descr, '') AS xx_listcodart, " &
                        Fase("lc_", "listini.codditt") & " AS xx_listdesfase, " & Tab("tpro", "lc_codtpro", "listini.codditt") & " AS xx_listtpro, " &
                        Des("de_descr", "destdiv", "x.de_conto = lc_conto AND x.de_coddest = lc_coddest", "listini.codditt") & " AS xx_coddest" &
                        " FROM listini" & JoinAnagra("lc_conto", "listini.codditt") & JoinArtico("lc_codart", "listini.codditt") &
                        " WHERE listini.codditt = @p0" & CreaWhere(strWhere) & " ORDER BY lc_codart, lc_conto, lc_listino, lc_daquant"

                Case "SCONTI"
                    strTabella = "SCONTI"
                    strSQL = "SELECT sconti.*, COALESCE(an_descr1, '') AS xx_sconconto, " & Tab("cscl", "so_clscan", "sconti.codditt") &
                        " AS xx_sconcscl, " & Tab("csar", "so_clscar", "sconti.codditt") & " AS xx_sconcsar, COALESCE(ar_descr, '') AS xx_sconcodart, " &
                        Fase("so_", "sconti.codditt") & " AS xx_scondesfase, " & Tab("tpro", "so_codtpro", "sconti.codditt") & " AS xx_scontpro, " &
                        Des("de_descr", "destdiv", "x.de_conto = so_conto AND x.de_coddest = so_coddest", "sconti.codditt") & " AS xx_sconcoddest" &
                        " FROM sconti" & JoinAnagra("so_conto", "sconti.codditt") & JoinArtico("so_codart", "sconti.codditt") &
                        " WHERE sconti.codditt = @p0" & CreaWhere(strWhere) & " ORDER BY so_codart, so_conto, so_daquant"

                Case Else
                    ' Raised inside the Try, so an unknown list type ends in Errore and ds is left
                    ' as it was.
                    Throw New ArgumentException("Apri: tipo di lista sconosciuto '" & strTipo & "'")
            End Select

            Dim dsNew As New DataSet
            ' The table gets the name in strTabella (for example MOVORD), the name under which the
            ' forms look it up.
            Leggi(strSQL, dsNew.Tables.Add(strTabella), aValori.ToArray)
            ' Only a successful read changes the current company, which later calls without a
            ' company argument then use.
            strDittaCorrente = strDitta
            ds = dsNew
            Return True
        Catch ex As Exception
            Return Errore(ex)
        End Try
    End Function

    ' "c AS <pref>c, ..." for the comma-separated names.
    Protected Function Prefissa(ByVal strPref As String, ByVal strCampi As String) As String
        ' Example: Prefissa("o", "td_anno,mo_riga") gives "td_anno AS otd_anno, mo_riga AS
        ' omo_riga". Names are not trimmed, so the list must have no spaces.
        Return String.Join(", ", strCampi.Split(","c).Select(Function(c) c & " AS " & strPref & c))
    End Function

    ' Warehouse columns: the fixed ones plus the known names listed in strCampiSelectMag (all when it is empty).
    Protected Function CampiMag() As String
        ' With nothing requested, every known column is read.
        If NTSCStr(strCampiSelectMag).Trim = "" Then Return CAMPI_MAG.Replace(",", ", ")
        Dim aNoti() As String = CAMPI_MAG.Split(","c)
        ' The fixed columns always come first, then requested names in their order. A name already
        ' in the list is not added twice.
        Dim lCampi As List(Of String) = CAMPI_MAG_OBBL.Split(","c).ToList
        For Each strCampo As String In strCampiSelectMag.Split(","c)
            strCampo = strCampo.Trim.ToLower
            ' Example: strCampiSelectMag "MM_CODART, foo, tm_anno" adds only mm_codart. foo is
            ' unknown, and tm_anno is already among the fixed columns.
            If aNoti.Contains(strCampo) AndAlso Not lCampi.Contains(strCampo) Then lCampi.Add(strCampo)
        Next
        Return String.Join(", ", lCampi)
    End Function

    ' ARTICOLI: "<mode>§<warehouses>§<stock test>§<filter>"; mode -1 = totals of all warehouses, 0 = per warehouse,
    ' 1 = per listed warehouse; test 1 stock < 0, 2 stock < min. stock, 3 stock < availability, 4 stock < net availability.
    Protected Overridable Function SqlArticoli(ByVal strWhere As String, ByVal aValori As List(Of Object)) As String
        ' Splitting into at most four parts keeps any § inside the filter in the fourth part,
        ' where CreaWhere splits it into conditions.
        Dim aParti() As String = strWhere.Split(New Char() {"§"c}, 4)
        ' Text without the four parts is treated as a plain filter with mode -1, no warehouse list
        ' and no stock test.
        If aParti.Length < 4 Then aParti = New String() {"-1", "", "", strWhere}
        Dim nModo As Integer = NTSCInt(aParti(0))
        ' Mode 0 and mode 1 produce one row per warehouse. Any negative mode sums the warehouses.
        Dim bMag As Boolean = nModo >= 0
        Dim strTest As String = ""
        ' Any test other than 1 to 4, including empty, adds no stock condition.
        Select Case aParti(2).Trim
            Case "1" : strTest = " WHERE xx_esist < 0"
            Case "2" : strTest = " WHERE xx_esist < xx_scomin"
            Case "3" : strTest = " WHERE xx_esist < xx_dispon"
            Case "4" : strTest = " WHERE xx_esist < xx_disponnet"
        End Select
        Dim strMag As String = ""
        If nModo = 1 Then
            strMag = " AND mg.tb_codmaga = ANY(@p1)"
            ' Blank entries are skipped, so "1,,3" binds the integer array {1, 3} to @p1 for ANY.
            aValori.Add(aParti(1).Split(","c).Where(Function(s) s.Trim <> "").Select(Function(s) NTSCInt(s)).ToArray)
        End If
        ' stock figures of progmag: per warehouse, or summed over the warehouses (mode -1)
        Dim strGiac As String = If(bMag, "progmag", "(SELECT codditt, codart, fase, SUM(esist) AS esist, SUM(ordin) AS ordin, SUM(impeg) AS impeg," &
                                                    " SUM(prenot) AS prenot FROM progmag GROUP BY codditt, codart, fase)")
        ' The outer query exists so the stock test can use the aliases xx_esist, xx_dispon and so
        ' on, which the inner WHERE cannot see. The f subquery gives each article a phase-0 row
        ' plus one row per artfasi phase. In per-warehouse modes every phase row pairs with every
        ' (listed) warehouse, even without stock, and the LEFT JOIN then gives 0.
        Return "SELECT * FROM (SELECT artico.codditt, 'N' AS xx_asel, 0.0 AS xx_aqtaord, CURRENT_DATE + ar_rrfence AS xx_adatcons," &
            " ar_forn AS xx_aforn, COALESCE(an_descr1, '') AS xx_adesforn, ar_codart, ar_descr, ar_desint, ar_forn, COALESCE(an_descr1, '') AS xx_forn," &
            " ar_rrfence, ar_gesvar, ar_codtagl, ar_descrit, f.fase AS xx_fase, f.descr AS xx_desfase, " &
            If(bMag, "mg.tb_codmaga AS xx_magaz, mg.tb_desmaga AS xx_desmaga", "0 AS xx_magaz, '' AS xx_desmaga") & ", " &
            Giacenze("xx_esist", "xx_disponnet") & ", COALESCE(g.ordin, 0) AS xx_ordin, COALESCE(g.impeg, 0) AS xx_impeg," &
            " COALESCE(g.prenot, 0) AS xx_prenot, COALESCE(g.esist + g.ordin - g.impeg, 0) AS xx_dispon, ar_scomin AS xx_scomin," &
            " ar_scomax AS xx_scomax, ar_lotto AS xx_lotto, ar_polriord AS xx_polriord FROM artico" & JoinAnagra("ar_forn", "artico.codditt") &
            " JOIN (SELECT codditt, ar_codart AS codart, 0 AS fase, CAST('' AS varchar) AS descr FROM artico" &
            " UNION ALL SELECT codditt, af_codart, af_fase, af_descr FROM artfasi) f ON f.codditt = artico.codditt AND f.codart = ar_codart" &
            If(bMag, " JOIN tabmaga mg ON mg.codditt = artico.codditt" & strMag, "") &
            " LEFT JOIN " & strGiac & " g ON g.codditt = artico.codditt AND g.codart = ar_codart AND g.fase = f.fase" &
            If(bMag, " AND g.magaz = mg.tb_codmaga", "") &
            " WHERE artico.codditt = @p0" & CreaWhere(aParti(3)) & ") q" & strTest & " ORDER BY ar_codart, xx_fase, xx_magaz"
    End Function

    ' Lead linked to the account (0 if none).
    Public Overridable Function CercaLeadDaConto(ByVal strTipo As String, ByVal lConto As Integer, ByVal nCoddest As Integer,
                                                 ByVal nModuli As Integer, ByVal nModuliExt As Integer, ByVal nModuliSup As Integer) As Integer
        Try
            Dim dt As New DataTable
            ' Returns the lowest lead code linked to the account in the current company.
            Leggi("SELECT le_codlead FROM leads WHERE codditt = @p0 AND le_conto = @p1 ORDER BY le_codlead LIMIT 1", dt, strDittaCorrente, lConto)
            If dt.Rows.Count = 0 Then Return 0
            Return NTSCInt(dt.Rows(0)("le_codlead"))
        Catch ex As Exception
            Errore(ex)
            ' An error is logged and then reads as 0, the same result as "no lead".
            Return 0
        End Try
    End Function
#End Region

#Region "Ordini"
    ' Checks the ticked open order rows (one fulfillable type, account, agents and destinations) and gives in
    ' strErr the condition that identifies them, for the zoom ZOOMMOVORD.
    Public Overridable Function OrdPreparaQueryRigheEvadi(ByVal rws() As DataRow, ByRef strErr As String) As Boolean
        Try
            ' strErr is the output that carries the condition text.
            If rws Is Nothing OrElse rws.Length = 0 Then Return Rifiuta("Selezionare almeno una riga da evadere.")
            ' Only the first row's type is checked here. The loop below requires every row to have
            ' that type, so the rule holds for the whole selection.
            If Array.IndexOf(New String() {"R", "O", "H", "X"}, NTSCStr(rws(0)("mo_tipork"))) < 0 Then
                Return Rifiuta("Con questa funzione è possibile evadere solo Impegni clienti, Ordini fornitori, Ordini di produzione, Impegni di trasferimento.")
            End If
            For Each dr As DataRow In rws
                For Each strCampo As String In New String() {"mo_tipork", "td_conto", "td_codagen", "td_codagen2", "td_coddest", "td_coddest2"}
                    If NTSCStr(dr(strCampo)) <> NTSCStr(rws(0)(strCampo)) Then
                        Return Rifiuta("Le righe selezionate devono avere stesso tipo documento, cliente/fornitore, agenti e destinazioni.")
                    End If
                Next
            Next
            ' Values are written as literals, with strings through CStrSQL and numbers through
            ' NTSCInt, because the zoom receives plain SQL text rather than parameters. One
            ' bracketed key is built per row, joined with OR.
            strErr = "(" & String.Join(" OR ", rws.Select(Function(dr) "(mo_tipork = " & CStrSQL(dr("mo_tipork")) & " AND mo_anno = " &
                NTSCInt(dr("mo_anno")) & " AND mo_serie = " & CStrSQL(dr("mo_serie")) & " AND mo_numord = " & NTSCInt(dr("mo_numord")) &
                " AND mo_riga = " & NTSCInt(dr("mo_riga")) & ")")) & ")"
            Return True
        Catch ex As Exception
            Return Errore(ex)
        End Try
    End Function

    ' Material rows (commitments Y linked to the production-order row) with residual and net availability.
    Public Overridable Function OrdineFattibile(ByVal strTipork As String, ByVal nAnno As Integer, ByVal strSerie As String, ByVal lNumord As Integer,
                                               ByVal nRiga As Integer, ByRef dtOrdMat As DataTable) As Boolean
        Try
            Dim dt As New DataTable("ORDMAT")
            ' Selects the rows whose origin key (mo_tiporkor … mo_rigaor) points to the given
            ' order row, with residual and stock figures for each.
            Leggi("SELECT movord.*, " & RESIDUO & " AS xx_resid, " &
                  Giacenze("xx_esist", "xx_dispnetta") & " FROM movord" & JoinArtico("mo_codart", "movord.codditt") &
                  JoinGiacenze("mo_", "movord.codditt") & " WHERE movord.codditt = @p0 AND mo_tiporkor = @p1 AND mo_annoor = @p2" &
                  " AND mo_serieor = @p3 AND mo_numordor = @p4 AND mo_rigaor = @p5" &
                  If(bNoArtDescrittivi, " AND COALESCE(ar_descrit, 'N') <> 'S'", "") & " ORDER BY mo_riga",
                  dt, strDittaCorrente, strTipork, nAnno, strSerie, lNumord, nRiga)
            dtOrdMat = dt
            Return True
        Catch ex As Exception
            Return Errore(ex)
        End Try
    End Function
#End Region

#Region "Magazzino"
    ' Picking-note rows still to fulfil among the selected ones (one account), for the fulfilment program.
    Public Overridable Function MagNotePrelPerEvasione(ByVal aRighe() As DataRow, ByRef dtNote As DataTable) As Boolean
        Try
            If aRighe Is Nothing OrElse aRighe.Length = 0 Then Return Rifiuta("Selezionare almeno una riga.")
            Dim aValori As New List(Of Object) From {strDittaCorrente}
            Dim dt As New DataTable("NOTE")
            ' The selected rows are read again under the current conditions (type W, not
            ' fulfilled, row flag 'C', vistato N or S). Rows that no longer qualify drop out
            ' without a message.
            Leggi("SELECT testmag.codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, mm_riga, tm_conto, tm_datdoc, mm_codart, mm_descr, mm_fase," &
                  " mm_unmis, mm_magaz, mm_quant, mm_prezzo, mm_ortipo, mm_oranno, mm_orserie, mm_ornum, mm_orriga" & JOIN_MAG &
                  " WHERE testmag.codditt = @p0 AND tm_tipork = 'W' AND tm_flevas = 'N' AND mm_nprflevas = 'C' AND tm_vistato IN ('N', 'S') AND " &
                  CondChiavi(aRighe, {"tm_tipork", "tm_anno", "tm_serie", "tm_numdoc", "mm_riga"}, aValori) &
                  " ORDER BY tm_anno, tm_serie, tm_numdoc, mm_riga", dt, aValori.ToArray)
            ' Only when none of the selected rows qualifies any more is the request refused.
            If dt.Rows.Count = 0 Then Return Rifiuta("Le righe selezionate non sono più da evadere.")
            ' The account check is made on the rows that remain, not on the selection.
            If dt.Rows.Cast(Of DataRow).Select(Function(dr) NTSCInt(dr("tm_conto"))).Distinct.Count > 1 Then
                Return Rifiuta("Le note di prelievo selezionate devono essere dello stesso cliente/fornitore.")
            End If
            dtNote = dt
            Return True
        Catch ex As Exception
            Return Errore(ex)
        End Try
    End Function

    ' Documents (one type) of the selected rows still to invoice.
    Public Overridable Function MagDocuPerFatturazione(ByVal aRighe() As DataRow, ByRef dtDocu As DataTable) As Boolean
        Try
            If aRighe Is Nothing OrElse aRighe.Length = 0 Then Return Rifiuta("Selezionare almeno una riga.")
            ' The single-type rule is checked on the selection. The query then keeps only types M,
            ' B, T that are not invoiced.
            If aRighe.Select(Function(dr) NTSCStr(dr("tm_tipork"))).Distinct.Count > 1 Then
                Return Rifiuta("Selezionare documenti di un solo tipo.")
            End If
            Dim aValori As New List(Of Object) From {strDittaCorrente}
            Dim dt As New DataTable("DOCU")
            ' Sorting by account, currency and VAT mode first is required: MagFatturaDocumenti
            ' starts a new invoice whenever one of them changes from the previous document, so
            ' unsorted input would split one group into several invoices.
            Leggi("SELECT codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_conto, tm_datdoc, tm_tipobf, tm_valuta, tm_scorpo FROM testmag" &
                  " WHERE codditt = @p0 AND tm_tipork IN ('M', 'B', 'T') AND tm_flfatt <> 'S' AND " &
                  CondChiavi(aRighe, {"tm_tipork", "tm_anno", "tm_serie", "tm_numdoc"}, aValori) &
                  " ORDER BY tm_conto, tm_valuta, tm_scorpo, tm_datdoc, tm_anno, tm_serie, tm_numdoc", dt, aValori.ToArray)
            If dt.Rows.Count = 0 Then Return Rifiuta("I documenti selezionati sono già stati fatturati.")
            dtDocu = dt
            Return True
        Catch ex As Exception
            Return Errore(ex)
        End Try
    End Function

    ' Writes one deferred invoice (type strTipo of year nAnno, series strSerie, date dData, next free numbers) per
    ' account, currency and VAT mode of the documents, with their rows; marks the documents invoiced (tm_flfatt = 'S').
    Public Overridable Function MagFatturaDocumenti(ByVal dtDocu As DataTable, ByVal strTipo As String, ByVal nAnno As Integer, ByVal strSerie As String,
                                                    ByVal dData As Date, ByRef dtFatture As DataTable) As Boolean
        Try
            ' Only these invoice types are accepted.
            If Array.IndexOf(New String() {"D", "K", "£", "(", "P"}, strTipo) < 0 Then Return Rifiuta("Tipo di fattura non valido: " & strTipo)
            If nAnno <= 0 OrElse dtDocu Is Nothing OrElse dtDocu.Rows.Count = 0 Then Return Rifiuta("Nessun documento da fatturare.")
            ' one row per invoice, with the columns of the documents (MagDocuPerFatturazione), in the order of the INSERT
            Dim dt As DataTable = dtDocu.Clone()
            dt.TableName = "FATTURE"
            strSerie = NTSCStr(strSerie)
            ' Every write happens in this one transaction. Any Return inside the Using disposes it
            ' uncommitted, so a refusal leaves no invoice and no flag behind.
            Using conn As Npgsql.NpgsqlConnection = Connessione(), tr As Npgsql.NpgsqlTransaction = conn.BeginTransaction()
                Dim drFatt As DataRow = Nothing
                Dim nRiga As Integer = 0
                ' The next free number is computed once. Each invoice then takes nNumero plus the
                ' invoices already added: if the highest is 41, invoices get 42, 43, and so on,
                ' and with no invoices yet the first is 1.
                Dim nNumero As Integer = CInt(Comando(tr, "SELECT COALESCE(MAX(tm_numdoc), 0) + 1 FROM testmag WHERE codditt = @p0 AND tm_tipork = @p1" &
                                                      " AND tm_anno = @p2 AND tm_serie = @p3", Par(New Object() {strDittaCorrente, strTipo, nAnno, strSerie})).ExecuteScalar())
                For Each drDoc As DataRow In dtDocu.Rows
                    ' Each document is compared only with the invoice currently open.
                    If drFatt Is Nothing OrElse NTSCInt(drFatt("tm_conto")) <> NTSCInt(drDoc("tm_conto")) OrElse
                       NTSCInt(drFatt("tm_valuta")) <> NTSCInt(drDoc("tm_valuta")) OrElse NTSCStr(drFatt("tm_scorpo")) <> NTSCStr(drDoc("tm_scorpo")) Then
                        ' Values follow the column order of dtDocu (codditt, tm_tipork, tm_anno,
                        ' tm_serie, tm_numdoc, tm_conto, tm_datdoc, tm_tipobf, tm_valuta,
                        ' tm_scorpo). ItemArray therefore lines up with @p0 to @p9 of the INSERT.
                        drFatt = dt.Rows.Add(strDittaCorrente, strTipo, nAnno, strSerie, nNumero + dt.Rows.Count, drDoc("tm_conto"), dData,
                                             drDoc("tm_tipobf"), drDoc("tm_valuta"), drDoc("tm_scorpo"))
                        Esegui(tr, "INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_conto, tm_datdoc, tm_tipobf, tm_valuta," &
                               " tm_scorpo, tm_flfatt) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, 'S')", drFatt.ItemArray)
                        ' Row numbering restarts for each new invoice.
                        nRiga = 0
                    End If
                    Dim aChiave() As Object = {strDittaCorrente, NTSCStr(drDoc("tm_tipork")), NTSCInt(drDoc("tm_anno")), NTSCStr(drDoc("tm_serie")), NTSCInt(drDoc("tm_numdoc"))}
                    ' The update matches only if the document is still not invoiced. Zero rows
                    ' means it was invoiced since it was read, and the refusal then undoes the
                    ' whole run.
                    If Esegui(tr, "UPDATE testmag SET tm_flfatt = 'S' WHERE codditt = @p0 AND tm_tipork = @p1 AND tm_anno = @p2 AND tm_serie = @p3" &
                              " AND tm_numdoc = @p4 AND tm_flfatt <> 'S'", aChiave) = 0 Then
                        Return Rifiuta("Il documento " & String.Join("/", aChiave.Skip(1)) & " è già stato fatturato.")
                    End If
                    ' Copies every row of the source document. The key of the source is @p0 to @p4
                    ' and the invoice key is @p5 to @p8. New rows are numbered after the invoice's
                    ' current count (@p9) plus ROW_NUMBER, so a first document with 3 rows gives 1
                    ' to 3 and a second with 2 rows gives 4 and 5. The inserted count is added to
                    ' nRiga.
                    nRiga += Esegui(tr, "INSERT INTO movmag (codditt, mm_tipork, mm_anno, mm_serie, mm_numdoc, mm_riga, mm_codart, mm_descr, mm_fase," &
                        " mm_unmis, mm_ump, mm_colli, mm_quant, mm_prezzo, mm_scont1, mm_scont2, mm_scont3, mm_valore, mm_magaz, mm_magaz2, mm_causale," &
                        " mm_causale2, mm_stasino) SELECT codditt, @p5, @p6, @p7, @p8, @p9 + ROW_NUMBER() OVER (ORDER BY mm_riga), mm_codart, mm_descr," &
                        " mm_fase, mm_unmis, mm_ump, mm_colli, mm_quant, mm_prezzo, mm_scont1, mm_scont2, mm_scont3, mm_valore, mm_magaz, mm_magaz2," &
                        " mm_causale, mm_causale2, mm_stasino FROM movmag WHERE codditt = @p0 AND mm_tipork = @p1 AND mm_anno = @p2 AND mm_serie = @p3" &
                        " AND mm_numdoc = @p4", aChiave.Concat(New Object() {strTipo, nAnno, strSerie, drFatt("tm_numdoc"), nRiga}).ToArray)
                Next
                ' Committed only after every document has been copied and flagged.
                tr.Commit()
            End Using
            dtFatture = dt
            Return True
        Catch ex As Exception
            Return Errore(ex)
        End Try
    End Function

    ' Saves the edited description, packs, quantity, price and discounts of a warehouse row and recomputes its value;
    ' refuses production unloads, deferred invoices and invoiced documents. The row is found by its original key.
    Public Overridable Function ModificaRigaVeboll(ByVal dr As DataRow) As Boolean
        Try
            ' The original values are used when the row has them, so the key that locates the row
            ' is the one read from the database even if the grid changed it. A row without an
            ' original version compares each field with itself, finds no change and returns True.
            Dim v As DataRowVersion = If(dr.HasVersion(DataRowVersion.Original), DataRowVersion.Original, DataRowVersion.Current)
            Dim aValori As New List(Of Object) From {strDittaCorrente, NTSCStr(dr("tm_tipork", v)), NTSCInt(dr("tm_anno", v)),
                                                     NTSCStr(dr("tm_serie", v)), NTSCInt(dr("tm_numdoc", v)), NTSCInt(dr("mm_riga", v))}
            Const CHIAVE As String = " WHERE codditt = @p0 AND mm_tipork = @p1 AND mm_anno = @p2 AND mm_serie = @p3 AND mm_numdoc = @p4 AND mm_riga = @p5"
            ' Refused document types.
            If Array.IndexOf(New String() {"U", "D", "K", "(", "£", "I", "P"}, aValori(1)) >= 0 Then
                Return Rifiuta("Non è possibile modificare dati in documenti di tipo 'Scarico a produzione' e documenti differiti")
            End If
            Dim strSet As String = ""
            For Each strCampo As String In New String() {"mm_descr", "mm_colli", "mm_quant", "mm_prezzo", "mm_scont1", "mm_scont2", "mm_scont3"}
                ' Only columns present in the grid and changed since reading go into the SET.
                ' Their parameters are numbered after the six key values, so the first one is @p6.
                If dr.Table.Columns.Contains(strCampo) AndAlso Not Object.Equals(dr(strCampo, v), dr(strCampo)) Then
                    strSet &= If(strSet = "", "", ", ") & strCampo & " = @p" & aValori.Count
                    ' mm_descr is bound as text and the numeric fields as Decimal.
                    aValori.Add(If(strCampo = "mm_descr", CObj(NTSCStr(dr(strCampo))), CObj(NTSCDec(dr(strCampo)))))
                End If
            Next
            ' Nothing changed, so nothing is written.
            If strSet = "" Then Return True
            Dim dtDoc As New DataTable
            ' The first five values, without mm_riga, are the document key for the header checks.
            Leggi("SELECT tm_flfatt, tm_scorpo, tm_valuta FROM testmag WHERE codditt = @p0 AND tm_tipork = @p1 AND tm_anno = @p2 AND tm_serie = @p3" &
                  " AND tm_numdoc = @p4", dtDoc, aValori.Take(5).ToArray)
            If dtDoc.Rows.Count = 0 Then Return Rifiuta("Il documento della riga non esiste più.")
            If NTSCStr(dtDoc.Rows(0)("tm_flfatt")) = "S" Then Return Rifiuta("Il documento è già stato fatturato: la riga non può essere modificata.")
            ' A price change is refused when the document has VAT included (tm_scorpo 'S') or a
            ' currency other than 0.
            If strSet.Contains("mm_prezzo") AndAlso (NTSCStr(dtDoc.Rows(0)("tm_scorpo")) = "S" OrElse NTSCInt(dtDoc.Rows(0)("tm_valuta")) <> 0) Then
                Return Rifiuta("Nei documenti IVA compresa e/o in valuta diversa da 0 il prezzo non può essere modificato")
            End If
            Using conn As Npgsql.NpgsqlConnection = Connessione(), tr As Npgsql.NpgsqlTransaction = conn.BeginTransaction()
                ' A Return here disposes the transaction uncommitted.
                If Esegui(tr, "UPDATE movmag SET " & strSet & CHIAVE, aValori.ToArray) = 0 Then Return Rifiuta("La riga del documento non esiste più.")
                ' Recomputes the value from the fields just saved, using only the six key
                ' parameters. Example: quantity 2, price 100, discounts 10, 0, 0 gives a net price
                ' of 90 and a value of 180.00.
                Dim dValore As Object = Comando(tr, "UPDATE movmag SET mm_valore = ROUND(mm_quant * " & PrzNet("mm_") & ", 2)" & CHIAVE &
                                                " RETURNING mm_valore", Par(aValori.Take(6).ToArray)).ExecuteScalar()
                tr.Commit()
                ' The recomputed value is written back to the grid row after the commit, so the
                ' grid shows what was stored.
                If dr.Table.Columns.Contains("mm_valore") Then dr("mm_valore") = dValore
            End Using
            Return True
        Catch ex As Exception
            Return Errore(ex)
        End Try
    End Function
#End Region

End Class
