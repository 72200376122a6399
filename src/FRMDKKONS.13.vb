' Sets up the form: it stores the menu, application and call parameters, picks the company code,
' builds the layout, then loads the entity by name, casts it, hooks its remote events and
' initializes it, returning False if loading or entity initialization fails.
Imports SytaVan.CLN__STD

Partial Public Class FRMDKKONS
    Inherits FRM__CHIL

    ' definizione dei parametri di input

    '---------------------------------------------------------------------------------------
    ' Init
    '---------------------------------------------------------------------------------------
    Public Function Init(ByRef Menu As SytaVan.CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        oMenu = Menu
        ' oApp must be set before the company is chosen, because the fallback reads oApp.Ditta.
        oApp = oMenu.App
        oCallParams = Param

        ' An empty Ditta argument means the application's current company is used.
        If (Ditta <> "") Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        GctlTipoDoc = ""

        ' Must Call InitializeComponent
        InitializeComponent()

        ' Size is read after InitializeComponent, so the designer size becomes the minimum size.
        MinimumSize = Size

        ' Definizione classe Entity
        Dim oEntity As Object = Nothing
        Dim sKey As String = ""
        If CLN__STD.NTSIstanziaDll(oApp.ServerDir, oApp.NetDir, "BNDKKONS", "BEDKKONS", oEntity, sKey, False, "", "") = False Then

            ' The error message includes sKey between bar characters.
            oApp.MsgBoxErr(oApp.Tr(Me, 129185760642177734, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & sKey & "|"))

            Return False
        End If

        ' Casting dell'entity all'oggetto specifico.
        oCleKons = CType(oEntity, CLEDKKONS)

        'set dei remoting
        bRemoting = Menu.Remoting("BNDKKONS", strRemoteServer, strRemotePort)

        ' Gestione delle chiamate da remoto
        AddHandler CType(oCleKons, SytaVan.CLE__BASN).RemoteEvent, AddressOf GestisciEventiEntity

        ' Inizializzazione del modulo
        If Not oCleKons.Init(oApp, oScript, oMenu.oCleComm, "TABZONE", bRemoting, strRemoteServer, strRemotePort) Then
            Return False
        End If

        Return True
    End Function

End Class
