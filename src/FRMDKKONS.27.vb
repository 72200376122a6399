' Opens related child forms from this dashboard and fills its four chart panels. VisCract and
' VisChiamata each pack their arguments into a semicolon-separated, zero-padded parameter string
' on a CLE__CLDP object and pass it to oMenu.RunChild, which opens the activity or call management
' form. RicaricaGrafici reads per-slot settings, loads each configured slot's data through
' oCleKons.CaricaGrafico, groups the DWAREHE table by the line field and draws it on the matching
' chart. All three route exceptions to GestError instead of rethrowing.
Imports System.Math
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D

Imports DevExpress.XtraCharts
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FRMDKKONS
    Inherits SytaVan.FRM__CHIL

#Region " Codice generato dalla Progettazione Oggetto"
#End Region

#Region " Dichiarazione delle Variabili"
#End Region

#Region " Funzioni & Procedure Eseguite nel Modulo Corrente"

    ''' <summary>
    ''' Returns True once the child form has been launched; after an exception it falls through and
    ''' returns the default False.
    ''' </summary>
    Public Overridable Function VisCract(ByVal lCodCract As Integer, ByVal lLead As Integer, _
                                        ByVal lOpportun As Integer, ByVal strDitta As String, _
                                        ByVal dtDataOraStart As DateTime) As Boolean
        '
        Dim strErrore As String
        '
        Dim oPar As New CLE__CLDP()
        ' Defaults used when no start moment is supplied, already in the ddMMyyyy and HHmm shapes
        ' the parameter string expects.
        Dim strDataStart As String = "01011900"
        Dim strOraStart As String = "0000"
        'Apertura Gestione Eventi
        Try

            ' An empty company code falls back to DittaCorrente.
            If strDitta = "" Then strDitta = DittaCorrente

            ' DateTime.MinValue means no start moment; otherwise a time of 14:07 becomes the HHmm
            ' part 1407.
            If Not (dtDataOraStart = DateTime.MinValue) Then
                strDataStart = dtDataOraStart.ToString("ddMMyyyy")
                strOraStart = dtDataOraStart.ToString("HHmm")
            End If

            oPar.dPar1 = 0
            ' Mapping -1 to 0 keeps the first field all digits: (-1).ToString("000000000") would
            ' give "-000000001", while 0 gives nine zeros.
            If lCodCract = -1 Then
                lCodCract = 0
            End If
            ' Fields are code, lead, opportunity, start date, start time, each followed by ";";
            ' code 42, lead 7, opportunity 0 give "000000042;000000007;000000000;" before the date
            ' and time.
            oPar.strParam = lCodCract.ToString("000000000") + ";" + _
                            lLead.ToString.PadLeft(9, "0"c) + ";" + _
                            lOpportun.ToString.PadLeft(9, "0"c) + ";" + _
                            strDataStart + ";" + _
                            strOraStart + ";"

            ' Both trailing flags are the negation of the tlbNoModal toolbar check.
            oMenu.RunChild("SytaVan", "FRMCRCRAC", oApp.Tr(Me, 128910251869275205, "Gestione Attività"), strDitta, "", _
                           "BNCRCRAC", oPar, "", Not tlbNoModal.Checked, Not tlbNoModal.Checked)
            Return True
        Catch ex As Exception
            strErrore = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            ' Restores the default cursor whether or not the launch succeeded.
            Me.Cursor = Cursors.Default
        End Try
    End Function


    ''' <summary>
    ''' Returns True after launching the call form, otherwise the default False.
    ''' </summary>
    Public Overridable Function VisChiamata(ByVal strDitta As String, ByVal lCodlead As Integer, ByVal lAttivita As Integer, ByVal lCodchia As Integer) As Boolean
        '
        Dim strErrore As String
        '
        Dim oPar As New CLE__CLDP
        'Apertura Gestione Eventi
        Try
            ' Right(zeros + value, 9) keeps the last nine characters, so call 123 becomes
            ' "000000123"; the second field is always nine zeros.
            oPar.strParam = "APAP;" + _
                            "".PadLeft(9, "0"c) + ";" + _
                            Strings.Right("".PadLeft(9, "0"c) + lCodchia.ToString(), 9) + ";" + _
                            Strings.Right("".PadLeft(9, "0"c) + lAttivita.ToString(), 9) + ";"
            ' Unlike VisCract, the trailing flags here are fixed rather than taken from
            ' tlbNoModal.
            oMenu.RunChild("SytaVan", "FRMCSGCHI", oApp.Tr(Me, 129743057616568092, "Gestione Chiamate"), strDitta, "", _
                                        "BNCSGCHI", oPar, "", True, False)
            '
            Return True
        Catch ex As Exception
            strErrore = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Function

    ''' <summary>
    ''' Processes chart slots 1 to 4 in order, each configured independently.
    ''' </summary>
    Public Overridable Sub RicaricaGrafici()
        '
        Dim i As Integer = 0
        Dim ceGraph As NTSXXCHAR = Nothing
        Dim lbGraf As NTSLabel = Nothing
        Dim strCaption As String = ""
        Dim strCampoAsseX As String = ""
        Dim strCampoAsseY As String
        Dim strCampoDwhLinea As String = ""
        Dim strCampoDwhValore As String = ""
        Dim dTot As Double
        Dim strErrore As String
        Dim CodGruppo As Integer = 0

        Dim dsTmp As New DataSet
        Dim dtaTmp As New DataTable
        Dim dtaUnion As New DataTable

        Dim oGrouppers As New CLEGROUPBY

        Dim dtaGroupView As DataView
        Dim strProg As String = ""


        Try
            Cursor = Cursors.WaitCursor

            'Carico i grafici da 1 a 4
            i = 1
            Do While i <= 4
                ' Setting keys carry the slot number as a suffix, e.g. KonsGraphStatistica2 for
                ' slot 2.
                CodGruppo = NTSCInt(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "KonsGraphStatistica" & i.ToString, "0", " ", "0"))
                strCampoAsseX = NTSCStr(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "KonsGraphCampoDwhAsseX" & i.ToString, "", " ", "")).Trim
                strCampoDwhLinea = NTSCStr(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "KonsGraphCampoDwhLinea" & i.ToString, "", " ", "")).Trim
                strCampoDwhValore = NTSCStr(oMenu.GetSettingBus("BSDKKONS", "OPZIONI", ".", "KonsGraphCampoDwhValore" & i.ToString, "", " ", "")).Trim

                ' A slot is skipped when its group code is not positive or any of the three field
                ' names is blank.
                If CodGruppo <= 0 Or strCampoAsseX = "" Or strCampoDwhValore = "" Or strCampoDwhLinea = "" Then
                    'Esco
                Else
                    'Dichiaro il controllo attraverso il quale dovro' visualizzare il grafico
                    If i = 1 Then
                        ' Slot 1 is top-left, 2 top-right, 3 bottom-left, 4 bottom-right.
                        ceGraph = ceGraphTopSx
                        lbGraf = lbGrafTopSx
                    End If
                    If i = 2 Then
                        ceGraph = ceGraphTopDx
                        lbGraf = lbGrafTopDx
                    End If
                    If i = 3 Then
                        ceGraph = ceGraphBottomSx
                        lbGraf = lbGrafBottomSx
                    End If
                    If i = 4 Then
                        ceGraph = ceGraphBottomDx
                        lbGraf = lbGrafBottomDx
                    End If

                    '
                    'Creare un dataset unico x ogni check
                    dsTmp.Clear()
                    ' A fresh DataSet per slot keeps tables loaded for a previous slot out of this
                    ' one.
                    dsTmp = New DataSet
                    ' A failed load skips only this slot; the jump to Vai still advances to the
                    ' next one.
                    If Not oCleKons.CaricaGrafico(CodGruppo, strCaption, dsTmp) Then GoTo Vai
                    '
                    lbGraf.Text = strCaption
                    'Lancio la groupby solo per la linea perchè sommo tutto sulla sola first in una groupby
                    oGrouppers = New CLEGROUPBY
                    ' A grouping failure leaves the whole method, so later slots are not drawn;
                    ' Finally still resets the cursor.
                    If Not oGrouppers.NTSGroupBy(dsTmp.Tables("DWAREHE"), dtaTmp, strCampoDwhLinea, "", strCampoDwhLinea) Then Exit Sub
                    ' The chart receives both the raw DWAREHE rows and the table grouped by the
                    ' line field.
                    ceGraph.CreaGraficoDkkons(strCampoAsseX, strCampoDwhValore, strCampoDwhLinea, dsTmp.Tables("DWAREHE"), dtaTmp)
                    '
                    ceGraph.NTSChartVisible(True)
                End If
' Single increment point shared by drawn, skipped and failed slots.
Vai:            i += 1
            Loop
        Catch ex As Exception
            strErrore = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        Finally
            Cursor = Cursors.Default
        End Try
        '
    End Sub

#End Region

#Region " Dichiarazione dei Controlli e Template di tutti i Folder "
#End Region

#Region " Gestione delle Funzioni non Eliminabili "
#End Region

#Region " Gestione delle Procedure dell'Engine "
#End Region

#Region " Workflow: Implementazione Messaggi "
#End Region

#Region " Gestione delle Procedure dell'Folder "
#End Region


End Class
