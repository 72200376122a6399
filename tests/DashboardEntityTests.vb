' Tests of the dashboard, chart and agenda members of CLEDKKONS (src/CLEDKKONS.DW.vb) against the database, with rows
' of their own company DWTEST, written again before each test: the branches CruscottiTests (the console) does not reach.
Public Class DashboardEntityTests
    Private Const D As String = "DWTEST"
    Private ReadOnly oKons As New CLEDKKONS

    Private Shared ReadOnly strDati As String = "
INSERT INTO dwgruppi VALUES ('DWTEST', 1, 'Fatturato per mese'), ('DWTEST', 2, 'Statistica vuota');
INSERT INTO dwarehe VALUES ('DWTEST', 1, 1, 'Gen', '2023', 100), ('DWTEST', 1, 2, 'Gen', '2024', 30.5), ('DWTEST', 1, 3, 'Feb', '2024', 20);
INSERT INTO dwcrus VALUES ('DWTEST', 1, 1, '1', 'dw_valore', 'GAUGE1', 'Classico', 0, 200, 50, 120, 'N', 'Fatturato', 'Fatturato totale');
INSERT INTO dwlayoute VALUES ('DWTEST', 'GAUGE1', 'FontSize', '14'), ('DWTEST', 'GAUGE1', 'Colore', 'Blu');
INSERT INTO operat VALUES ('dwtest_mario', 'S', 'VENDITE'), ('dwtest_anna', 'S', 'VENDITE'), ('dwtest_luca', 'S', 'ALTRI');
INSERT INTO tabtatt VALUES ('DWTEST', 1, 'Visita', 255);
INSERT INTO leads (codditt, le_codlead, le_descr1, le_citta, le_telef) VALUES ('DWTEST', 7, 'Lead Bianchi', 'Milano', '02 123');
INSERT INTO crmatt (codditt, ca_codcrac, ca_codlead, ca_tipoatt, ca_oggetto, ca_luogo, ca_dataprev, ca_oraprev, ca_temppr, ca_opnomeinc, ca_conferm, ca_datafissa) VALUES
  ('DWTEST', 1, 7, 1, 'Visita cliente', 'Sede cliente', '2024-03-10', 9.5, 1.75, 'dwtest_mario', 'S', 'S'),
  ('DWTEST', 2, 0, 0, 'Telefonata', '', '2024-03-12', 14, 0.5, 'dwtest_mario', 'N', 'N'),
  ('DWTEST', 3, 0, 0, 'Di Luca', '', '2024-03-12', 8, 1, 'dwtest_luca', 'S', 'S'),
  ('DWTEST', 4, 0, 0, 'Fuori periodo', '', '2024-06-01', 8, 1, 'dwtest_mario', 'S', 'S');
