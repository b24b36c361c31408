''' <summary>
''' Holds one item line on a GRN document: the document reference, item identity, rates, tax and
''' margin settings, strip and pack counts, and edit, remove and save flags. The item's batches are
''' held in BatchList. Most values are strings, while the amounts are Decimal.
''' </summary>
Public Class GrnItems
    Public Property Slno As String
    Public Property TypeCode As String
    Public Property TypeName As String
    Public Property DocNo As String
    Public Property DocShowNo As String
    Public Property DocDt As String
    Public Property ItemName As String
    Public Property ItemCode As String
    Public Property PreItemCode As String
    Public Property Prate As String
    Public Property MRP As String
    Public Property OrgMRP As String
    Public Property BatchRequired As String
    Public Property ItemUnit As String
    Public Property ItemAlias As String
    Public Property TaxTypeName As String
    Public Property TaxTypeCode As String
    Public Property PurTaxPer As String
    Public Property SaleTaxPer As String
    Public Property CGSTRatio As String
    Public Property SGSTRatio As String
    Public Property MrpTaxPer As String
    Public Property TAlias As String
    Public Property MarginRequired As String
    Public Property ItemMarginPer As String
    Public Property RangeMarginPer As String
    Public Property PurRateFor As String
    Public Property MrpRateFor As String
    ''' <summary>
    ''' StripQty and PackQty default to 0, whereas GrnStripPack starts both of its counts at 1.
    ''' </summary>
    Public Property StripQty As Integer
    Public Property PackQty As Integer
    Public Property TaxRequired As String
    Public Property Value As String
    Public Property IsEdited As Boolean
    Public Property IsRemoved As Boolean
    Public Property IsSaved As Boolean

    ''' <summary>
    ''' BatchList is Nothing until it is assigned, so check it before adding or looping.
    ''' </summary>
    Public Property BatchList As List(Of BatchListWithOtherCharges)

    ''' <summary>
    ''' TaxAmount and TotalAmount are Decimal and start at 0, unlike the string rates above.
    ''' </summary>
    Public Property TaxAmount As Decimal = 0
    Public Property TotalAmount As Decimal = 0

    Public Property MCN_CESSPER As Double = 0.0
    Public Property HsnCode As String
End Class
