' Initializes the child form by storing the menu, application and call parameters, choosing the
' working company and building the controls. It then loads the entity from the BNDKKONS/BEDKKONS
' libraries and initializes it, returning False if either step fails.
Imports System.Windows.Forms
Imports SytaVan.CLN__STD

Partial Public Class FRMDKKONS_F
    Inherits FRM__CHIL

    Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param

        'se passata, considera ditta specifica
        If Ditta <> "" Then
            ' A non-empty Ditta overrides the application's company, and an empty string falls
            ' back to oApp.Ditta.
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""

        InitializeComponent()
        ' This runs after InitializeComponent so that the form cannot shrink below its designer
        ' size.
        Me.MinimumSize = Me.Size

        Dim strErrore As String
        Dim OArg As Object

        'CREA ENTITY
        OArg = Nothing
        strErrore = ""
        If Not NTSIstanziaDll(oApp.ServerDir,
                               oApp.NetDir,
                               "BNDKKONS",
                               "BEDKKONS",
                               OArg,
                               strErrore) Then
            With oApp
                .MsgBoxErr(.Tr(Me, 129185760642177734, "ERRORE in fase di creazione Entity:" & vbCrLf & "|" & strErrore & "|"))
            End With
            Return False
        End If
        oCleKons = DirectCast(OArg, CLEDKKONS)

        bRemoting = Menu.Remoting("BNDKKONS", strRemoteServer, strRemotePort)
        ' The handler is attached before oCleKons.Init, so events raised during initialization
        ' already reach GestisciEventiEntity.
        AddHandler CType(oCleKons, CLE__BASN).RemoteEvent, AddressOf GestisciEventiEntity

        'INIZIALIZZA ENTITY
        If Not oCleKons.Init(oApp, oScript, oMenu.oCleComm,
                            "TABZONE", Me.bRemoting, strRemoteServer, strRemotePort) Then
            Return False
        End If

        Return True

    End Function

End Class
