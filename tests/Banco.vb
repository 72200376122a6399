Imports System.Windows.Forms
Imports Npgsql

' The forms and the framework stand-in share state (messages, zoom answer, settings file): one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' The test bench of the console tests: the database of App.config, and the console made by the program's start.
Public Module Banco

    Public Const DITTA As String = "PROVA"

    ' Runs SQL on the test database; @p0, @p1 ... take the values given.
    Public Sub Db(ByVal strSQL As String, ByVal ParamArray oValori() As Object)
        Using cn As New NpgsqlConnection(Configuration.ConfigurationManager.AppSettings("Database"))
            cn.Open()
            Using cmd As New NpgsqlCommand(strSQL, cn)
                For i As Integer = 0 To oValori.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, oValori(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' Deletes the company's rows of the tables named.
    Public Sub Svuota(ByVal ParamArray strTabelle() As String)
        For Each t As String In strTabelle
            Db("DELETE FROM " & t & " WHERE codditt = @p0", DITTA)
        Next
    End Sub

    ' Starts the program as Main does (a fresh settings file, no windows of the stand-ins, no zoom answer), shows the
    ' console so that Load runs, and returns it.
    Public Function Avvia(ByVal ParamArray args() As String) As Form
        CLE__APP.bInterattivo = False
        CLE__APP.Messaggi.Clear()
        NTSZOOM.strTestAnswer = Nothing
        CLE__MENU.strFileImpostazioni = IO.Path.GetTempFileName()
        Dim frm As Form = Program.Avvia(args)
        Assert.NotNull(frm)
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ' The console FRMDKKONS from the start.
    Public Function Console(ByVal ParamArray args() As String) As FRMDKKONS
        Return CType(Avvia(args), FRMDKKONS)
    End Function

    ' Answers the next modal dialog the console opens (ShowDialog): a timer of the test finds it among the open forms
    ' once its modal loop runs and hands it to the action, which fills its fields and presses one of its buttons.
    Public Sub AlDialogo(ByVal azione As Action(Of Object))
        Dim t As New Timer With {.Interval = 30}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal Then
                                       t.Dispose()
                                       azione(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ' The programs the console asked the menu for, newest last.
    Public Function Richieste(ByVal frm As FRM__CHIL) As List(Of NTSRichiestaProgramma)
        Return frm.oMenu.ProgrammiRichiesti
    End Function

End Module
