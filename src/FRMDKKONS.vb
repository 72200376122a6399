Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports System.Math

Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data

Partial Public Class FRMDKKONS
    Inherits SytaVan.FRM__CHIL

#Region " Parametri modulo "

    ' Modulo in cui è inserita la causale

#End Region

#Region " Routine per l'ingresso e l'uscita del programma "

    ' Queste due variabili sono utilizzate nella disposizione di visualizzazione
    ' delle diverse tabelle

    Public oCleKons As CLEDKKONS      ' Questo oggetto è l'engine del chiamante (contiene metodi e proprietà)
    ''' <summary>
    ''' oCleKons and oCallParams are Public fields, not properties, so any holder of the form can
    ''' replace them at any time with no notification. Both are Nothing until set.
    ''' </summary>
    Public oCallParams As CLE__CLDP   ' Parametri della chiamata 

#End Region

#Region " Variabili relative alla gestione dei datagrid "

    ' Variabili comuni alla gestione dell'anagrafica Conti
    Public dsConto As DataSet
    Public nContoQueryCorrente As Integer
    ' Variabili comuni alla gestione dell'anagrafica Articoli
    Public dsArti As DataSet
    Public nArtiQueryCorrente As Integer
    ' Variabili comuni alla gestione dell'anagrafica Ordini clienti
    Public dsOrd As DataSet
    Public nOrdQueryCorrente As Integer

    ' Variabili comuni alla gestione dell'anagrafica Offerte clienti
    Public dsOff As DataSet
    Public nOffQueryCorrente As Integer

    ' Variabili comuni alla gestione dell'anagrafica Movimenti di magazzino
    Public dsMag As DataSet
    Public nMagQueryCorrente As Integer


    ' Variabili comuni alla gestione dell'anagrafica Proposte
    Public dsProp As DataSet
    Public nPropQueryCorrente As Integer

    ' Variabili comuni alla gestione dell'anagrafica Scadenze
    Public dsScad As DataSet
    Public nScadQueryCorrente As Integer

    ' Variabili comuni alla gestione dell'anagrafica Lavorazioni
    Public dsLav As DataSet
    Public nLavQueryCorrente As Integer

    ' Variabili comuni alla gestione dell'anagrafica Listini
    Public dsList As DataSet
    Public nListQueryCorrente As Integer

    ' Variabili comuni alla gestione dell'anagrafica Sconti
    Public dsSco As DataSet
    Public nScoQueryCorrente As Integer

    ''' <summary>
    ''' Starts at 0 until it is assigned.
    ''' </summary>
    Public nPreviwCruscotti As Integer

#End Region

    ''' <summary>
    ''' Unlike the controls, this container is Private, so it is reachable only from inside this
    ''' class.
    ''' </summary>
    Private components As System.ComponentModel.IContainer


End Class
