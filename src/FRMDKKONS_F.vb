' Holds state for a partial class derived from SytaVan.FRM__CHIL, with no methods of its own here.
' It has a component container, six private integers, two public objects of types CLEDKKONS and
' CLE__CLDP, and seven public DataSet fields, each paired with an integer named for its current
' query. Because these fields are public, any code holding an instance can replace or change them.
Partial Public Class FRMDKKONS_F
    Inherits SytaVan.FRM__CHIL

    Private components As System.ComponentModel.IContainer

    Private Moduli_P As Integer
    Private ModuliExt_P As Integer
    Private ModuliSup_P As Integer
    Private ModuliSupExt_P As Integer
    Private ModuliPtn_P As Integer
    Private ModuliPtnExt_P As Integer

    Public oCleKons As CLEDKKONS
    Public oCallParams As CLE__CLDP

    Public dsConto As DataSet
    Public nContoQueryCorrente As Integer

    Public dsArti As DataSet
    Public nArtiQueryCorrente As Integer

    Public dsOrd As DataSet
    Public nOrdQueryCorrente As Integer

    Public dsMag As DataSet
    Public nMagQueryCorrente As Integer

    Public dsScad As DataSet
    Public nScadQueryCorrente As Integer

    Public dsList As DataSet
    Public nListQueryCorrente As Integer

    Public dsSco As DataSet
    Public nScoQueryCorrente As Integer

    Public nPreviwCruscotti As Integer 'stato iniziale del pannello anteprima cruscotti
End Class
