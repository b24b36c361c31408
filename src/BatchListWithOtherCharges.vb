''' <summary>
''' Holds one batch row under a GRN item, with quantities, purchase-order quantities, rates, tax
''' splits, discount, MRP and the batch's own other charges. Most numeric values are kept as
''' strings, so callers must parse them before any arithmetic. StockVal and MCN_CESSPER are the only
''' Double members. Slno, ItcSlno, ItcFlag and PdcType start as empty strings, and the other string
''' properties start as Nothing.
''' </summary>
Public Class BatchListWithOtherCharges
    Public Property Slno As String = ""
    Public Property BatchNo As String
    ''' <summary>
    ''' This flag defaults to False, as QtyEdit does.
    ''' </summary>
    Public Property offeritem As Boolean = False
    Public Property BatchRequired As String
    Public Property ExpDate As String
    Public Property QtyUnit As String
    Public Property Qty As String
    Public Property FreeQtyUnit As String
    Public Property FreeQty As String
    Public Property PoQty As String
    Public Property PoQtyUnit As String
    Public Property PoFreeQty As String
    Public Property PoFreeQtyUnit As String

    Public Property ActualQty As String
    Public Property ActualFreeQty As String

    Public Property Rate As String
    Public Property TaxAmt As String
    Public Property PurTaxPer As String

    Public Property SaleTaxPer As String

    Public Property MrpTaxPer As String

    Public Property CGSTratio As String

    Public Property SGSTratio As String

    Public Property CGSTper As String

    Public Property SGSTper As String

    Public Property CGSTrate As String
    Public Property SGSTrate As String

    Public Property TAlias As String
    Public Property TaxRequired As String
    Public Property AmtSaleTax As String
    Public Property BatchCess As String

    Public Property DisPer As String
    Public Property DisAmt As String
    Public Property OrgMRP As String
    Public Property MRP As String
    Public Property MRPqtyUnit As String
    Public Property CalculatedValue As String
    Public Property OtherChargesCalculated As String
    Public Property MedstockQty As String
    Public Property ItcSlno As String = ""
    Public Property ItcFlag As String = ""
    Public Property PdcType As String = ""
    Public Property StockVal As Double = 0.0
    ''' <summary>
    ''' IsBSaved has no initializer, so it starts as False.
    ''' </summary>
    Public Property IsBSaved As Boolean

    Public Property QtyEdit As Boolean = False
    ''' <summary>
    ''' The list has no initializer and is Nothing until a caller assigns one, so it must be created
    ''' before any charge is added.
    ''' </summary>
    Public Property OtherChargesList As List(Of ItemWiseOtherCharges)

    Public Property MCN_CESSPER As Double = 0.0
End Class
