' The start: the host's part and no more. The application and menu stand-ins are made from the program's settings
' (App.config: Ditta, User, Database), the call parameter is the command line's argument (e.g. SITUAZ:1001), and the
' console is created, initialised and run. "FRMDKKONS_F" on the command line opens the second console instead.
Public Module Program

    <STAThread>
    Sub Main(ByVal args As String())
        Application.EnableVisualStyles()
        CLE__APP.bInterattivo = True
        Dim frm As Form = Avvia(args)
        If frm IsNot Nothing Then Application.Run(frm)
    End Sub

    ' Makes the console named on the command line (FRMDKKONS by default) and calls its Init as the host does;
    ' Nothing when Init fails.
    Public Function Avvia(ByVal args As String()) As Form
        Dim oApp As New CLE__APP
        oApp.Ditta = Configuration.ConfigurationManager.AppSettings("Ditta")
        oApp.User.Nome = Configuration.ConfigurationManager.AppSettings("User")
        Dim oMenu As New CLE__MENU(oApp)
        Dim oPar As New CLE__CLDP
        Dim strForm As String = "FRMDKKONS"
        For Each strArg As String In args
            If strArg.ToUpper = "FRMDKKONS_F" Then strForm = "FRMDKKONS_F" Else oPar.strParam = strArg
        Next

        ' The zooms of the framework read the database through the module's entity (the console's own entity checks
        ' the connection in its Init).
        Dim oCleZoom As New CLEDKKONS
        CLE__APP.EseguiQuery = AddressOf oCleZoom.EseguiQuery

        ' the two consoles have the same Init (called late-bound)
        Dim frm As Object = If(strForm = "FRMDKKONS_F", CObj(New FRMDKKONS_F), New FRMDKKONS)
        If Not frm.Init(oMenu, oPar, oApp.Ditta) Then Return Nothing
        Return frm
    End Function

End Module
