' Drives the GRN page's item table and batch popup over HTTP through GrnPage, each test from a
' fresh session with the supplier chosen first. Rows are read with Column, totals with Text and
' the server's refusals with Messages, so a change to control ids, messages or rounding shows
' here.
Imports Xunit

Public Class ItemTests
    ''' <summary>
    ''' Joins the seven total labels and the hidden total before rounding with pipes, so one string
    ''' comparison covers every total.
    ''' </summary>
    Private Shared Function Totals(ByVal page As GrnPage) As String
        Return String.Join("|", {"LBLamount", "LBLtax", "LBLcess", "LBLotherAmt", "LBLvalueCGST", "LBLvalueSGST", "LBLtotal"}.Select(Function(id) page.Text(id))) & "|" & page("hidTotBeforeRound")
    End Function

    ''' <summary>
    ''' Two items; one gets a batch in boxes with 10% discount and one in numbers (12% tax), then one batch
    ''' changes and the other item goes: rows, batches in numbers and every total follow.
    ''' </summary>
    <Fact>
    Public Sub ItemsBatchesAndTotals()
        Dim page As New GrnPage()
        page.ChooseSupplier("Med")
        page.AddItem("Para")
        page.AddItem("Amox")
        Assert.Equal({"101", "102"}, page.Column("hidItemCode"))
        page.ClickImage(page.Buttons("ImgBtnAddBatch")(0))
        ' Two boxes at 80 less 10% is 144, plus 12% tax 17.28, giving 161.28; the second batch is
        ' 50 × 0.85 = 42.50 plus 5.10 tax, 47.60.
        page.AddBatch("pa1", "B", "2", "80", "10")
        page.AddBatch("PA2", "N", "50", "0.85")
        Assert.Equal({"161.28", "47.60"}, page.Column("txtcalvalue"))
        page.PostBack("BTNselectBatches")
        ' Batch numbers come back upper-cased, and two boxes count as 200 units, so this item's
        ' box holds 100.
        Assert.Equal({"PA1", "PA2"}, page.Column("hidBatchNo").Take(2))
        Assert.Equal({"200", "50"}, page.Column("HidActualQty").Take(2))
        ' Amount 144 + 42.50 = 186.50 and tax 17.28 + 5.10 = 22.38, split evenly into CGST and
        ' SGST; 208.88 before rounding shows as 209.00.
        Assert.Equal("186.50|22.38|0.00|0.00|11.19|11.19|209.00|208.88", Totals(page))

        page.ClickImage(page.Buttons("ImgBtnAddBatch")(0))
        page.Fields(page.Name("txtqty", 1)) = "60"
        page.PostBack("BTNselectBatches")
        ' The second batch is now 60 × 0.85 = 51: amount 195.00, tax 23.40, and 218.40 rounds down
        ' to 218.00.
        Assert.Equal("195.00|23.40|0.00|0.00|11.70|11.70|218.00|218.40", Totals(page))

        ' The deleted second item had no batches, so every total stays as it was.
        page.ClickImage(page.Buttons("imgDelete")(1))
        Assert.Equal({"101"}, page.Column("hidItemCode"))
        Assert.Equal("195.00|23.40|0.00|0.00|11.70|11.70|218.00|218.40", Totals(page))
    End Sub

    <Fact>
    Public Sub BatchNumberOnlyWhereTheItemNeedsOne()
        Dim page As New GrnPage()
        page.ChooseSupplier("Med")
        page.AddItem("Para")
        page.AddItem("Surgical")
        page.ClickImage(page.Buttons("ImgBtnAddBatch")(0))
        page.AddBatch("", "N", "5", "8.5")
        Assert.Equal({"Enter the batch number: this item needs one."}, page.Messages())
        Assert.Empty(page.Column("txtcalvalue"))
        page.ClickImage("btnBatchClose")
        page.ClickImage(page.Buttons("ImgBtnAddBatch")(1))
        page.AddBatch("", "B", "2", "12")
        Assert.Empty(page.Messages())
        Assert.Equal({"100"}, page.Column("HidActualQty"))
    End Sub

    ''' <summary>With the settings as shipped, a batch expires 30 days from today or later and its quantities are whole, rounded where QuantityRound is Y.</summary>
    <Fact>
    Public Sub BatchEntryFollowsTheSettings()
        Dim page As New GrnPage()
        page.ChooseSupplier("Med")
        page.AddItem("Para")
        page.ClickImage(page.Buttons("ImgBtnAddBatch")(0))
        ' The earliest accepted expiry is thirty days from today in the page's date format; a day
        ' earlier is refused with that date in the message.
        Dim earliest As String = Date.Today.AddDays(30).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
        page.AddBatch("X1", "N", "10", "8.5", expiry:=Date.Today.AddDays(29).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture))
        Assert.Equal({"The batch expires too soon: its expiry date must be " & earliest & " or later."}, page.Messages())
        page.AddBatch("X1", "N", "2.5", "8.5", expiry:=earliest)
        Assert.Equal({"Enter the quantities with no more than 0 decimal places."}, page.Messages())
        page("hidQuantityRound") = "Y"
        page.AddBatch("X1", "N", "2.5", "8.5", freeQuantity:="1.4", expiry:=earliest)
        Assert.Empty(page.Messages())
        ' 2.5 becomes 3 and 1.4 becomes 1, so a half rounds up rather than to the even number.
        Assert.Equal({"3|1"}, page.Column("txtqty").Zip(page.Column("txtfreeqty"), Function(qty, free) qty & "|" & free))
    End Sub

    <Fact>
    Public Sub EditedRowComesBackInPlace()
        Dim page As New GrnPage()
        page.ChooseSupplier("Med")
        page.AddItem("Para")
        page.AddItem("Amox")
        page.ClickImage(page.Buttons("ImageButton1")(0))
        Assert.Equal({"102"}, page.Column("hidItemCode"))
        Assert.Equal("Paracetamol 500mg Tablet", page("txtFitemName"))
        page.AddItem("Oral")
        ' The edited item comes back into the first row, not at the end, and the serial numbers
        ' stay 1 and 2.
        Assert.Equal({"105", "102"}, page.Column("hidItemCode"))
        Assert.Equal({"1", "2"}, page.Column("hidSlno"))
        page("hidFitemCode") = ""
        page.ClickImage(page.Buttons("imgAdd")(0))
        Assert.Equal({"Choose the item."}, page.Messages())
        page.AddItem("Para")
        page.ClickImage(page.Buttons("ImageButton1")(0))
        ' The typed name no longer matches the item chosen through the hidden fields, and the add
        ' is refused the same way as with no item.
        page("txtFitemName") = "Amoxicillin 250mg Capsule"
        page.ClickImage(page.Buttons("imgAdd")(0))
        Assert.Equal({"Choose the item."}, page.Messages())
    End Sub

    ''' <summary>The GST inter-state and cess boxes work every batch's tax out again; the batch reset clears the entry row.</summary>
    <Fact>
    Public Sub ResetsOfTaxAndBatch()
        Dim page As New GrnPage()
        page.ChooseSupplier("Med")
        page.AddItem("Cough")
        page.ClickImage(page.Buttons("ImgBtnAddBatch")(0))
        page.AddBatch("C1", "N", "10", "50")
        page("txtFqty") = "7"
        page.Click("BTNbatchReset")
        Assert.Equal("", page("txtFqty"))
        page.PostBack("BTNselectBatches")
        Assert.Equal("500.00|60.00|0.00|0.00|30.00|30.00|560.00|560.00", Totals(page))
        ' Unchecked boxes are left out of Fields, so the indexer's name lookup would throw; the
        ' boxes are set by their posted names directly.
        page.Fields("chkGstInterState") = "on"
        page.Fields("chkCess") = "on"
        page.Click("BTNresetTax")
        ' Inter-state puts the whole 60 of tax in the first GST column and none in the second;
        ' cess adds 5.00, 1% of 500, for 565.00.
        Assert.Equal("500.00|60.00|5.00|0.00|60.00|0.00|565.00|565.00", Totals(page))
        Assert.Equal({"12"}, page.Column("hidCGSTrate").Distinct())
    End Sub
End Class
