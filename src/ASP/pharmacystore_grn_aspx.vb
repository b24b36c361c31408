' Builds the server-side control tree for the GRN page, which takes its behaviour from
' PharmacyStore_GRN and uses session state. FrameworkInitialize is the entry point: it points the
' page at its string resource, builds the tree, registers file dependencies and turns on request
' validation. __BuildControlTree writes the doctype and html literals, then the head, body and
' form, and closes with a literal read from the string resource. __BuildControlform1 fills the
' form with the AJAX controls and the hidden markup blocks. Each AddParsedSubObject call appends a
' child, so the call order is the render order.
Namespace ASP
    Partial Public Class pharmacystore_grn_aspx
        Inherits Global.PharmacyStore_GRN : Implements System.Web.SessionState.IRequiresSessionState

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As System.Web.UI.HtmlControls.HtmlForm
            Dim formControl As New System.Web.UI.HtmlControls.HtmlForm()
            ' The form is stored in form1 before any children are added, so code that reaches it
            ' through that field sees this same instance.
            form1 = formControl
            formControl.ID = "form1"
            ' The attribute is set through IAttributeAccessor, so the form tag renders with
            ' autocomplete="off" and browsers do not autofill its fields.
            CType(formControl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")
            Dim scriptManager As System.Web.UI.ScriptManager
            Dim updateProgress As System.Web.UI.UpdateProgress
            Dim updatePanel As System.Web.UI.UpdatePanel
            Dim cancelReason As System.Web.UI.HtmlControls.HtmlGenericControl
            Dim parser As System.Web.UI.IParserAccessor = formControl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "    <div>" & vbCrLf & "        "))
            ' The ScriptManager is added before the UpdateProgress and UpdatePanel because ASP.NET
            ' AJAX controls need it on the page.
            scriptManager = __BuildControlScriptManager1()
            parser.AddParsedSubObject(scriptManager)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "        "))
            updateProgress = __BuildControlUpdateProgress1()
            parser.AddParsedSubObject(updateProgress)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "        " & vbCrLf & "        "))
            updatePanel = __BuildControlUpdHome()
            parser.AddParsedSubObject(updatePanel)
            ' The iframe is plain literal markup, not a server control, so server code cannot
            ' address it; it renders hidden with display none.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "        <iframe id=""ItemWiseSearch"" width=""100%"" height=""100%"" style=""display: none;""></iframe>" & vbCrLf & "    </div>" & vbCrLf & "    "))
            cancelReason = __BuildControldivCancelReason()
            parser.AddParsedSubObject(cancelReason)
            ' The delete confirmation text is static markup that stays hidden until its display
            ' style is changed on the client.
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "        <div id=""divcancel"" style=""display: none; font-size: 14px;"">" & vbCrLf & "            Are you sure want to delete?" & vbCrLf & "        </div>" & vbCrLf & "    "))
            Return formControl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As pharmacystore_grn_aspx)
            ' Culture is set before any control is created, so the whole tree is built under the
            ' request's culture.
            Me.InitializeCulture()
            Dim head As System.Web.UI.HtmlControls.HtmlHead
            Dim formControl As System.Web.UI.HtmlControls.HtmlForm
            Dim parser As System.Web.UI.IParserAccessor = __ctrl
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            head = __BuildControl__control2()
            parser.AddParsedSubObject(head)
            parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            formControl = __BuildControlform1()
            parser.AddParsedSubObject(formControl)
            ' The closing markup is read from the page string resource by offset and length, so
            ' the resource pointer must already be set.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(287704, 305, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            ' This must run before the tree is built, because the last literal in
            ' __BuildControlTree reads from this resource.
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            ' Form, QueryString and Cookies values are checked for potentially dangerous markup
            ' when they are read, and an exception is raised on a match.
            Me.Request.ValidateInput()
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 1950171357
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
