' Checks the GRN page as a whole: its markup over HTTP through GrnPage, and its script in Chromium
' through Browser, where jQuery expressions passed to Evaluate read and drive the controls and
' Settle and WaitFor hold the test until the page has answered. Browser tests end by requiring an
' empty Errors list, so any script error fails them.
Imports System.Text.RegularExpressions
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class PageTests
    <Fact>
    Public Sub OpensTheWholePage()
        Dim page As New GrnPage()
        Assert.Contains("<form method=""post"" action=""GRN.aspx"" id=""form1""", page.Html)
        For Each id As String In {"txtSupplierName", "txtInvoiceNo", "txtBillDate", "txtBillAmount", "txtFitemName", "txtFitemCode"}
            ' Name matches a field either by its plain name or at the end of a repeater item's
            ' posted name.
            Assert.True(page.Fields.ContainsKey(page.Name(id)), id)
        Next
        For Each total As String In {"LBLamount", "LBLtax", "LBLcess", "LBLotherAmt", "LBLtotal"}
            ' Text throws when the label is missing, so calling it is the check.
            page.Text(total)
        Next
        Assert.Equal("2", page("hidAmtDecimal"))
        Assert.Equal("2", page("hidTotalDecimal"))
        Assert.Equal("Y", page("hidItemExpiry"))
        Assert.Contains("var storeCounter = '", page.Html)
        Assert.Empty(Unbalanced(page.Html))
    End Sub

    ''' <summary>Elements left open or closed out of turn; void elements and scripts aside.</summary>
    Private Shared Function Unbalanced(ByVal html As String) As List(Of String)
        ' Worked example: for "<div><span></div>" span is still on top when </div> comes, so it is
        ' listed as out of turn, and at the end span and div are both reported left open.
        Dim voids As String() = {"input", "br", "img", "link", "meta", "hr"}
        Dim open As New Stack(Of String)
        Dim wrong As New List(Of String)
        ' Scripts, styles and comments are removed first, since their text may contain angle
        ' brackets that are not tags.
        Dim markup As String = Regex.Replace(html, "<script\b.*?</script>|<style\b.*?</style>|<!--.*?-->|<!DOCTYPE[^>]*>", "", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
        For Each tag As Match In Regex.Matches(markup, "<(/?)(\w+)[^>]*?(/?)>")
            Dim name As String = tag.Groups(2).Value.ToLowerInvariant()
            ' Self-closed tags such as <br/> open nothing, so they are skipped like void elements.
            If voids.Contains(name) OrElse tag.Groups(3).Value = "/" Then Continue For
            If tag.Groups(1).Value = "" Then
                open.Push(name)
            ElseIf open.Count > 0 AndAlso open.Peek() = name Then
                open.Pop()
            Else
                wrong.Add("</" & name & "> at " & tag.Index)
            End If
        Next
        wrong.AddRange(open.Select(Function(name) "<" & name & "> left open"))
        Return wrong
    End Function

    ''' <summary>
    ''' In Chromium: the page opens without a script error, supplier and item are chosen by name, and in
    ''' the batch entry row a letter is refused and amount, tax and value follow quantity, rate and discount.
    ''' </summary>
    <Fact>
    Public Sub ScriptRunsTheEntryOfABatch()
        Using browser As New Browser()
            browser.Open("")
            Assert.Equal("1.10.3", browser.Evaluate("$.ui.version"))
            browser.Choose("#txtSupplierName", "Ban")
            browser.Settle()
            ' A supplier whose inter-state flag is Y, chosen before the real one, shows that the
            ' later choice replaces every hidden supplier field.
            Assert.Equal("Bangalore Surgicals|Y", browser.Evaluate("$('#txtSupplierName').val() + '|' + $('#hidIGSTsupplier').val()"))
            browser.Choose("#txtSupplierName", "Med")
            browser.Settle()
            Assert.Equal("Medline Pharma Distributors", browser.Evaluate("$('#txtSupplierName').val()"))
            Assert.Equal("1|N|32AABCM1234F1Z5", browser.Evaluate("[$('#hidSupplierCode').val(), $('#hidIGSTsupplier').val(), $('#hidSupplierGSTtin').val()].join('|')"))
            browser.Choose("[id$=_txtFitemName]", "Para")
            Assert.Equal("101|PCM500|GST 12%|12", browser.Evaluate("['hidFitemCode', 'txtFitemCode', 'txtFtaxTypeName', 'hidFPurTaxPer'].map(function (id) { return $('[id$=_' + id + ']').val(); }).join('|')"))
            browser.Evaluate("$('[id$=_BTNaddBatch]').click()")
            browser.Settle()
            browser.WaitFor("$('#divBatchInfo').length > 0")
            ' A 12% item from a supplier not inter-state splits its rate into two halves of 6.
            Assert.Equal("6|6", browser.Evaluate("$('[id$=_txtFCGSTrate]').val() + '|' + $('[id$=_txtFSGSTrate]').val()"))
            browser.Evaluate("$('[id$=_txtFqty]').focus()")
            ' Typing keys one at a time shows the letter and the second decimal point are refused
            ' while the digits stay.
            browser.Type("1a0.5.")
            Assert.Equal("10.5", browser.Evaluate("$('[id$=_txtFqty]').val()"))
            browser.Evaluate("$('[id$=_txtFqty]').val('10'); $('[id$=_txtFrate]').val('8.5'); $('[id$=_txtFdisPer]').val('10'); calculateDiscount($('[id$=_txtFdisPer]')[0])")
            ' 10 × 8.5 = 85.00, 10% off is 8.50, 12% tax on 76.50 is 9.18, and the value 85.68.
            Assert.Equal("85.00|8.50|9.18|85.68", browser.Evaluate("['txtFamount', 'txtFdisAmt', 'txtFtaxAmt', 'txtFcalculatedValue'].map(function (id) { return $('[id$=_' + id + ']').val(); }).join('|')"))
            browser.Evaluate("$('[id$=_txtFdisAmt]').val('17'); calculateDiscount($('[id$=_txtFdisAmt]')[0])")
            ' A discount amount of 17 works back to 20% of 85; tax on 68 is 8.16 and the value
            ' 76.16.
            Assert.Equal("20.00|8.16|76.16", browser.Evaluate("['txtFdisPer', 'txtFtaxAmt', 'txtFcalculatedValue'].map(function (id) { return $('[id$=_' + id + ']').val(); }).join('|')"))
            Assert.Empty(browser.Errors)
        End Using
    End Sub

    ''' <summary>What lies wrongly in a box of the page: the box outside the window, and each control that a click at its centre misses.</summary>
    Private Const Unreachable As String = "(function (box) { var r = box.getBoundingClientRect(), wrong = [];" &
        " if (r.left < 0 || r.top < 0 || r.right > innerWidth || r.bottom > innerHeight) wrong.push(box.id + ' outside the window');" &
        " $(box).find('input:not([type=hidden]), select, textarea, img').filter(':visible').each(function () {" &
        " this.scrollIntoView({ block: 'nearest', inline: 'nearest' }); var c = this.getBoundingClientRect();" &
        " var hit = document.elementFromPoint(c.left + c.width / 2, c.top + c.height / 2); if (!hit || !this.contains(hit)) wrong.push(this.id); });" &
        " return wrong.join(' '); })"

    ''' <summary>In Chromium at 1920x1080, every control of the item table with three rows, and of the popups of From PO and held GRN, takes a click.</summary>
    <Fact>
    Public Sub ItemTableAndPopupsTakeClicks()
        ' A GRN is held first over HTTP so the held GRN popup has at least one entry to check.
        GrnPage.WithOneItem("HOLD-" & Guid.NewGuid().ToString("N").Substring(0, 8)).ClickImage("IMGhold")
        Using browser As New Browser()
            ' A Chrome DevTools Protocol command that fixes the viewport at 1920 by 1080, so the
            ' layout is checked at one known size.
            browser.Send("Emulation.setDeviceMetricsOverride", New With {.width = 1920, .height = 1080, .deviceScaleFactor = 1, .mobile = False})
            browser.Open("")
            browser.Choose("#txtSupplierName", "Med")
            For Each item As String In {"Para", "Amox", "Oral"}
                browser.Choose("[id$=_txtFitemName]", item)
                browser.Evaluate("$('#divGrnItems [id$=_imgAdd]').click()")
                browser.Settle()
            Next
            Assert.Equal(3, CInt(browser.Evaluate("$('[id$=_ImgBtnAddBatch]').length")))
            ' Unreachable returns the offending ids joined by spaces, so an empty string means
            ' every control in the box takes a click.
            Assert.Equal("", browser.Evaluate(Unreachable & "($('#divGrnItems')[0])"))
            browser.Evaluate("$('#BTNfrmPO').click()")
            browser.Settle()
            browser.Evaluate("$('input.chkPO').first().click(); $('#BTNloadPurchaseOrder').click()")
            browser.Settle()
            Assert.Equal("", browser.Evaluate(Unreachable & "($('#divPOList')[0])"))
            ' The page is opened afresh so the From PO popup does not cover the held GRN button.
            browser.Open("")
            browser.Evaluate("$('#BTNfrmHeldGRN').click()")
            browser.Settle()
            Assert.Equal("", browser.Evaluate(Unreachable & "($('#divHeldGRN')[0])"))
            Assert.Empty(browser.Errors)
        End Using
    End Sub

    ''' <summary>Opened with editmode, the page's script asks for the saved GRN it names.</summary>
    <Fact>
    Public Sub EditModeOpensTheSavedGrn()
        Dim page As GrnPage = GrnPage.WithOneItem("EDIT-" & Guid.NewGuid().ToString("N").Substring(0, 8))
        page.PostBack("BTNSave")
        Using browser As New Browser()
            browser.Open("?editmode=" & page("hdnPucSlNo"))
            ' The script fetches the saved GRN after the page loads, so the test waits until the
            ' document number arrives before reading fields.
            browser.WaitFor("$('#txtDocNo').val() === '" & page("txtDocNo") & "'")
            Assert.Equal(page("txtInvoiceNo"), browser.Evaluate("$('#txtInvoiceNo').val()"))
            Assert.Equal("Paracetamol 500mg Tablet", browser.Evaluate("$('[id$=_hidItemName]').val()"))
            Assert.Empty(browser.Errors)
        End Using
    End Sub
End Class
