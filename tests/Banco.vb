Imports System.Windows.Forms
Imports Npgsql

' The forms and the framework stand-in share state (messages, zoom answer, settings file): one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The test bench of the console tests: the database of App.config, and the console made by the program's start.
Public Module Banco

    Public Const DITTA As String = "PROVA"

    ' Runs SQL on the test database; @p0, @p1 ... take the values given.
    Public Sub Db(ByVal strSQL As String, ByVal ParamArray oValori() As Object)
        Esegui(strSQL, oValori, False)
    End Sub

    ' The first value the SQL gives (@p0, @p1 ... take the values given).
    Public Function Valore(ByVal strSQL As String, ByVal ParamArray oValori() As Object) As Object
        Return Esegui(strSQL, oValori, True)
    End Function

    Private Function Esegui(ByVal strSQL As String, ByVal oValori() As Object, ByVal bValore As Boolean) As Object
        Using cn As New NpgsqlConnection(Configuration.ConfigurationManager.AppSettings("Database"))
            cn.Open()
            Using cmd As New NpgsqlCommand(strSQL, cn)
                For i As Integer = 0 To oValori.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, oValori(i))
                Next
                If bValore Then Return cmd.ExecuteScalar()
                Return cmd.ExecuteNonQuery()
            End Using
        End Using
    End Function

    ' Deletes the company's rows of the tables named.
    Public Sub Svuota(ByVal ParamArray strTabelle() As String)
        SvuotaDitta(DITTA, strTabelle)
    End Sub

    Public Sub SvuotaDitta(ByVal strDitta As String, ByVal ParamArray strTabelle() As String)
        Db(String.Concat(strTabelle.Select(Function(t) "DELETE FROM " & t & " WHERE codditt = @p0;")), strDitta)
    End Sub

    ' Starts the program as Main does with the command-line argument strArg (none when ""), on a settings file holding
    ' only the lines given ("prog|section|sub|key=value"), no windows of the stand-ins, no zoom answer; shows the form
    ' so that Load runs, and returns it.
    Public Function Avvia(Optional ByVal strArg As String = "", Optional ByVal strImpostazioni() As String = Nothing) As Form
        CLE__APP.bInterattivo = False
        CLE__APP.Messaggi.Clear()
        NTSZOOM.strTestAnswer = Nothing
        CLE__MENU.strFileImpostazioni = IO.Path.GetTempFileName()
        If strImpostazioni IsNot Nothing Then IO.File.WriteAllLines(CLE__MENU.strFileImpostazioni, strImpostazioni)
        Dim frm As Form = Program.Avvia(If(strArg = "", New String() {}, {strArg}))
        Assert.NotNull(frm)
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ' The console FRMDKKONS from the start.
    Public Function Console(Optional ByVal strArg As String = "", Optional ByVal strImpostazioni() As String = Nothing) As FRMDKKONS
        Return CType(Avvia(strArg, strImpostazioni), FRMDKKONS)
    End Function

    ' Answers the next modal dialog the console (or an open dialog) opens (ShowDialog): a timer of the test finds it,
    ' the newest modal form, once its modal loop runs and hands it to the action, which fills its fields and presses
    ' one of its buttons.
    Public Sub AlDialogo(ByVal azione As Action(Of Object))
        Dim t As New Timer With {.Interval = 30}
        AddHandler t.Tick, Sub()
                               Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal)
                               If f Is Nothing Then Exit Sub
                               t.Dispose()
                               azione(f)
                           End Sub
        t.Start()
    End Sub

    ' Runs the action, answering the selection dialog it opens: fills it (compila), then "Seleziona" (or "Annulla").
    Public Sub Seleziona(ByVal azione As Action, Optional ByVal compila As Action(Of Object) = Nothing, Optional ByVal bAnnulla As Boolean = False)
        AlDialogo(Sub(d)
                      If compila IsNot Nothing Then compila(d)
                      If bAnnulla Then d.cmdAnnulla_Click(Nothing, EventArgs.Empty) Else d.cmdOk_Click(Nothing, EventArgs.Empty)
                  End Sub)
        azione()
    End Sub

    ' Runs the action with the stand-ins interactive, cancels the zoom window it opens and gives "<window title>:<the
    ' values of the column strCol in the rows it listed>".
    Public Function Zoom(ByVal azione As Action, ByVal strCol As String) As String
        Dim s As String = Nothing
        NTSZOOM.strTestAnswer = Nothing
        AlDialogo(Sub(d)
                      Dim f As Form = CType(d, Form)
                      f.DialogResult = DialogResult.Cancel
                      Dim g As DataGridView = f.Controls.OfType(Of DataGridView).FirstOrDefault
                      s = f.Text & ":" & If(g Is Nothing, "", String.Join(",", CType(g.DataSource, DataView).Cast(Of DataRowView).Select(
                          Function(v) CLN__STD.NTSCStr(v(strCol)))))
                  End Sub)
        CLE__APP.bInterattivo = True
        Try
            azione()
        Finally
            CLE__APP.bInterattivo = False
        End Try
        Return s
    End Function

    ' The programs the console asked the menu for, newest last; the last one.
    Public Function Richieste(ByVal frm As FRM__CHIL) As List(Of NTSRichiestaProgramma)
        Return frm.oMenu.ProgrammiRichiesti
    End Function

    Public Function Ultima(ByVal frm As FRM__CHIL) As NTSRichiestaProgramma
        Return Richieste(frm).Last
    End Function

    ' The last message shown ("" when none).
    Public Function UltimoMessaggio() As String
        Return If(CLE__APP.Messaggi.Count = 0, "", CLE__APP.Messaggi.Last)
    End Function

    ' The values of a column in the grid's rows, in the order shown, joined by ",".
    Public Function Righe(ByVal grv As NTSGridView, ByVal strCol As String) As String
        Return String.Join(",", Enumerable.Range(0, grv.RowCount).Select(Function(i) CLN__STD.NTSCStr(grv.GetDataRow(i)(strCol))))
    End Function

    ' What the grid shows in its column of that name on the row (Nothing where the column is bound to no field).
    Public Function Cella(ByVal grv As NTSGridView, ByVal strColonna As String, ByVal nRiga As Integer) As Object
        Return Interna(grv).Rows(nRiga).Cells(strColonna).Value
    End Function

    ' Sorts the grid's rows by the field, ascending, as a click on the column's header does.
    Public Sub Ordina(ByVal grv As NTSGridView, ByVal strCampo As String)
        Dim dc As DataGridViewColumn = Colonna(grv, strCampo)
        dc.DataGridView.Sort(dc, System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    ' The column of the field in the grid stand-in's inner DataGridView.
    Private Function Colonna(ByVal grv As NTSGridView, ByVal strCampo As String) As DataGridViewColumn
        Return Interna(grv).Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = strCampo)
    End Function

    ' The DataGridView inside the grid stand-in.
    Private Function Interna(ByVal grv As NTSGridView) As DataGridView
        Return grv.GridControl.Controls.OfType(Of DataGridView).First
    End Function

    ' Clicks the cell of the field in the grid's row of the console as the mouse does, once the console shows the grid's tab.
    Public Sub Clicca(ByVal frm As FRMDKKONS, ByVal grv As NTSGridView, ByVal nRiga As Integer, ByVal strCampo As String)
        frm.VisualizzaOggetto(grv.GridControl)
        Dim dc As DataGridViewColumn = Colonna(grv, strCampo)
        Dim r As Drawing.Rectangle = dc.DataGridView.GetCellDisplayRectangle(dc.Index, nRiga, False)
        Dim ea As New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
        For Each strEvento As String In {"OnMouseDown", "OnMouseUp"}
            GetType(DataGridView).GetMethod(strEvento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dc.DataGridView, {ea})
        Next
    End Sub

    ' Row handle of the first grid row where strCond holds.
    Public Function Riga(ByVal grv As NTSGridView, ByVal strCond As String) As Integer
        Dim dr As DataRow = grv.GetDataRow(0).Table.Select(strCond)(0)
        Return Enumerable.Range(0, grv.RowCount).First(Function(i) grv.GetDataRow(i) Is dr)
    End Function

End Module
