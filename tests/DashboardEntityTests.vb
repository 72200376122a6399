' Tests of the dashboard, chart and agenda members of CLEDKKONS (src/CLEDKKONS.DW.vb) against the database, with rows
' of their own company DWTEST, written again before each test.
Public Class DashboardEntityTests
    Private Const D As String = "DWTEST"
    Private ReadOnly oKons As New CLEDKKONS

    Private Shared ReadOnly strDati As String = "
INSERT INTO dwgruppi VALUES ('DWTEST', 1, 'Fatturato per mese'), ('DWTEST', 2, 'Statistica vuota');
INSERT INTO dwarehe VALUES ('DWTEST', 1, 1, 'Gen', '2023', 100), ('DWTEST', 1, 2, 'Gen', '2024', 30.5), ('DWTEST', 1, 3, 'Feb', '2024', 20);
INSERT INTO dwcrus VALUES ('DWTEST', 1, 1, '1', 'dw_valore', 'GAUGE1', 'Classico', 0, 200, 50, 120, 'N', 'Fatturato', 'Fatturato totale'),
  ('DWTEST', 1, 2, '1', 'dw_assex', '', '', 0, 10, 3, 6, 'N', 'Campo errato', ''),
  ('DWTEST', 1, 3, '99', 'dw_valore', '', '', 0, 10, 3, 6, 'N', 'Statistica errata', '');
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
        Dim strPulizia As String = "DELETE FROM operat WHERE ut_nome LIKE 'dwtest%';"
        For Each strTab As String In "dwgruppi dwarehe dwcrus dwlayoute tabtatt leads crmatt crmchia".Split(" "c)
            strPulizia &= "DELETE FROM " & strTab & " WHERE codditt = '" & D & "';"
        Next
        Using conn As New Npgsql.NpgsqlConnection(System.Configuration.ConfigurationManager.AppSettings("Database"))
            conn.Open()
            Using cmd As New Npgsql.NpgsqlCommand(strPulizia & strDati, conn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Dim oApp As New CLE__APP With {.Ditta = D}
        oApp.User.Nome = "dwtest_mario"
        Assert.True(oKons.Init(oApp, Nothing, Nothing, "TABZONE", False, "", ""))
    End Sub

    Private Function Messaggio(ByVal strParte As String) As Boolean
        SyncLock CLE__APP.Messaggi
            Return CLE__APP.Messaggi.Any(Function(s) s.Contains(strParte))
        End SyncLock
    End Function

    Private Function Gauge(ByVal strStat As String, ByVal strProgr As String) As DataRow
        Dim dr As DataRow = Nothing
        oKons.strKonsCrusStatistica = strStat
        oKons.strKonsCrusProgr = strProgr
        Assert.True(oKons.DatiCruscotti(dr, "ceCrusSxUp"))
        Return dr
    End Function

    <Fact>
    Public Sub CheckDWE_SoloConLicenzaETabelle()
        Assert.False(oKons.CheckDWE())
        oKons.bModSupDWE = True
        Assert.True(oKons.CheckDWE())
        oKons.bModSupDWE = False
        Assert.False(oKons.CheckDWE())
    End Sub

    <Fact>
    Public Sub Cruscotto_ImpostatoValoreELayout()
        Assert.True(oKons.GetDwcrus())
        Dim dr As DataRow = Gauge("1", "1")
        Assert.NotNull(dr)
        Assert.Equal("GAUGE1", CStr(dr("dd_control")))
        Assert.Equal(200D, CDec(dr("dd_massimo")))
        Dim nVal As Decimal
        Assert.True(oKons.CaricaValoreCruscotto(dr, nVal))
        Assert.Equal(150.5D, nVal)

        oKons.strControl = "GAUGE1"
        Assert.True(oKons.GetDwlayoute())
        Dim dt As DataTable = oKons.dsDwlayouteShared.Tables("DWLAYOUTE")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(14, CLN__STD.NTSCInt(dt.Rows(0)("dl_valprop")))
        oKons.strControl = ""
        Assert.True(oKons.GetDwlayoute())
        Assert.Equal(0, oKons.dsDwlayouteShared.Tables("DWLAYOUTE").Rows.Count)
    End Sub

    <Fact>
    Public Sub Cruscotto_NonImpostatoOInesistente()
        Assert.Null(Gauge("0", "0"))
        Assert.Null(Gauge("5", "5"))
    End Sub

    <Fact>
    Public Sub Cruscotto_ErroreDiConfigurazione()
        Dim nVal As Decimal = 7
        Assert.False(oKons.CaricaValoreCruscotto(Gauge("1", "2"), nVal))
        Assert.Equal(0D, nVal)
        Assert.True(Messaggio("campo 'dw_assex'"))
        Assert.False(oKons.CaricaValoreCruscotto(Gauge("1", "3"), nVal))
        Assert.True(Messaggio("statistica del datawarehouse 99 inesistente"))
    End Sub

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

    <Fact>
    Public Sub Agenda_OperatoreGruppoEFiltri()
        Dim strInizio As String = New Date(2024, 3, 1).ToShortDateString, strFine As String = New Date(2024, 3, 31).ToShortDateString
        Dim dt As New DataTable
        Assert.True(oKons.GetDataAgenda(D, strInizio, strFine, "DWTEST_MARIO", True, True, True, dt))
        ' activity 1: closed call 12 of mario; activity 2 without calls; not luca's, not June's, not anna's call
        Assert.Equal("1;12|2;0", String.Join("|", dt.Rows.Cast(Of DataRow).Select(Function(r) r("ca_codcrac").ToString & ";" & r("op_codchia").ToString)))
        Dim r0 As DataRow = dt.Rows(0)
        Assert.Equal("A", CStr(r0("cap_status")))
        Assert.Equal("Lead Bianchi", CStr(r0("le_descr1")))
        Assert.Equal(255, CInt(r0("tb_color")))
        Assert.Equal("dwtest_mario", CStr(r0("xx_operat")))
        Assert.Equal(D, CStr(r0("codditt")))
        Assert.Equal("D", CStr(dt.Rows(1)("cap_status")))
        Assert.Equal(0, CInt(dt.Rows(1)("le_codlead")))
        Assert.Equal(16777215, CInt(dt.Rows(1)("tb_color")))

        ' the group: anna's suspended call (placed on 15/03) too
        dt = New DataTable
        Assert.True(oKons.GetDataAgenda(D, strInizio, strFine, "vendite", True, True, True, dt))
        Assert.Equal("1;11|1;12|2;0", String.Join("|", dt.Rows.Cast(Of DataRow).Select(Function(r) r("ca_codcrac").ToString & ";" & r("op_codchia").ToString)))

        ' no closed calls, confirmed activities only, fixed-date activities only
        dt = New DataTable
        Assert.True(oKons.GetDataAgenda(D, strInizio, strFine, "vendite", False, False, True, dt))
        Assert.Equal("1;11", String.Join("|", dt.Rows.Cast(Of DataRow).Select(Function(r) r("ca_codcrac").ToString & ";" & r("op_codchia").ToString)))
        dt = New DataTable
        Assert.True(oKons.GetDataAgenda(D, strInizio, strFine, "dwtest_mario", True, True, False, dt))
        Assert.Equal(1, dt.Rows.Count)
    End Sub
End Class
