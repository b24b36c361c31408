Imports Xunit

Public Class PageTests
    <Fact>
    Public Sub OpensTheWholePage()
        Dim page As New GrnPage()
        Assert.Contains("<form method=""post"" action=""GRN.aspx"" id=""form1""", page.Html)
        For Each id As String In {"txtSupplierName", "txtInvoiceNo", "txtBillDate", "txtBillAmount", "txtFitemName", "txtFitemCode"}
            Assert.True(page.Fields.ContainsKey(page.Name(id)), id)
        Next
        For Each total As String In {"LBLamount", "LBLtax", "LBLcess", "LBLotherAmt", "LBLtotal"}
            page.Text(total)
        Next
    End Sub
End Class