INSERT INTO crmchia VALUES ('DWTEST', 11, 1, 'dwtest_anna', 'E', '2024-03-15', 10, 2), ('DWTEST', 12, 1, 'dwtest_mario', 'A', '2024-03-10', 9.5, 1);"

    Public Sub New()
        Db("DELETE FROM operat WHERE ut_nome LIKE 'dwtest%'")
        SvuotaDitta(D, "dwgruppi", "dwarehe", "dwcrus", "dwlayoute", "tabtatt", "leads", "crmatt", "crmchia")
        Db(strDati)
        Dim oApp As New CLE__APP With {.Ditta = D}
        oApp.User.Nome = "dwtest_mario"
        Assert.True(oKons.Init(oApp, Nothing, Nothing, "TABZONE", False, "", ""))
    End Sub

    Private Function Messaggio(ByVal strParte As String) As Boolean
        SyncLock CLE__APP.Messaggi
            Return CLE__APP.Messaggi.Any(Function(s) s.Contains(strParte))
        End SyncLock
    End Function

    ' "activity;call|..." of the agenda's rows.
    Private Function Voci(ByVal dt As DataTable) As String
        Return String.Join("|", dt.Rows.Cast(Of DataRow).Select(Function(r) r("ca_codcrac").ToString & ";" & r("op_codchia").ToString))
    End Function

    Private Function Gauge(ByVal strStat As String, ByVal strProgr As String) As DataRow
        Dim dr As DataRow = Nothing
        oKons.strKonsCrusStatistica = strStat
        oKons.strKonsCrusProgr = strProgr
        Assert.True(oKons.DatiCruscotti(dr, "ceCrusSxUp"))
        Return dr
    End Function

    ' A gauge whose definition no longer exists is not set; the layout gives only its font size, none without a layout.
    <Fact>
    Public Sub Cruscotto_InesistenteELayout()
        Assert.True(oKons.GetDwcrus())
        Assert.Null(Gauge("5", "5"))
        oKons.strControl = "GAUGE1"
        Assert.True(oKons.GetDwlayoute())
        Dim dt As DataTable = oKons.dsDwlayouteShared.Tables("DWLAYOUTE")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(14, CLN__STD.NTSCInt(dt.Rows(0)("dl_valprop")))
        oKons.strControl = ""
        Assert.True(oKons.GetDwlayoute())
        Assert.Equal(0, oKons.dsDwlayouteShared.Tables("DWLAYOUTE").Rows.Count)
    End Sub

    ' A chart's facts replace those of the chart before (none for an empty statistic); an unknown statistic is refused.
    <Fact>
    Public Sub Grafico_DatiEStatisticaInesistente()
        Dim ds As New DataSet, strCaption As String = ""
        Assert.True(oKons.CaricaGrafico(1, strCaption, ds))
        Assert.Equal("Fatturato per mese", strCaption)
        Dim dt As DataTable = ds.Tables("DWAREHE")
        Assert.Equal(3, dt.Rows.Count)
        Assert.Equal("2023", CStr(dt.Rows(0)("dw_linea")))
        Assert.True(oKons.CaricaGrafico(2, strCaption, ds))
        Assert.Equal(0, ds.Tables("DWAREHE").Rows.Count)
        Assert.False(oKons.CaricaGrafico(98, strCaption, New DataSet))
        Assert.True(Messaggio("statistica del datawarehouse 98 inesistente"))
    End Sub

    ' The agenda of an operator, of a group; without closed calls, unconfirmed or not fixed-date activities.
    <Fact>
    Public Sub Agenda_OperatoreGruppoEFiltri()
        Dim strInizio As String = New Date(2024, 3, 1).ToShortDateString, strFine As String = New Date(2024, 3, 31).ToShortDateString
        Dim dt As New DataTable
        Assert.True(oKons.GetDataAgenda(D, strInizio, strFine, "DWTEST_MARIO", True, True, True, dt))
        ' activity 1: closed call 12 of mario; activity 2 without calls (no lead, no type: default colour); not luca's,
        ' not June's, not anna's call
        Assert.Equal("1;12|2;0", Voci(dt))
        Assert.Equal(0, CInt(dt.Rows(1)("le_codlead")))
        Assert.Equal(16777215, CInt(dt.Rows(1)("tb_color")))

        ' the group: anna's suspended call (placed on 15/03) too
        dt = New DataTable
        Assert.True(oKons.GetDataAgenda(D, strInizio, strFine, "vendite", True, True, True, dt))
        Assert.Equal("1;11|1;12|2;0", Voci(dt))

        ' no closed calls, confirmed activities only, fixed-date activities only
        dt = New DataTable
        Assert.True(oKons.GetDataAgenda(D, strInizio, strFine, "vendite", False, False, True, dt))
        Assert.Equal("1;11", Voci(dt))
        dt = New DataTable
        Assert.True(oKons.GetDataAgenda(D, strInizio, strFine, "dwtest_mario", True, True, False, dt))
        Assert.Equal(1, dt.Rows.Count)
    End Sub
End Class
