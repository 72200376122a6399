Imports System.Reflection
Imports System.Windows.Forms

' The filters the selection dialogs build from their fields (their defaults, cancelling and mode fields are tested
' through the console, DocumentiTests): made by NTSNewFormModal, Init(menu, par, company), the Load event raised
' instead of ShowDialog, fields given values, then "Seleziona". No modal window and no message box can open.
Public Class DialogTests

    ' The date text the date boxes hold for a fixed dd/MM/yyyy date.
    Private Shared Function D(ByVal s As String) As String
        ' The test compares the box text with whatever CLN__STD.IntSetDate returns, so no display
        ' format is hard-coded here.
        Return CLN__STD.IntSetDate(s)
    End Function

    ' Creates the dialog through the framework, calls its Init, sets its mode flag (if any) and raises its Load event.
    Private Shared Function Apri(ByVal strNome As String, ByVal oPar As CLE__CLDP, Optional ByVal strFlag As String = "", Optional ByVal bFlag As Boolean = False) As Object
        ' Cleared before the form is made, so Init and Load already run with the non-interactive
        ' setting.
        CLE__APP.bInterattivo = False
        Assert.NotNull(GetType(FRMDKSEOR).Assembly) ' the program's assembly loaded, so the framework finds its forms
        ' The company code "PROVA" matches the one passed to Init below.
        Dim oMenu As New CLE__MENU(New CLE__APP With {.Ditta = "PROVA"})
        ' The result is held as Object, so every member the tests use is reached late-bound by
        ' name. A misspelt control name fails only when that line runs.
        Dim oFrm As Object = New FRM__CHIL().NTSNewFormModal(strNome)
        ' Checks that the framework returned the form asked for, so a wrong name fails here and
        ' not at a later late-bound call.
        Assert.Equal(strNome, oFrm.GetType.Name)
        ' Init must return True; otherwise the test stops before Load runs.
        Assert.True(CBool(oFrm.Init(oMenu, oPar, "PROVA", Nothing)))
        ' The mode field is written through reflection between Init and Load, so it is already set
        ' when Load runs. An empty strFlag leaves the field as Init left it.
        If strFlag <> "" Then oFrm.GetType.GetField(strFlag).SetValue(oFrm, bFlag)
        ' OnLoad is protected on Form, hence the NonPublic lookup; invoking it raises Load with no
        ' window shown.
        GetType(Form).GetMethod("OnLoad", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(oFrm, New Object() {EventArgs.Empty})
        Return oFrm
    End Function

    Private Shared Function Ok(ByVal f As Object, ByVal oPar As CLE__CLDP) As String
        ' Calls the OK handler directly, then reads the filter it left in oPar.strParam:
        ' conditions joined by "§", or "1 = 1" when none apply.
        f.cmdOk_Click(Nothing, EventArgs.Empty)
        Return oPar.strParam
    End Function

    ' FRMDKSEDO -> MagCaricaGriglia
    <Fact>
    Public Sub Documenti()
        Dim p As New CLE__CLDP
        Dim f As Object = Apri("FRMDKSEDO", p)
        ' The dialog fixes the order of clauses in the result, not the order the fields are set
        ' here: the cbEvaso clause follows the causal range, and strWhereFxan comes last.
        f.cbTipodoc.SelectedValue = "W"
        f.cbEvaso.SelectedValue = "C"
        f.edContoDa.Text = "1001" : f.edContoA.Text = "1002"
        f.edArtDa.Text = "A1" : f.edArtA.Text = "A9"
        f.edMagazDa.Text = "1" : f.edMagazA.Text = "3"
        ' Dates become quoted yyyy-MM-dd text, for example 01/02/2024 gives '2024-02-01'.
        f.edDataDa.Text = D("01/02/2024") : f.edDataA.Text = D("31/03/2024")
        f.edCaumDa.Text = "10" : f.edCaumA.Text = "20"
        f.strWhereFxan = "an_zona = 2"
        Assert.Equal("tm_tipork='W'§tm_conto >= 1001§tm_conto <= 1002§mm_codart >= 'A1'§mm_codart <= 'A9'§mm_magaz >= 1§mm_magaz <= 3§" &
                     "tm_datdoc >= '2024-02-01'§tm_datdoc <= '2024-03-31'§mm_causale >= 10§mm_causale <= 20§mm_nprflevas = 'C'§an_zona = 2", Ok(f, p))
        ' Reuses p; the second OK overwrites strParam.
        f = Apri("FRMDKSEDO", p)
        ' "+" expands to several types on one column, written as tm_tipork|='J'|='K'... rather
        ' than as OR clauses.
        f.cbTipodoc.SelectedValue = "+"
        ' A 01/01/1900 lower date adds no clause, so only the type is left.
        f.edDataDa.Text = D("01/01/1900")
        Assert.Equal("tm_tipork|='J'|='K'|='L'|='M'|='T'|='Z'", Ok(f, p))
    End Sub

    ' FRMDKSELA -> LavCaricaGriglia
    <Fact>
    Public Sub Lavorazioni()
        Dim p As New CLE__CLDP
        Dim f As Object = Apri("FRMDKSELA", p)
        f.cbTipodoc.SelectedValue = "E"
        ' A blank cbEvaso adds no clause.
        f.cbEvaso.SelectedValue = " "
        f.edCentroDa.Text = "2" : f.edCentroA.Text = "5"
        ' Equal bounds still give two clauses, >= 7 and <= 7.
        f.edLavoDa.Text = "7" : f.edLavoA.Text = "7"
        f.edDataDa.Text = D("01/01/1900")
        f.edDatConsDa.Text = D("15/06/2024") : f.edDatConsA.Text = D("30/06/2024")
        Assert.Equal("at_terzista|='S'|='E'§as_codcent >= 2§as_codcent <= 5§at_codlavo >= 7§at_codlavo <= 7§at_datcons >= '2024-06-15'§at_datcons <= '2024-06-30'", Ok(f, p))
    End Sub

    ' FRMDKSELI (bSconti = False) -> ListCaricaGriglia
    <Fact>
    Public Sub Listini()
        Dim p As New CLE__CLDP
        Dim f As Object = Apri("FRMDKSELI", p, "bSconti", False)
        ' With only the lower article bound set, only the >= clause appears.
        f.edArtDa.Text = "A1"
        f.edContoDa.Text = "1001" : f.edContoA.Text = "1001"
        f.edListinoDa.Text = "2" : f.edListinoA.Text = "2"
        ' A date range becomes one OR of two windows: a list valid on the first date, or one valid
        ' on the last.
        f.edDataDa.Text = D("01/03/2024") : f.edDataA.Text = D("31/03/2024")
        Assert.Equal("lc_codart >= 'A1'§lc_conto >= 1001§lc_conto <= 1001§lc_listino >= 2§lc_listino <= 2§" &
                     "(lc_datagg <= '2024-03-01' AND lc_datscad >= '2024-03-01') OR (lc_datagg <= '2024-03-31' AND lc_datscad >= '2024-03-31')", Ok(f, p))
    End Sub

    ' FRMDKSELI (bSconti = True) -> ScoCaricaGriglia
    <Fact>
    Public Sub Sconti()
        Dim p As New CLE__CLDP
        Dim f As Object = Apri("FRMDKSELI", p, "bSconti", True)
        f.edPromoDa.Text = "4"
        f.edClscarDa.Text = "1" : f.edClscarA.Text = "3"
        ' Only the upper bound is set, so only so_clscan <= 8 appears.
        f.edClscanA.Text = "8"
        ' These outer dates give no date clause at all.
        f.edDataDa.Text = D("01/01/1900") : f.edDataA.Text = D("31/12/2099")
        f.edCoddestIni.Text = "5"
        Assert.Equal("so_codtpro >= 4§so_clscar >= 1§so_clscar <= 3§so_clscan <= 8§so_coddest >= 5", Ok(f, p))
    End Sub

    ' FRMDKSEOF -> OffCaricaGriglia
    <Fact>
    Public Sub Offerte()
        Dim p As New CLE__CLDP
        Dim f As Object = Apri("FRMDKSEOF", p)
        ' A blank cbEvaso adds nothing, while the three other combos each add an equality clause.
        f.cbEvaso.SelectedValue = " " : f.cbChiuso.SelectedValue = "S"
        f.cbAnnullato.SelectedValue = "N" : f.cbConfermato.SelectedValue = "S"
        f.edLeadDa.Text = "5" : f.edLeadA.Text = "6"
        f.edAgenteDa.Text = "3" : f.edAgenteA.Text = "9"
        f.edDataDa.Text = D("01/01/1900") : f.edDataA.Text = D("31/12/2024")
        ' 01/01/1900 in both lower date boxes is dropped; only td_datord <= from edDataA remains.
        f.edDatConsDa.Text = D("01/01/1900")
        ' The two extra filters are appended verbatim, Fxar before Fxle.
        f.strWhereFxar = "ar_codart LIKE 'A%'" : f.strWhereFxle = "le_citta = 'Roma'"
        Assert.Equal("td_chiuso = 'S'§td_annull = 'N'§mo_confermato = 'S'§td_codlead >= 5§td_codlead <= 6§td_codagen >= 3§td_codagen <= 9§" &
                     "td_datord <= '2024-12-31'§ar_codart LIKE 'A%'§le_citta = 'Roma'", Ok(f, p))
    End Sub

    ' FRMDKSESC -> ScadCaricaGriglia
    <Fact>
    Public Sub Scadenze()
        Dim p As New CLE__CLDP
        Dim f As Object = Apri("FRMDKSESC", p)
        ' 2S is a Short literal, giving sc_tippaga = 2.
        f.cbTiposcad.SelectedValue = 2S
        f.cbSaldato.SelectedValue = "S"
        f.edContoDa.Text = "1001" : f.edContoA.Text = "1001"
        f.edContropA.Text = "2000" : f.edCodpagaDa.Text = "1" : f.edBancaA.Text = "3"
        f.edDatScadA.Text = D("31/12/2024")
        Assert.Equal("sc_tippaga = 2§(sc_flsaldato = 'S' OR (sc_flsaldato = 'N' AND sc_codincdiff <> 0))§sc_conto >= 1001§sc_conto <= 1001§" &
                     "sc_controp <= 2000§sc_codpaga >= 1§sc_codbanc <= 3§sc_datsca <= '2024-12-31'", Ok(f, p))
        f = Apri("FRMDKSESC", p)
        f.cbSaldato.SelectedValue = "S" : f.ckCodincdiff.Checked = False
        ' 02/01/1900 is not dropped as 01/01/1900 is: it yields sc_datsca >= '1900-01-02'.
        f.edDatScadDa.Text = D("02/01/1900")
        Assert.Equal("sc_flsaldato = 'S'§sc_datsca >= '1900-01-02'", Ok(f, p))
        f = Apri("FRMDKSESC", p)
        f.cbSaldato.SelectedValue = " "
        ' All defaults plus a blank cbSaldato leave no condition, hence "1 = 1".
        Assert.Equal("1 = 1", Ok(f, p))
    End Sub

    ' FRMDKSEOR (bPropOrdini = False) -> OrdCaricaGriglia
    <Fact>
    Public Sub Ordini()
        Dim p As New CLE__CLDP
        Dim f As Object = Apri("FRMDKSEOR", p, "bPropOrdini", False)
        ' "-" expands to the types R, #, Y and X. The default cbEvaso adds mo_flevas = 'C' even
        ' though it is not set here.
        f.cbTipork.SelectedValue = "-"
        f.edContoDa.Text = "1001" : f.edContoA.Text = "1001"
        f.edArtDa.Text = "A1" : f.edArtA.Text = "A9"
        f.edNumDa.Text = "10" : f.edMagazA.Text = "2"
        f.edDataDa.Text = D("01/01/2024") : f.edDatConsA.Text = D("30/06/2024")
        Assert.Equal("td_tipork|='R'|='#'|='Y'|='X'§mo_flevas = 'C'§td_conto >= 1001§td_conto <= 1001§mo_codart >= 'A1'§mo_codart <= 'A9'§" &
                     "td_numord >= 10§mo_magaz <= 2§td_datord >= '2024-01-01'§mo_datcons <= '2024-06-30'", Ok(f, p))
        f = Apri("FRMDKSEOR", p, "bPropOrdini", False)
        ' The apostrophe in the article is doubled inside the quoted value, giving 'L''ART'.
        f.cbTipork.SelectedValue = "#" : f.cbEvaso.SelectedValue = " " : f.edArtDa.Text = "L'ART"
        Assert.Equal("td_tipork = '#'§mo_codart >= 'L''ART'", Ok(f, p))
        f = Apri("FRMDKSEOR", p, "bPropOrdini", False)
        f.cbEvaso.SelectedValue = " "
        Assert.Equal("1 = 1", Ok(f, p))
    End Sub

    ' FRMDKSEOR (bPropOrdini = True) -> PropCaricaGriglia
    <Fact>
    Public Sub Proposte()
        Dim p As New CLE__CLDP
        Dim f As Object = Apri("FRMDKSEOR", p, "bPropOrdini", True)
        ' A blank cbStato still yields ol_stato = ' ', unlike the blank cbEvaso cases, which yield
        ' nothing.
        f.cbTipork.SelectedValue = "O" : f.cbStato.SelectedValue = " "
        f.edContoDa.Text = "2001" : f.edArtA.Text = "B"
        f.edNumDa.Text = "5" : f.edNumA.Text = "8" : f.edMagazDa.Text = "1"
        ' edDataDa yields no clause in proposal mode; only edDatConsDa gives a date clause.
        f.edDataDa.Text = D("01/01/2024")
        f.edDatConsDa.Text = D("01/07/2024")
        Assert.Equal("ol_tipork = 'O'§ol_stato = ' '§ol_conto >= 2001§ol_codart <= 'B'§ol_progr >= 5§ol_progr <= 8§ol_magaz >= 1§ol_datcons >= '2024-07-01'", Ok(f, p))
        f = Apri("FRMDKSEOR", p, "bPropOrdini", True)
        ' "*" for the state leaves no condition.
        f.cbStato.SelectedValue = "*"
        Assert.Equal("1 = 1", Ok(f, p))
    End Sub

    ' A "Da" field, once validated, copies its value into the "A" field unless it holds the default.
    <Fact>
    Public Sub DaA_Copia()
        Dim p As New CLE__CLDP
        Dim f As Object = Apri("FRMDKSEDO", p)
        ' "0" counts as the default, so edContoA is left at 999999999 instead of receiving it.
        f.edContoDa.Text = "0"
        f.edContoDa_Validated(Nothing, EventArgs.Empty)
        Assert.Equal("999999999", f.edContoA.Text)
        f.edContoDa.Text = "1001"
        f.edContoDa_Validated(Nothing, EventArgs.Empty)
        Assert.Equal("1001", f.edContoA.Text)
        f.edArtDa.Text = "A1"
        f.edArtDa_Validated(Nothing, EventArgs.Empty)
        Assert.Equal("A1", f.edArtA.Text)
        ' No flag name is passed, so bSconti is left as Init set it.
        f = Apri("FRMDKSELI", p)
        f.edDataDa.Text = D("01/05/2024")
        f.edDataDa_Validated(Nothing, EventArgs.Empty)
        Assert.Equal(D("01/05/2024"), f.edDataA.Text)
        f = Apri("FRMDKSEOR", p)
        f.edMagazDa.Text = "4"
        f.edMagazDa_Validated(Nothing, EventArgs.Empty)
        Assert.Equal("4", f.edMagazA.Text)
        f = Apri("FRMDKSEOF", p)
        f.edLeadDa.Text = "7"
        ' On FRMDKSEOF, the handler named edContoDa_Validated is what copies edLeadDa into
        ' edLeadA.
        f.edContoDa_Validated(Nothing, EventArgs.Empty)
        Assert.Equal("7", f.edLeadA.Text)
    End Sub

End Class
