Imports System.Text.RegularExpressions
Imports Xunit

Public Class DocumentTests
    ''' <summary>Ticks the rows of a list whose shown value is one of those given, in the hidden field beside their box.</summary>
    Private Shared Sub Tick(ByVal page As GrnPage, ByVal valueField As String, ByVal selectField As String, ByVal ParamArray values As String())
        ' Loops over a copy of the keys because fields are set inside the loop. Each row's select
        ' field is found by swapping the suffix on the matched key, so the tick goes to that same
        ' row.
        For Each key As String In page.Fields.Keys.Where(Function(k) k.EndsWith("$" & valueField)).ToList()
            If values.Contains(page.Fields(key)) Then page.Fields(key.Replace("$" & valueField, "$" & selectField)) = "Y"
        Next
    End Sub

    Private Shared Function Pending(ByVal page As GrnPage, ByVal order As String) As Dictionary(Of String, String)
        ' Switches the list to purchase orders, then loads the items of the ticked order.
        page.Fields("DynList") = "rdoPO"
        page.Click("BTNfrmPO")
        Tick(page, "hidPONUM", "hidpoSelect", order)
        page.Click("BTNloadPurchaseOrder", "Select")
        ' Pairs descriptions with pending quantities by position, so both columns must list rows
        ' in the same order; a repeated description would make ToDictionary throw.
        Return page.Column("hidITCDESC").Zip(page.Column("hidPendingQty")).ToDictionary(Function(pair) pair.First, Function(pair) pair.Second)
    End Function

    ''' <summary>
    ''' From purchase order: the supplier's orders, then the pending items of the ticked ones become rows of
    ''' type P; saved, they lower the order's pending quantity. Orders of two GST kinds are refused together.
    ''' </summary>
    <Fact>
    Public Sub FromPurchaseOrder()
        Dim page As New GrnPage()
        page.Click("BTNfrmPO")
        ' Without a supplier, no orders are listed.
        Assert.Equal({"Choose the supplier first."}, page.Messages())
        page.ChooseSupplier("Med")
        page.Click("BTNfrmPO")
        ' 5001 is one of the supplier's purchase orders; 5003 appears only among work orders, as
        ' checked below.
        Assert.Contains("5001", page.Column("hidPONUM"))
        Assert.DoesNotContain("5003", page.Column("hidPONUM"))
        ' 5001 and 5004 are ticked together, and the page refuses both with a GST message.
        Tick(page, "hidPONUM", "hidpoSelect", "5001", "5004")
        page.Click("BTNloadPurchaseOrder", "Select")
        Assert.Equal({"The selected documents are of another GST kind than the supplier; none were loaded."}, page.Messages())
        page.Fields("DynList") = "rdoWO"
        page.PostBack("rdoWO")
        Assert.Equal({"5003"}, page.Column("hidPONUM"))
        ' Uses a fresh session, so the first page keeps its state for the purchase order steps.
        Dim workOrder As GrnPage = New GrnPage().WithSupplier("Med")
        workOrder.Fields("DynList") = "rdoWO"
        workOrder.Click("BTNfrmPO")
        Tick(workOrder, "hidPONUM", "hidpoSelect", "5003")
        workOrder.Click("BTNloadPurchaseOrder", "Select")
        Tick(workOrder, "hidITCDESC", "hidPOitemSelect", "Surgical Gloves Medium")
        workOrder.Click("BTNloadPOList", "Select")
        ' Pairs each row's type code with its type name, so a work order row reads W|WO.
        Assert.Equal({"W|WO"}, workOrder.Column("hidTypeCode").Zip(workOrder.Column("hidTypeName"), Function(code, name) code & "|" & name))

        ' Reads the pending quantities on the same page before anything is saved.
        Dim before As Dictionary(Of String, String) = Pending(page, "5001")
        Tick(page, "hidITCDESC", "hidPOitemSelect", "Paracetamol 500mg Tablet")
        page.Click("BTNloadPOList", "Select")
        Assert.Equal({"P"}, page.Column("hidTypeCode"))
        Assert.Equal({"5001"}, page.Column("hidDocShowNo"))
        ' The row's order quantity starts at the item's pending quantity.
        Assert.Equal(CDec(before("Paracetamol 500mg Tablet")), CDec(page.Column("hidTempPOQty")(0)))

        page("txtInvoiceNo") = "PO-" & Guid.NewGuid().ToString("N").Substring(0, 8)
        page("txtBillAmount") = "100"
        Dim balance As Decimal = CDec(before("Paracetamol 500mg Tablet"))
        page.ClickImage(page.Buttons("ImgBtnAddBatch")(0))
        page.AddBatch("PO2", "N", "1", "8.5")
        ' The existing batch row already holds the pending balance, so a batch of 1 brings the
        ' total to balance + 1 (for example, 10 pending gives 11), and the batch is refused.
        Assert.Equal({"The batches of Paracetamol 500mg Tablet come to " & (balance + 1D).ToString("0.##") & ", more than the " & balance.ToString("0.##") & " pending on the order."}, page.Messages())
        ' The existing batch row is cut to 2 and given a number and an expiry, so together with
        ' the new 3 the batches come to 5, within the balance.
        page.Fields(page.Name("txtbatch")) = "PO1"
        page.Fields(page.Name("txtexpdate")) = "31/12/2028"
        page.Fields(page.Name("txtqty")) = "2"
        page.AddBatch("PO2", "N", "3", "8.5")
        Assert.Empty(page.Messages())
        page.PostBack("BTNselectBatches")
        page.PostBack("BTNSave")
        ' Saving gives exactly one message.
        Assert.Single(page.Messages())
        ' Read in a new session, the pending quantity has dropped by the 5 that were saved.
        Dim after As Dictionary(Of String, String) = Pending(New GrnPage().WithSupplier("Med"), "5001")
        Assert.Equal(balance - 5D, CDec(after("Paracetamol 500mg Tablet")))
    End Sub

    ''' <summary>One ticked order lists every one of its pending items, not one row per order.</summary>
    <Fact>
    Public Sub OneOrderListsAllItsPendingItems()
        ' Both items come from order 5001.
        Dim items As Dictionary(Of String, String) = Pending(New GrnPage().WithSupplier("Med"), "5001")
        Assert.Contains("Paracetamol 500mg Tablet", items.Keys)
        Assert.Contains("Amoxicillin 250mg Capsule", items.Keys)
    End Sub

    ''' <summary>A temporary GRN loads its batches as rows of type T; a held GRN loads whole and saving completes it.</summary>
    <Fact>
    Public Sub FromTemporaryAndHeldGrn()
        Dim page As New GrnPage()
        page.ChooseSupplier("Kerala")
        page.Click("BTNfrmTmpGRN")
        ' The supplier's only temporary GRN is 703.
        Assert.Equal({"703"}, page.Column("hidGRNNUM"))
        Tick(page, "hidGRNNUM", "hidGrnSelect", "703")
        page.Click("BTNloadTemporaryGRN", "Select")
        Assert.Equal({"T"}, page.Column("hidTypeCode"))
        Assert.Contains("AM5512", page.Column("hidBatchNo"))
        Assert.Equal("1800.00", page.Text("LBLamount"))

        Dim invoice As String = "HOLD-" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim held As GrnPage = GrnPage.WithOneItem(invoice)
        ' Holding empties the item rows and lists the GRN under held GRNs by its invoice number,
        ' which Tick matches in hidbillno.
        held.ClickImage("IMGhold")
        Assert.Equal({"The GRN is held; it is listed under held GRNs."}, held.Messages())
        Assert.Empty(held.Column("hidItemCode"))
        held.Click("BTNfrmHeldGRN")
        Tick(held, "hidbillno", "hidHeldGrnSelect", invoice)
        held.Click("BTNloadHeldGRN", "Select")
        Assert.Equal(invoice, held("txtInvoiceNo"))
        Assert.Equal({"101"}, held.Column("hidItemCode"))
        ' The held GRN has no document number until it is saved.
        Assert.Equal("", held("txtDocNo"))
        held.PostBack("BTNSave")
        ' Saving completes the GRN, and it then leaves the held list.
        Assert.Matches("^GRN \d+ saved\.$", held.Messages().Single())
        held.Click("BTNfrmHeldGRN")
        Assert.DoesNotContain(invoice, held.Column("hidbillno"))
    End Sub

    ''' <summary>Offer items: the supplier's items that came with free quantity in a saved GRN.</summary>
    <Fact>
    Public Sub OfferItemsOfTheSupplier()
        Dim invoice As String = "FREE-" & Guid.NewGuid().ToString("N").Substring(0, 8)
        ' Once saved with a free quantity of 3, the item counts as an offer item.
        Dim page As GrnPage = GrnPage.WithOneItem(invoice, "Oral", "3")
        page.PostBack("BTNSave")
        page.Click("btnForOfferItems")
        Assert.Contains("id=""divOfferItems""", page.Html)
        ' The batch number is "B" plus the invoice's hash in hex, computed in this process the
        ' same way WithOneItem computes it, so the two agree.
        Assert.Matches("<td style=""width: 10%;"">\s*B" & invoice.GetHashCode().ToString("X") & "\s*</td>", page.Html)

        Dim undated As GrnPage = GrnPage.WithOneItem(invoice & "U", "Oral", "2")
        undated.ClickImage(undated.Buttons("ImgBtnAddBatch")(0))
        ' Clearing the posted expiry of the first batch row saves the batch undated, so the cell
        ' after its batch number comes out empty.
        undated.Fields(undated.Name("txtexpdate")) = ""
        undated.PostBack("BTNselectBatches")
        undated.PostBack("BTNSave")
        undated.Click("btnForOfferItems")
        Assert.Matches("<td style=""width: 10%;"">\s*B" & (invoice & "U").GetHashCode().ToString("X") & "\s*</td>\s*<td[^>]*>\s*</td>", undated.Html)
    End Sub
End Class
