' Exercises saving a GRN end to end: mandatory fields, numbering, reopening by serial, deletion
' with a reason, barcode labels, the print view and conversion into a direct store issue. Most
' steps post the form through GrnPage and read the messages the server gives the page's script;
' one test clicks Save in Chromium. Each save uses a new invoice number from NewInvoice, so a
' saved GRN can be found again, and told from its neighbours, by its invoice.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Xunit

Public Class SaveTests
    ''' <summary>
    ''' Eight hex digits of a new GUID after a fixed prefix make each invoice number distinct
    ''' between runs.
    ''' </summary>
    Private Shared Function NewInvoice() As String
        Return "INV-" & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>
    ''' Requires exactly one message naming the document number, then returns the serial in
    ''' hdnPucSlNo, which Reopen takes; the document number is a different value.
    ''' </summary>
    Private Shared Function Saved(ByVal page As GrnPage) As String
        page.PostBack("BTNSave")
        Assert.Equal("GRN " & page("txtDocNo") & " saved.", page.Messages().Single())
        Return page("hdnPucSlNo")
    End Function

    ''' <summary>Save checks the header's mandatory fields, numbers the GRN; reopened and changed, its removed row is deleted.</summary>
    <Fact>
    Public Sub SaveReopenAndChange()
        Dim page As New GrnPage()
        page.PostBack("BTNSave")
        Assert.Equal({"Choose the supplier."}, page.Messages())
        page = GrnPage.WithOneItem(NewInvoice())
        page("txtInvoiceNo") = ""
        page.PostBack("BTNSave")
        Assert.Equal({"Enter the invoice number."}, page.Messages())
        ' A typed name that is not the chosen supplier's hidden name is refused as if no supplier
        ' were chosen.
        page("txtSupplierName") = "Kerala Drug House"
        page.PostBack("BTNSave")
        Assert.Equal({"Choose the supplier."}, page.Messages())
        page.ChooseSupplier("Med")
        page("txtInvoiceNo") = NewInvoice()
        Dim slno As String = Saved(page)
        Dim number As String = page("txtDocNo")
        Assert.Matches("^\d+$", number)
        ' Once saved, the Convert button renders without the disabled attribute.
        Assert.DoesNotContain("disabled", Regex.Match(page.Html, "<input name=""BTNConvert""[^>]*>").Value)

        Dim reopened As GrnPage = GrnPage.Reopen(slno)
        Assert.Equal(number, reopened("txtDocNo"))
        Assert.Equal({"101"}, reopened.Column("hidItemCode"))
        ' The one batch from WithOneItem is 10 × 8.5 = 85.00.
        Assert.Equal("85.00", reopened.Text("LBLamount"))
        reopened.AddItem("Oral")
        reopened.ClickImage(reopened.Buttons("ImgBtnAddBatch")(1))
        reopened.AddBatch("O1", "N", "4", "15")
        reopened.PostBack("BTNselectBatches")
        reopened.ClickImage(reopened.Buttons("imgDelete")(0))
        Assert.Equal({"105"}, reopened.Column("hidItemCode"))
        ' Saving the reopened GRN drops the deleted Paracetamol row and keeps the document number,
        ' as the next assertion and the second reopen show.
        Saved(reopened)
        Assert.Equal(number, reopened("txtDocNo"))

        Dim again As GrnPage = GrnPage.Reopen(slno)
        Assert.Equal({"105"}, again.Column("hidItemCode"))
        ' Only the new item remains: 4 × 15 = 60.00, and a total of 63.00 means 3.00 of tax on it.
        Assert.Equal("60.00", again.Text("LBLamount"))
        Assert.Equal("63.00", again.Text("LBLtotal"))
    End Sub

    ''' <summary>In Chromium, one mouse click on Save writes one GRN.</summary>
    <Fact>
    Public Sub OneClickOnSaveSavesOnce()
        Dim invoice As String = NewInvoice()
        Dim slno As String
        Using browser As New Browser()
            browser.Open("")
            browser.Choose("#txtSupplierName", "Med")
            browser.Evaluate("$('#txtInvoiceNo').val('" & invoice & "'); $('#txtBillAmount').val('100')")
            browser.Choose("[id$=_txtFitemName]", "Para")
            browser.Evaluate("$('[id$=_BTNaddBatch]').click()")
            browser.Settle()
            browser.Evaluate("$('[id$=_txtFbatchNo]').val('S1'); $('[id$=_txtFexpDate]').val('31/12/2028'); $('[id$=_txtFqty]').val('10'); $('[id$=_txtFrate]').val('8.5')")
            browser.Evaluate("$('#divBatchInfo [id$=_imgAdd]').click()")
            browser.Settle()
            browser.Evaluate("$('#BTNselectBatches').click()")
            browser.Settle()
            ' Save is clicked through ClickAt rather than a script click, so the test sees what
            ' one real mouse click does.
            browser.ClickAt("#BTNSave")
            browser.Settle()
            browser.WaitFor("$('#txtDocNo').val() !== ''")
            slno = browser.Evaluate("$('#hdnPucSlNo').val()")
            Assert.Empty(browser.Errors)
        End Using
        Assert.Equal(invoice, GrnPage.Reopen(slno)("txtInvoiceNo"))
        ' A double save would leave the same invoice under another serial; both adjacent serials
        ' must hold a different invoice.
        For Each neighbour As Integer In {CInt(slno) - 1, CInt(slno) + 1}
            Assert.NotEqual(invoice, GrnPage.Reopen(neighbour.ToString())("txtInvoiceNo"))
        Next
    End Sub

    <Fact>
    Public Sub DeleteAsksForTheReason()
        Dim page As GrnPage = GrnPage.WithOneItem(NewInvoice())
        Dim slno As String = Saved(page)
        ' Without a reason the delete is refused; with one, the label shows it, the deleted GRN
        ' cannot be saved again, and reopening it shows the same label.
        page.PostBack("btnOkCancel")
        Assert.Equal({"Enter the reason for deleting the GRN."}, page.Messages())
        page("txtCancelReason") = "Wrong supplier"
        page.PostBack("btnOkCancel")
        Assert.Equal("Deleted: Wrong supplier", page.Text("lblCancel"))
        page.PostBack("BTNSave")
        Assert.Equal({"The GRN is deleted; it cannot be saved again."}, page.Messages())
        Assert.Equal("Deleted: Wrong supplier", GrnPage.Reopen(slno).Text("lblCancel"))
        page.PostBack("btnBarPrint")
        Assert.Equal({"Save the GRN first."}, page.Messages())
    End Sub

    ''' <summary>Barcode labels go to the label printer's stand-in and a batch saved again keeps its barcode; the print view and the supplier's terms show.</summary>
    <Fact>
    Public Sub BarcodesPrintAndSupplierTerms()
        Dim page As GrnPage = GrnPage.WithOneItem(NewInvoice())
        Dim slno As String = Saved(page)
        page.PostBack("btnBarPrint")
        ' The first barcode print gives the saved batch its barcode; saving the reopened GRN must
        ' not replace it.
        Dim barcode As String = page.Column("hidBarcode").Single()
        Dim reopened As GrnPage = GrnPage.Reopen(slno)
        Saved(reopened)
        reopened.PostBack("btnBarPrint")
        Assert.Equal(barcode, reopened.Column("hidBarcode").Single())
        Assert.Equal({"10"}, page.Column("txtqty"))
        ' The row's quantity, lowered from 10 to 3, sets how many labels the print sends.
        page.Fields(page.Name("txtqty")) = "3"
        Dim printerFile As String = Path.Combine(SiteFolder(), "App_Data", "labels.txt")
        ' The label printer appends to its file, so lines already there are counted and skipped
        ' before checking the new ones.
        Dim printedBefore As Integer = If(File.Exists(printerFile), File.ReadAllLines(printerFile).Length, 0)
        page.Click(page.Buttons("btnBarCodePrint")(0), "Print")
        Assert.Equal({"3 labels sent to the label printer."}, page.Messages())
        Dim labels As String() = File.ReadAllLines(printerFile).Skip(printedBefore).ToArray()
        Assert.Equal(3, labels.Length)
        ' Each label starts with the batch's barcode followed by " | ".
        Assert.All(labels, Sub(label) Assert.StartsWith(barcode & " | ", label))

        Dim number As String = page("txtDocNo")
        page.PostBack("btnPrint")
        Assert.Contains("<h2>Goods Receipt Note " & number & "</h2>", page.Html)
        Assert.Contains("Paracetamol 500mg Tablet", page.Html)
        Assert.Contains("Payment within 30 days", New GrnPage().CallMethod("GetSupplierTerms", "{""supplierCode"":""1""}"))
    End Sub

    ''' <summary>
    ''' Walks up from the test binaries to the folder holding site/App_Data, where the label file is
    ''' expected.
    ''' </summary>
    Private Shared Function SiteFolder() As String
        Dim folder As New DirectoryInfo(AppContext.BaseDirectory)
        While Not Directory.Exists(Path.Combine(folder.FullName, "site", "App_Data"))
            folder = folder.Parent
        End While
        Return Path.Combine(folder.FullName, "site")
    End Function

    <Fact>
    Public Sub ConvertAsDirectIssue()
        Dim page As GrnPage = GrnPage.WithOneItem(NewInvoice())
        page.PostBack("BTNConvert")
        Assert.Equal({"Save the GRN first."}, page.Messages())
        Saved(page)
        ' A further postback after saving must still render the Convert button enabled.
        page.Click("BTNbatchReset")
        Assert.DoesNotContain("disabled", Regex.Match(page.Html, "<input name=""BTNConvert""[^>]*>").Value)
        page.PostBack("BTNConvert")
        Assert.Equal("H1", page("ddlHospital"))
        page.Click("BtsSaveDirectStoreIssue", "Save")
        Assert.Equal({"Choose the outlet."}, page.Messages())
        page("ddltype") = "S"
        ' Posting the type dropdown as its own event lets the server switch the form to store
        ' issue before a store is chosen.
        page.PostBack("ddltype")
        ' The store code comes from the page's method for hospital H1, as the page's script would
        ' set the hidden field.
        Dim store As String = page.Rows("GetStores", "{""prefix"":""Central"",""mhcode"":""H1""}")(0).GetProperty("ST_CODE").ToString()
        page("txtStore") = "Central Store"
        page("hidStore") = store
        page("txtIssuedBy") = "Anil"
        page.Click("BtsSaveDirectStoreIssue", "Save")
        Assert.Equal({"Enter who receives the goods."}, page.Messages())
        page("txtReceivedBy") = "Beena"
        page.Click("BtsSaveDirectStoreIssue", "Save")
        ' The issue number is taken from the success message, so the later refusal can be checked
        ' to name the same issue.
        Dim number As String = Regex.Match(page.Messages().Single(), "^Direct store issue (\d+) saved\.$").Groups(1).Value
        Assert.DoesNotContain("id=""DivDIrectIssue""", page.Html)
        page.PostBack("BTNConvert")
        ' Converting a second time is refused with the number of the issue already made.
        Assert.Equal({"The GRN is already converted into direct store issue " & number & "."}, page.Messages())
    End Sub
End Class
