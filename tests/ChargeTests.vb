Imports System.Text.Json
Imports Xunit

Public Class ChargeTests
    ''' <summary>
    ''' Joins the amount, tax, other charges and total labels with the hidden common charge, e.g.
    ''' "100.00|12.00|8.00|120.00|0.00".
    ''' </summary>
    Private Shared Function Totals(ByVal page As GrnPage) As String
        Return String.Join("|", {"LBLamount", "LBLtax", "LBLotherAmt", "LBLtotal"}.Select(Function(id) page.Text(id))) & "|" & page("hidOtherChargeCommon")
    End Function

    ''' <summary>Fills the footer of a charges list with a charge the page's method offers, and adds it.</summary>
    Private Shared Sub AddCharge(ByVal page As GrnPage, ByVal repeater As String, ByVal nameField As String, ByVal prefix As String, ByVal amount As String)
        ' Takes the first charge that GetCharges returns for the prefix.
        Dim charge As JsonElement = page.Rows("GetCharges", "{""prefix"":""" & prefix & """}")(0)
        ' The footer row's name prefix is the first posted key in the repeater that ends in the
        ' name field, minus that suffix; the row's other fields are found under the same prefix.
        Dim footer As String = page.Fields.Keys.First(Function(key) key.StartsWith(repeater) AndAlso key.EndsWith("$" & nameField)).Replace("$" & nameField, "")
        page.Fields(footer & "$" & nameField) = charge.GetProperty("CHC_NAME").GetString()
        page.Fields(footer & "$hidFChargesCode") = charge.GetProperty("CH_CODE").ToString()
        page.Fields(footer & "$hidFAlias") = charge.GetProperty("CHC_ALIAS").GetString()
        page.Fields(footer & "$txtFamount") = amount
        ' Only footers that post hidFExcludeStkVal, as the common charges footer does, get the
        ' exclusion flag and the type name.
        If page.Fields.ContainsKey(footer & "$hidFExcludeStkVal") Then
            page.Fields(footer & "$hidFExcludeStkVal") = charge.GetProperty("CHC_EXCLUDESTOCKVAL").GetString()
            page.Fields(footer & "$txtFCommonChageType") = charge.GetProperty("CHC_TYPENAME").GetString()
        End If
        page.ClickImage(footer & "$imgAdd")
    End Sub

    ''' <summary>Two charges on the batch being entered count in its value and in the other charges.</summary>
    <Fact>
    Public Sub OtherChargesOfABatch()
        Dim page As New GrnPage()
        page.ChooseSupplier("Med")
        page.AddItem("Para")
        page.ClickImage(page.Buttons("ImgBtnAddBatch")(0))
        page("txtFqty") = "100"
        page.Click(page.Buttons("BTNaddOtherCharges").Last(), "OC")
        AddCharge(page, "rptOtherChargesForItem", "txtFChargesName", "Frei", "5")
        AddCharge(page, "rptOtherChargesForItem", "txtFChargesName", "Load", "3")
        ' A charge of 0 is refused with a message, so only 5.00 and 3.00 are listed.
        AddCharge(page, "rptOtherChargesForItem", "txtFChargesName", "Insu", "0")
        Assert.Equal({"Enter the amount of the charge."}, page.Messages())
        Assert.Equal({"5.00", "3.00"}, page.Column("hidAmount"))
        page.Click("BTNselectItemOtherCharges", "Select[Alt+O]")
        ' 5 + 3 = 8.
        Assert.Equal("8.00", page("hidFOtherChargesCalculated"))
        page.AddBatch("B1", "N", "100", "1")
        ' 100 at rate 1 is 100.00; adding 12.00 tax and 8.00 charges gives 120.00.
        Assert.Equal({"120.00"}, page.Column("txtcalvalue"))
        page.PostBack("BTNselectBatches")
        Assert.Equal("100.00|12.00|8.00|120.00|0.00", Totals(page))

        ' The charges of a stored batch change from the batches shown under the grid.
        page.Click(page.Buttons("BTNoc").First(Function(name) name.StartsWith("rptDisplayEnteredBatch")), "OC")
        ' Deleting the first charge, the 5.00, leaves 3.00: 100 + 12 + 3 = 115.
        page.ClickImage(page.Buttons("imgDelete").First(Function(name) name.StartsWith("rptOtherChargesForItem")))
        page.Click("BTNselectItemOtherChargesItemWise", "Select[Alt+L]")
        Assert.Equal("100.00|12.00|3.00|115.00|0.00", Totals(page))
    End Sub

    ''' <summary>The total keeps the cash discount over a postback; given in percent, its amount follows the total.</summary>
    <Fact>
    Public Sub CashDiscountStaysInTheTotal()
        Dim page As GrnPage = GrnPage.WithOneItem("CD-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        ' 10 at 8.5 is 85.00; adding 10.20 tax gives 95.20.
        Assert.Equal("95.20", page("hidLBLtotalFirst"))
        page("txtCashDicountPer") = "10"
        ' 10% of 95.20 is 9.52.
        page("txtCashDicountAmount") = "9.52"
        page("hdnslno") = "1"
        page.Click("btnshowbatch")
        ' 95.20 − 9.52 = 85.68, which is shown as 86.00.
        Assert.Equal("86.00", page.Text("LBLtotal"))
        page.ClickImage(page.Buttons("ImgBtnAddBatch")(0))
        page.AddBatch("CD2", "N", "10", "8.5")
        page.PostBack("BTNselectBatches")
        ' With a second batch of 95.20 the total is 190.40, so 10% is 19.04; 190.40 − 19.04 =
        ' 171.36, which is shown as 171.00.
        Assert.Equal("19.04", page("txtCashDicountAmount"))
        Assert.Equal("171.00", page.Text("LBLtotal"))
    End Sub

    ''' <summary>A common charge goes over two items, then a 10% discount to each item; over 100% is refused.</summary>
    <Fact>
    Public Sub CommonChargesAndDiscountForEachItem()
        Dim page As New GrnPage()
        page.ChooseSupplier("Med")
        page.AddItem("Para")
        page.AddItem("Amox")
        page.ClickImage(page.Buttons("ImgBtnAddBatch")(0))
        page.AddBatch("P1", "N", "100", "1")
        page.PostBack("BTNselectBatches")
        page.ClickImage(page.Buttons("ImgBtnAddBatch")(1))
        page.AddBatch("A1", "N", "10", "45")
        page.PostBack("BTNselectBatches")
        ' 100 × 1 + 10 × 45 = 550; the tax of 12% is 66, so the total is 616.
        Assert.Equal("550.00|66.00|0.00|616.00|0.00", Totals(page))

        ' Opens the common charges list.
        page.PostBack("divApplyCommonCharges")
        AddCharge(page, "rptCommonCharges", "txtFCommonChargesName", "Frei", "20")
        AddCharge(page, "rptCommonCharges", "txtFCommonChargesName", "Insu", "10")
        ' The first charge counts in the stock value and the second is excluded from it.
        Assert.Equal({"N", "Y"}, page.Column("hidExcludeStkVal"))
        page.Click("BTNCommonChargeApply", "Select[Alt+G]")
        ' 20 + 10 = 30 goes into both the other charges and the common charge: 616 + 30 = 646.
        Assert.Equal("550.00|66.00|30.00|646.00|30.00", Totals(page))

        page("txtEachDisPer") = "150"
        page.Click("BTNforCalDiscount")
        Assert.Equal({"The discount cannot be more than 100%."}, page.Messages())
        page("txtEachDisPer") = "10"
        page.Click("BTNforCalDiscount")
        ' 10% off 550 is 495, and 12% tax on it is 59.40; 495 + 59.40 + 30 = 584.40, which is
        ' shown as 584.00.
        Assert.Equal("495.00|59.40|30.00|584.00|30.00", Totals(page))
        ' Every item row carries the same 10.
        Assert.Equal({"10"}, page.Column("hidDisPer").Distinct())
    End Sub
End Class
