Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()> _
Public Class pharmacystore_porequestauthorization_aspx
    Inherits Global.PharmacyStore_PORequestAuthorization
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean

    Private Shared __stringResource As Object

    Private Shared __fileDependencies As Object

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/PharmacyStore/PORequestAuthorization.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(1) As String
            dependencies(0) = "~/PharmacyStore/PORequestAuthorization.aspx"
            dependencies(1) = "~/PharmacyStore/PORequestAuthorization.aspx.vb"
            __fileDependencies = GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
        Server.ScriptTimeout = 30000000
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control2() As HtmlTitle
        Dim __ctrl As New HtmlTitle()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl("Indent Authorization"))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control3() As HtmlLink
        Dim __ctrl As New HtmlLink()
        __ctrl.Href = "../CSS/EMRStyle.css"
        CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control4() As HtmlLink
        Dim __ctrl As New HtmlLink()
        __ctrl.Href = "../CSS/EMRPatientRecord.css"
        CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control5() As HtmlLink
        Dim __ctrl As New HtmlLink()
        __ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control6() As HtmlLink
        Dim __ctrl As New HtmlLink()
        __ctrl.Href = "../CSS/jquery-DT-pagination.css"
        CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlHead1() As HtmlHead
        Dim __ctrl As New HtmlHead("head")
        Me.Head1 = __ctrl
        __ctrl.ID = "Head1"
        Dim title As HtmlTitle = Me.__BuildControl__control2()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(title)
        Dim styleLink As HtmlLink = Me.__BuildControl__control3()
        __parser.AddParsedSubObject(styleLink)
        Dim recordLink As HtmlLink = Me.__BuildControl__control4()
        __parser.AddParsedSubObject(recordLink)
        Dim jqueryUiLink As HtmlLink = Me.__BuildControl__control5()
        __parser.AddParsedSubObject(jqueryUiLink)
        Dim paginationLink As HtmlLink = Me.__BuildControl__control6()
        __parser.AddParsedSubObject(paginationLink)
        __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderHead1))
        Return __ctrl
    End Function

    Private Sub __RenderHead1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
        parameterContainer.Controls(0).RenderControl(__w)
        parameterContainer.Controls(1).RenderControl(__w)
        parameterContainer.Controls(2).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 0, 349, True)
        parameterContainer.Controls(3).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 349, 283, True)
        parameterContainer.Controls(4).RenderControl(__w)
        Me.WriteUTF8ResourceString(__w, 632, 9647, True)
        __w.Write(Button1.ClientID)
        __w.Write("').trigger(""click"");" & vbCrLf & "        }" & vbCrLf & vbCrLf & "        function saveclk() {" & vbCrLf & "            $('#")
        __w.Write(Button2.ClientID)
        Me.WriteUTF8ResourceString(__w, 10279, 2869, True)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control7(ByVal __ctrl As Control)
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divNormalMessage"" style=""margin-top:5%;position: absolute;width: 87%;margin-left: 6%;"">" & vbCrLf & "                    Processing.. Please Wait...</div>" & vbCrLf & "            "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControldivLoadMessage() As UpdateProgress
        Dim __ctrl As New UpdateProgress()
        Me.divLoadMessage = __ctrl
        __ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control7))
        __ctrl.ID = "divLoadMessage"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim __ctrl As New ScriptManager()
        Me.ScriptManager1 = __ctrl
        __ctrl.ID = "ScriptManager1"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control9(ByVal __ctrl As Control)
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13148, 2204, True))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control11() As DataBoundLiteralControl
        Dim __ctrl As New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                <body>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td style=""width: 5%;"">" & vbCrLf & "                                            ")
        __ctrl.SetStaticString(1, vbCrLf & "                                            ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control11
        Return __ctrl
    End Function

    Public Sub __DataBind__control11(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Container.ItemIndex + 1, CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control12() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "incslno"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control12
        Return __ctrl
    End Function

    Public Sub __DataBinding__control12(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("INC_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control13() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "itnslno"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control13
        Return __ctrl
    End Function

    Public Sub __DataBinding__control13(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("ITN_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control14() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "hdnDaCodeLv2"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control14
        Return __ctrl
    End Function

    Public Sub __DataBinding__control14(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("DA_CODE_LV2"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control15() As DataBoundLiteralControl
        Dim __ctrl As New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%;"">" & vbCrLf & "                                            ")
        __ctrl.SetStaticString(1, vbCrLf & "                                            ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control15
        Return __ctrl
    End Function

    Public Sub __DataBind__control15(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("IN_NO"), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control16() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "innohidden"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control16
        Return __ctrl
    End Function

    Public Sub __DataBinding__control16(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("IN_NO"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control17() As DataBoundLiteralControl
        Dim __ctrl As New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%;"">" & vbCrLf & "                                          " & vbCrLf & "                                            ")
        __ctrl.SetStaticString(1, vbCrLf & "                                            ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control17
        Return __ctrl
    End Function

    Public Sub __DataBind__control17(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(If(Not IsDBNull(Container.DataItem("IND_DATE")), New GenFunction().GetDateString(CDate(Container.DataItem("IND_DATE")), "dd/MM/yyyy"), ""), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control18() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "apddocdatehidden"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control18
        Return __ctrl
    End Function

    Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("IND_DATE"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control19() As HtmlInputText
        Dim __ctrl As New HtmlInputText()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "oucodetxt"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control19
        Return __ctrl
    End Function

    Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("OUC_DESC"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control20() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "oucodehidden"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control20
        Return __ctrl
    End Function

    Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("OU_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control21() As HtmlInputText
        Dim __ctrl As New HtmlInputText()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "itcodetxt"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "input_allocate4")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control21
        Return __ctrl
    End Function

    Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("ITC_DESC"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control22() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "itcodehidden"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control22
        Return __ctrl
    End Function

    Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("IT_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control23() As DataBoundLiteralControl
        Dim __ctrl As New DataBoundLiteralControl(3, 2)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 5%; text-align: right"">" & vbCrLf & "                                            " & vbCrLf & "                                        ")
        __ctrl.SetStaticString(1, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%; text-align: right;padding-right:2%;"">" & vbCrLf & "                                          " & vbCrLf & "                                               ")
        __ctrl.SetStaticString(2, vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%;"">" & vbCrLf & "                                            ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control23
        Return __ctrl
    End Function

    Public Sub __DataBind__control23(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(If(Not IsDBNull(Eval("INN_QTY")), FormatNumber(Eval("INN_QTY"), CInt(hdnQtyDecimal.Value), TriState.UseDefault, TriState.UseDefault, TriState.False), "0.00"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(If(Not IsDBNull(Eval("INN_RATE")), FormatNumber(Eval("INN_RATE"), CInt(hidrateDecimal.Value), TriState.UseDefault, TriState.UseDefault, TriState.False), "0.00"), CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control24() As HtmlInputText
        Dim __ctrl As New HtmlInputText()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "supltext"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "supplr")
        CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
        __ctrl.Disabled = True
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control24
        Return __ctrl
    End Function

    Public Sub __DataBinding__control24(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputText = CType(sender, HtmlInputText)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("SUC_NAME"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control25() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "suplhidden"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control25
        Return __ctrl
    End Function

    Public Sub __DataBinding__control25(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("SU_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control26() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "suplbeforehidden"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control26
        Return __ctrl
    End Function

    Public Sub __DataBinding__control26(ByVal sender As Object, ByVal e As EventArgs)
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Dim Container As RepeaterItem = CType(target.BindingContainer, RepeaterItem)
        target.Value = Convert.ToString(Container.DataItem("SU_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control27() As HtmlInputText
        Dim __ctrl As New HtmlInputText()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.Value = ""
        __ctrl.ID = "authoritytxt"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "border-left: 3px solid red;")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "authrty")
        CType(__ctrl, IAttributeAccessor).SetAttribute("onfocus", "this.select()")
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control28() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        __ctrl.ID = "authorityhidden"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.Value = ""
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControl__control29() As HtmlInputCheckBox
        Dim __ctrl As New HtmlInputCheckBox()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        __ctrl.ID = "closechk"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control10(ByVal __ctrl As Control)
        Dim rowStart As DataBoundLiteralControl = Me.__BuildControl__control11()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(rowStart)
        Dim incSlNo As HtmlInputHidden = Me.__BuildControl__control12()
        __parser.AddParsedSubObject(incSlNo)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim itnSlNo As HtmlInputHidden = Me.__BuildControl__control13()
        __parser.AddParsedSubObject(itnSlNo)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim daCodeLv2 As HtmlInputHidden = Me.__BuildControl__control14()
        __parser.AddParsedSubObject(daCodeLv2)
        Dim indentNo As DataBoundLiteralControl = Me.__BuildControl__control15()
        __parser.AddParsedSubObject(indentNo)
        Dim indentNoHidden As HtmlInputHidden = Me.__BuildControl__control16()
        __parser.AddParsedSubObject(indentNoHidden)
        Dim indentDate As DataBoundLiteralControl = Me.__BuildControl__control17()
        __parser.AddParsedSubObject(indentDate)
        Dim indentDateHidden As HtmlInputHidden = Me.__BuildControl__control18()
        __parser.AddParsedSubObject(indentDateHidden)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 15%;"">" & vbCrLf & "                                            "))
        Dim unitText As HtmlInputText = Me.__BuildControl__control19()
        __parser.AddParsedSubObject(unitText)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim unitHidden As HtmlInputHidden = Me.__BuildControl__control20()
        __parser.AddParsedSubObject(unitHidden)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 15%;"">" & vbCrLf & "                                            "))
        Dim itemText As HtmlInputText = Me.__BuildControl__control21()
        __parser.AddParsedSubObject(itemText)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim itemHidden As HtmlInputHidden = Me.__BuildControl__control22()
        __parser.AddParsedSubObject(itemHidden)
        Dim quantityAndRate As DataBoundLiteralControl = Me.__BuildControl__control23()
        __parser.AddParsedSubObject(quantityAndRate)
        Dim supplierText As HtmlInputText = Me.__BuildControl__control24()
        __parser.AddParsedSubObject(supplierText)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim supplierHidden As HtmlInputHidden = Me.__BuildControl__control25()
        __parser.AddParsedSubObject(supplierHidden)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim supplierBeforeHidden As HtmlInputHidden = Me.__BuildControl__control26()
        __parser.AddParsedSubObject(supplierBeforeHidden)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 10%;"">" & vbCrLf & "                                            "))
        Dim authorityText As HtmlInputText = Me.__BuildControl__control27()
        __parser.AddParsedSubObject(authorityText)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim authorityHidden As HtmlInputHidden = Me.__BuildControl__control28()
        __parser.AddParsedSubObject(authorityHidden)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 5%; text-align: center"">" & vbCrLf & "                                            "))
        Dim closeCheck As HtmlInputCheckBox = Me.__BuildControl__control29()
        __parser.AddParsedSubObject(closeCheck)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                </body>" & vbCrLf & "                            "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control30(ByVal __ctrl As Control)
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </table>" & vbCrLf & "                            "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlrptPOAuthorisation() As Repeater
        Dim __ctrl As New Repeater()
        Me.rptPOAuthorisation = __ctrl
        __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control9))
        __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control10))
        __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control30))
        __ctrl.ID = "rptPOAuthorisation"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControldivContent() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("div")
        Me.divContent = __ctrl
        __ctrl.ID = "divContent"
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Dim repeater As Repeater = Me.__BuildControlrptPOAuthorisation()
        __parser.AddParsedSubObject(repeater)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControldivMain() As HtmlGenericControl
        Dim __ctrl As New HtmlGenericControl("div")
        Me.divMain = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ID = "divMain"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 3%; border:none;")
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        Dim content As HtmlGenericControl = Me.__BuildControldivContent()
        __parser.AddParsedSubObject(content)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                             "))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlButton1() As Button
        Dim __ctrl As New Button()
        Me.Button1 = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Button1"
        __ctrl.Text = ""
        __ctrl.CssClass = "hide"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlButton2() As Button
        Dim __ctrl As New Button()
        Me.Button2 = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "Button2"
        __ctrl.Text = ""
        __ctrl.CssClass = "hide"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlhdnQtyDecimal() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        Me.hdnQtyDecimal = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hdnQtyDecimal"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlhidrateDecimal() As HtmlInputHidden
        Dim __ctrl As New HtmlInputHidden()
        Me.hidrateDecimal = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidrateDecimal"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControl__control8(ByVal __ctrl As Control)
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                      <div id=""dvPOAuthorisation"">" & vbCrLf & "                         "))
        Dim main As HtmlGenericControl = Me.__BuildControldivMain()
        __parser.AddParsedSubObject(main)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15352, 684, True))
        Dim firstButton As Button = Me.__BuildControlButton1()
        __parser.AddParsedSubObject(firstButton)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        Dim secondButton As Button = Me.__BuildControlButton2()
        __parser.AddParsedSubObject(secondButton)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                           " & vbCrLf & "                                "))
        Dim qtyDecimal As HtmlInputHidden = Me.__BuildControlhdnQtyDecimal()
        __parser.AddParsedSubObject(qtyDecimal)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                 "))
        Dim rateDecimal As HtmlInputHidden = Me.__BuildControlhidrateDecimal()
        __parser.AddParsedSubObject(rateDecimal)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            " & vbCrLf & "                   </div>" & vbCrLf & "                    "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUpdatePanel1() As UpdatePanel
        Dim __ctrl As New UpdatePanel()
        Me.UpdatePanel1 = __ctrl
        __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control8))
        __ctrl.ID = "UpdatePanel1"
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlform1() As HtmlForm
        Dim __ctrl As New HtmlForm()
        Me.form1 = __ctrl
        __ctrl.ID = "form1"
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    " & vbCrLf & "         "))
        Dim loadMessage As UpdateProgress = Me.__BuildControldivLoadMessage()
        __parser.AddParsedSubObject(loadMessage)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16036, 489, True))
        Dim scriptManager As ScriptManager = Me.__BuildControlScriptManager1()
        __parser.AddParsedSubObject(scriptManager)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        Dim updatePanel As UpdatePanel = Me.__BuildControlUpdatePanel1()
        __parser.AddParsedSubObject(updatePanel)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "           " & vbCrLf & vbCrLf & "        " & vbCrLf & "   " & vbCrLf & "    "))
        Return __ctrl
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub __BuildControlTree(ByVal __ctrl As pharmacystore_porequestauthorization_aspx)
        Me.InitializeCulture()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        Dim head As HtmlHead = Me.__BuildControlHead1()
        __parser.AddParsedSubObject(head)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        Dim form As HtmlForm = Me.__BuildControlform1()
        __parser.AddParsedSubObject(form)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Function GetTypeHashCode() As Integer
        Return -1361358926
    End Function

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
