Option Explicit On

Imports System.Globalization
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Public Class pharmacystore_grnsearch_aspx
    Inherits Global.PharmacyStore_GRNSearch
    Implements System.Web.SessionState.IRequiresSessionState

    Private Shared __initialized As Boolean
    Private Shared __stringResource As Object
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        Me.AppRelativeVirtualPath = "~/PharmacyStore/GRNSearch.aspx"
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            Dim dependencies(1) As String
            dependencies(0) = "~/PharmacyStore/GRNSearch.aspx"
            dependencies(1) = "~/PharmacyStore/GRNSearch.aspx.vb"
            __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlTitle
        Dim __ctrl As HtmlTitle = New HtmlTitle()
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl("GRN Wise Search"))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlLink
        Dim __ctrl As HtmlLink = New HtmlLink()
        __ctrl.Href = "../CSS/EMRStyle.css"
        CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control4() As HtmlLink
        Dim __ctrl As HtmlLink = New HtmlLink()
        __ctrl.Href = "../CSS/EMRPatientRecord.css"
        CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As HtmlLink
        Dim __ctrl As HtmlLink = New HtmlLink()
        __ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
        CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control6() As HtmlLink
        Dim __ctrl As HtmlLink = New HtmlLink()
        __ctrl.Href = "../CSS/jquery-DT-pagination.css"
        CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlHead1() As HtmlHead
        Dim __ctrl As HtmlHead = New HtmlHead("head")
        Me.Head1 = __ctrl
        __ctrl.ID = "Head1"
        Dim __ctrl1 As HtmlTitle = Me.__BuildControl__control2()
        Dim __ctrl2, __ctrl3, __ctrl4, __ctrl5 As HtmlLink
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        __ctrl2 = Me.__BuildControl__control3()
        __parser.AddParsedSubObject(__ctrl2)
        __ctrl3 = Me.__BuildControl__control4()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 349, True))
        __ctrl4 = Me.__BuildControl__control5()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(349, 283, True))
        __ctrl5 = Me.__BuildControl__control6()
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(632, 13483, True))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlScriptManager1() As ScriptManager
        Dim __ctrl As ScriptManager = New ScriptManager()
        Me.ScriptManager1 = __ctrl
        __ctrl.ID = "ScriptManager1"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlGRNsearchTxt() As HtmlInputText
        Dim __ctrl As HtmlInputText = New HtmlInputText()
        Me.GRNsearchTxt = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "GRNsearchTxt"
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
        __ctrl.MaxLength = 6
        CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numbersOnly(event);")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtFdate() As HtmlInputText
        Dim __ctrl As HtmlInputText = New HtmlInputText()
        Me.txtFdate = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtFdate"
        CType(__ctrl, IAttributeAccessor).SetAttribute("onclick", "javascript:NewCal('txtFdate','ddmmyyyy')")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
        __ctrl.MaxLength = 6
        CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtTDate() As HtmlInputText
        Dim __ctrl As HtmlInputText = New HtmlInputText()
        Me.txtTDate = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
        __ctrl.ID = "txtTDate"
        CType(__ctrl, IAttributeAccessor).SetAttribute("onclick", "javascript:NewCal('txtTDate','ddmmyyyy')")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "AppSearchText")
        __ctrl.MaxLength = 6
        CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlGRNsearchBtn() As HtmlInputButton
        Dim __ctrl As HtmlInputButton = New HtmlInputButton()
        Me.GRNsearchBtn = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        __ctrl.ID = "GRNsearchBtn"
        __ctrl.Value = "Search [Alt+R]"
        CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "R")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "line-height: 12px;")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnClear() As HtmlInputButton
        Dim __ctrl As HtmlInputButton = New HtmlInputButton()
        Me.btnClear = __ctrl
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
        __ctrl.ID = "btnClear"
        CType(__ctrl, IAttributeAccessor).SetAttribute("accesskey", "C")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "line-height: 12px;")
        __ctrl.Value = "Clear [ALT+C]"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control7(ByVal __ctrl As Control)
        Dim __ctrl1, __ctrl2, __ctrl3 As HtmlInputText
        Dim __ctrl4, __ctrl5 As HtmlInputButton
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <table>" & vbCrLf & "                        <tr>" & vbCrLf & "                        <td>" & vbCrLf & "                        GRN#" & vbCrLf & "                        </td>" & vbCrLf & "                        <td>" & vbCrLf & "                         "))
        __ctrl1 = Me.__BuildControlGRNsearchTxt()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td>" & vbCrLf & "                        From date" & vbCrLf & "                        </td>" & vbCrLf & "                          <td>" & vbCrLf & "                           "))
        __ctrl2 = Me.__BuildControltxtFdate()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td>" & vbCrLf & "                        To date" & vbCrLf & "                        </td>" & vbCrLf & "                      " & vbCrLf & "                        <td>" & vbCrLf & "                          "))
        __ctrl3 = Me.__BuildControltxtTDate()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td>" & vbCrLf & "                         "))
        __ctrl4 = Me.__BuildControlGRNsearchBtn()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                         " & vbCrLf & "                          <td>" & vbCrLf & "                           "))
        __ctrl5 = Me.__BuildControlbtnClear()
        __parser.AddParsedSubObject(__ctrl5)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        </table>" & vbCrLf & "                            " & vbCrLf & "                          " & vbCrLf & "                          " & vbCrLf & "                         " & vbCrLf & "                        "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As AsyncPostBackTrigger
        Dim __ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
        __ctrl.ControlID = "GRNsearchBtn"
        __ctrl.EventName = "ServerClick"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control8(ByVal __ctrl As UpdatePanelTriggerCollection)
        Dim __ctrl1 As AsyncPostBackTrigger = Me.__BuildControl__control9()
        __ctrl.Add(__ctrl1)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlupdpnl2() As UpdatePanel
        Dim __ctrl As UpdatePanel = New UpdatePanel()
        Me.updpnl2 = __ctrl
        __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control7))
        __ctrl.ID = "updpnl2"
        Me.__BuildControl__control8(__ctrl.Triggers)
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control11(ByVal __ctrl As Control)
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14115, 1905, True))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                    <body>" & vbCrLf & "                                        <tr>" & vbCrLf & "                                            <td >" & vbCrLf & "                                                ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control13
        Return __ctrl
    End Function

    Public Sub __DataBind__control13(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("GR_NO"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidgrnNo"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control14
        Return __ctrl
    End Function

    Public Sub __DataBinding__control14(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Me.Eval("GR_NO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td >" & vbCrLf & "                                              " & vbCrLf & "                                                 ")
        __ctrl.SetStaticString(1, vbCrLf & "                                                 ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control15
        Return __ctrl
    End Function

    Public Sub __DataBind__control15(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("GRD_DATE"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidgrdDate"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control16
        Return __ctrl
    End Function

    Public Sub __DataBinding__control16(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Container.DataItem("GRD_DATE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As DataBoundLiteralControl
        Dim __ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(7, 6)
        __ctrl.TemplateControl = Me
        __ctrl.SetStaticString(0, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td >" & vbCrLf & "                                                ")
        __ctrl.SetStaticString(1, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td >" & vbCrLf & "                                                " & vbCrLf & "                                                ")
        __ctrl.SetStaticString(2, vbCrLf & vbCrLf & "                                            </td>" & vbCrLf & "                                            <td >" & vbCrLf & "                                                ")
        __ctrl.SetStaticString(3, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td >" & vbCrLf & "                                                ")
        __ctrl.SetStaticString(4, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td >" & vbCrLf & "                                                ")
        __ctrl.SetStaticString(5, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td >" & vbCrLf & "                                               ")
        __ctrl.SetStaticString(6, "  " & vbCrLf & "                                                ")
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control17
        Return __ctrl
    End Function

    Public Sub __DataBind__control17(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        Container = CType(target.BindingContainer, RepeaterItem)
        target.SetDataBoundString(0, Convert.ToString(Container.DataItem("PU_NO"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(Container.DataItem("PUD_DATE"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, Convert.ToString(Container.DataItem("SUC_NAME"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(3, Convert.ToString(Container.DataItem("ITC_DESC"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(4, Convert.ToString(Container.DataItem("PUC_BILLNO"), CultureInfo.CurrentCulture))
        target.SetDataBoundString(5, Convert.ToString(Container.DataItem("PUD_BILLDATE"), CultureInfo.CurrentCulture))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidgrcSlno"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control18
        Return __ctrl
    End Function

    Public Sub __DataBinding__control18(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Me.Eval("GRC_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        __ctrl.TemplateControl = Me
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        __ctrl.ID = "hidIt_Code"
        AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control19
        Return __ctrl
    End Function

    Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As EventArgs)
        Dim Container As RepeaterItem
        Dim dataBindingExpressionBuilderTarget As HtmlInputHidden = CType(sender, HtmlInputHidden)
        Container = CType(dataBindingExpressionBuilderTarget.BindingContainer, RepeaterItem)
        dataBindingExpressionBuilderTarget.Value = Convert.ToString(Me.Eval("IT_CODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control12(ByVal __ctrl As Control)
        Dim __ctrl1 As DataBoundLiteralControl = Me.__BuildControl__control13()
        Dim __ctrl2 As HtmlInputHidden
        Dim __ctrl3 As DataBoundLiteralControl
        Dim __ctrl4 As HtmlInputHidden
        Dim __ctrl5 As DataBoundLiteralControl
        Dim __ctrl6, __ctrl7 As HtmlInputHidden
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(__ctrl1)
        __ctrl2 = Me.__BuildControl__control14()
        __parser.AddParsedSubObject(__ctrl2)
        __ctrl3 = Me.__BuildControl__control15()
        __parser.AddParsedSubObject(__ctrl3)
        __ctrl4 = Me.__BuildControl__control16()
        __parser.AddParsedSubObject(__ctrl4)
        __ctrl5 = Me.__BuildControl__control17()
        __parser.AddParsedSubObject(__ctrl5)
        __ctrl6 = Me.__BuildControl__control18()
        __parser.AddParsedSubObject(__ctrl6)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        __ctrl7 = Me.__BuildControl__control19()
        __parser.AddParsedSubObject(__ctrl7)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                " & vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </body>" & vbCrLf & "                                "))
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control20(ByVal __ctrl As Control)
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </table>" & vbCrLf & "                                "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlrptGRNWiseSearch() As Repeater
        Dim __ctrl As Repeater = New Repeater()
        Me.rptGRNWiseSearch = __ctrl
        __ctrl.TemplateControl = Me
        __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control11))
        __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control12))
        __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control20))
        __ctrl.ID = "rptGRNWiseSearch"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal __ctrl As Control)
        Dim __ctrl1 As Repeater
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <div class=""spacerdiv"">" & vbCrLf & "                            </div>" & vbCrLf & "                            "))
        __ctrl1 = Me.__BuildControlrptGRNWiseSearch()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel1() As UpdatePanel
        Dim __ctrl As UpdatePanel = New UpdatePanel()
        Me.UpdatePanel1 = __ctrl
        __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control10))
        __ctrl.ID = "UpdatePanel1"
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDivGRN() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        Me.DivGRN = __ctrl
        __ctrl.ID = "DivGRN"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", " min-height: 220px; height: 272px; overflow:hidden;")
        Dim __ctrl1 As UpdatePanel
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        __ctrl1 = Me.__BuildControlUpdatePanel1()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdn_value() As HtmlInputHidden
        Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
        Me.hdn_value = __ctrl
        __ctrl.ID = "hdn_value"
        CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlgrndisplay() As Label
        Dim __ctrl As Label = New Label()
        Me.grndisplay = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "grndisplay"
        __ctrl.Text = ""
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldatedisply() As Label
        Dim __ctrl As Label = New Label()
        Me.datedisply = __ctrl
        __ctrl.ApplyStyleSheetSkin(Me)
        __ctrl.ID = "datedisply"
        __ctrl.Text = ""
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlGRNSearchResultdiv() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        Me.GRNSearchResultdiv = __ctrl
        __ctrl.ID = "GRNSearchResultdiv"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display:none;")
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControldivGRNResult() As HtmlGenericControl
        Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        Me.divGRNResult = __ctrl
        __ctrl.ID = "divGRNResult"
        CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; height:215px; ")
        CType(__ctrl, IAttributeAccessor).SetAttribute("class", " LGBorder")
        Dim __ctrl1 As HtmlInputHidden
        Dim __ctrl2, __ctrl3 As Label
        Dim __ctrl4 As HtmlGenericControl
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                   "))
        __ctrl1 = Me.__BuildControlhdn_value()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16020, 464, True))
        __ctrl2 = Me.__BuildControlgrndisplay()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New LiteralControl("</div>" & vbCrLf & "                          <div class=""cnthead"">" & vbCrLf & "                              Date &nbsp;" & vbCrLf & "                              "))
        __ctrl3 = Me.__BuildControldatedisply()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New LiteralControl("</div>" & vbCrLf & "                          " & vbCrLf & "                      </div>" & vbCrLf & "                  </div>" & vbCrLf & "                        "))
        __ctrl4 = Me.__BuildControlGRNSearchResultdiv()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlForm
        Dim __ctrl As HtmlForm = New HtmlForm()
        Me.form1 = __ctrl
        __ctrl.ID = "form1"
        CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        Dim __ctrl1 As ScriptManager
        Dim __ctrl2 As UpdatePanel
        Dim __ctrl3, __ctrl4 As HtmlGenericControl
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        __ctrl1 = Me.__BuildControlScriptManager1()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16484, 651, True))
        __ctrl2 = Me.__BuildControlupdpnl2()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "             " & vbCrLf & "            </div>" & vbCrLf & "            <div class=""LGBorder"" style=""color: Black; width:100%; margin-top: 5px; box-sizing:border-box;"">" & vbCrLf & "                "))
        __ctrl3 = Me.__BuildControlDivGRN()
        __parser.AddParsedSubObject(__ctrl3)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "             " & vbCrLf & "              "))
        __ctrl4 = Me.__BuildControldivGRNResult()
        __parser.AddParsedSubObject(__ctrl4)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & "        </div>" & vbCrLf & "        " & vbCrLf & "    </div>" & vbCrLf & "    "))
        Return __ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As pharmacystore_grnsearch_aspx)
        Me.InitializeCulture()
        Dim __ctrl1 As HtmlHead
        Dim __ctrl2 As HtmlForm
        Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        __ctrl1 = Me.__BuildControlHead1()
        __parser.AddParsedSubObject(__ctrl1)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        __ctrl2 = Me.__BuildControlform1()
        __parser.AddParsedSubObject(__ctrl2)
        __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1618351712
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
