Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class indent_storerequisitiondetails_aspx
        Inherits Global.Indent_StoreRequisitionDetails
        Implements Global.System.Web.SessionState.IRequiresSessionState

        Private Shared __initialized As Boolean
        Private Shared __stringResource As Object
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/Indent/StoreRequisitionDetails.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                Dim dependencies(1) As String
                dependencies(0) = "~/Indent/StoreRequisitionDetails.aspx"
                dependencies(1) = "~/Indent/StoreRequisitionDetails.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            Me.Server.ScriptTimeout = 30000000
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlTitle
            Dim __ctrl As New HtmlTitle()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl("Requisition Status"))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlLink
            Dim __ctrl As New HtmlLink()
            __ctrl.Href = "../css/EMRPatientRecord.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim __ctrl As New HtmlLink()
            __ctrl.Href = "../css/NSStyle.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim __ctrl As New HtmlLink()
            __ctrl.Href = "../css/EMRStyle.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim __ctrl As New HtmlLink()
            __ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim __ctrl As New HtmlLink()
            __ctrl.Href = "../CSS/jquery-DT-pagination.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHead1() As HtmlHead
            Dim __ctrl As New HtmlHead("head")
            Me.Head1 = __ctrl
            __ctrl.ID = "Head1"
            Dim title As HtmlTitle = Me.__BuildControl__control2()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(title)
            Dim patientRecordLink As HtmlLink = Me.__BuildControl__control3()
            __parser.AddParsedSubObject(patientRecordLink)
            Dim nsStyleLink As HtmlLink = Me.__BuildControl__control4()
            __parser.AddParsedSubObject(nsStyleLink)
            Dim emrStyleLink As HtmlLink = Me.__BuildControl__control5()
            __parser.AddParsedSubObject(emrStyleLink)
            Dim jqueryUiLink As HtmlLink = Me.__BuildControl__control6()
            __parser.AddParsedSubObject(jqueryUiLink)
            Dim paginationLink As HtmlLink = Me.__BuildControl__control7()
            __parser.AddParsedSubObject(paginationLink)
            __ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderHead1))
            Return __ctrl
        End Function

        Private Sub __RenderHead1(ByVal __w As HtmlTextWriter, ByVal parameterContainer As Control)
            parameterContainer.Controls(0).RenderControl(__w)
            parameterContainer.Controls(1).RenderControl(__w)
            parameterContainer.Controls(2).RenderControl(__w)
            parameterContainer.Controls(3).RenderControl(__w)
            parameterContainer.Controls(4).RenderControl(__w)
            parameterContainer.Controls(5).RenderControl(__w)
            Me.WriteUTF8ResourceString(__w, 0, 15832, True)
            __w.Write(Me.MsgButton.ClientID)
            Me.WriteUTF8ResourceString(__w, 15832, 8443, True)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim __ctrl As New ScriptManager()
            Me.ScriptManager1 = __ctrl
            __ctrl.ID = "ScriptManager1"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdn_itcode() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdn_itcode = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdn_itcode"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnActionState() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnActionState = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnActionState"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnStoreCode() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnStoreCode = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnStoreCode"
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnPharCode() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnPharCode = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnPharCode"
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnReqFrom() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnReqFrom = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnReqFrom"
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnReqTo() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnReqTo = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnReqTo"
            __ctrl.Value = "S"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnPriority() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnPriority = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnPriority"
            __ctrl.Value = "H"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnReqtBy() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnReqtBy = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnReqtBy"
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnReqType() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnReqType = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnReqType"
            __ctrl.Value = "P"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnReqDocId() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnReqDocId = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnReqDocId"
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnOutletCode() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnOutletCode = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnOutletCode"
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnRequsetFrom() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnRequsetFrom = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnRequsetFrom"
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnEdtDbSerialNo() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnEdtDbSerialNo = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnEdtDbSerialNo"
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnPageState() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnPageState = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnPageState"
            __ctrl.Value = "I"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldiv_lblDocId() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("div")
            Me.div_lblDocId = __ctrl
            __ctrl.ID = "div_lblDocId"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldiv_lblsysdate() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("div")
            Me.div_lblsysdate = __ctrl
            __ctrl.ID = "div_lblsysdate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldiv_lblClinic() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("div")
            Me.div_lblClinic = __ctrl
            __ctrl.ID = "div_lblClinic"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-transform: uppercase;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldiv_lblOutlet() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("div")
            Me.div_lblOutlet = __ctrl
            __ctrl.ID = "div_lblOutlet"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-transform: uppercase;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldiv_lblReqType() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("div")
            Me.div_lblReqType = __ctrl
            __ctrl.ID = "div_lblReqType"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-transform: uppercase;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldiv_lblClinicTo() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("div")
            Me.div_lblClinicTo = __ctrl
            __ctrl.ID = "div_lblClinicTo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-transform: uppercase;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldiv_lblReqUser() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("div")
            Me.div_lblReqUser = __ctrl
            __ctrl.ID = "div_lblReqUser"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-transform: uppercase;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivStPh() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("div")
            Me.divStPh = __ctrl
            __ctrl.ID = "divStPh"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "font-weight:normal;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                Store/ Pharmacy" & vbCrLf & "                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldiv_lblStPh() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("div")
            Me.div_lblStPh = __ctrl
            __ctrl.ID = "div_lblStPh"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "text-transform: uppercase;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24275, 1885, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control10() As DataBoundLiteralControl
            Dim __ctrl As New DataBoundLiteralControl(13, 12)
            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, vbCrLf & "                            <tr>" & vbCrLf & "                                <td class='' style=""text-align: Left;width: 3%;"">" & vbCrLf & "                                    ")
            __ctrl.SetStaticString(1, vbCrLf & "                                </td>" & vbCrLf & "                                <td class='' style=""text-align: Left;width: 7%;"">" & vbCrLf & "                                    ")
            __ctrl.SetStaticString(2, vbCrLf & "                                </td>" & vbCrLf & "                                <td class='' style=""text-align: Left;width:8%"">" & vbCrLf & "                                    ")
            __ctrl.SetStaticString(3, vbCrLf & "                                </td>" & vbCrLf & "                                <td class='' style=""text-align: Left;width: 7%"">" & vbCrLf & "                                    ")
            __ctrl.SetStaticString(4, vbCrLf & "                                </td>" & vbCrLf & "                                <td class='' style=""text-align: left;width: 25%"">" & vbCrLf & "                                    ")
            __ctrl.SetStaticString(5, vbCrLf & "                                </td>" & vbCrLf & "                                  <td class='' style=""text-align: right;width: 5%;padding-right:5px;"">" & vbCrLf & "                                      ")
            __ctrl.SetStaticString(6, vbCrLf & "                                </td>" & vbCrLf & "                                 <td class='' style=""text-align: left;width: 5%"">" & vbCrLf & "                                          ")
            __ctrl.SetStaticString(7, vbCrLf & "                                 </td>" & vbCrLf & "                                <td class='' style=""text-align: right; width: 5%"">" & vbCrLf & "                                    ")
            __ctrl.SetStaticString(8, vbCrLf & "                                </td>" & vbCrLf & "                                <td class='' style=""text-align: right; width: 5%;padding-right:5px;"">" & vbCrLf & "                                    ")
            __ctrl.SetStaticString(9, vbCrLf & "                                </td>" & vbCrLf & "                                <td class='' style=""text-align: left;width: 10%"">" & vbCrLf & "                                    ")
            __ctrl.SetStaticString(10, vbCrLf & "                                </td>" & vbCrLf & "                                <td class='' style=""text-align: left;width: 10%"">" & vbCrLf & "                                    ")
            __ctrl.SetStaticString(11, vbCrLf & "                                </td>" & vbCrLf & "                                <td class='' style=""text-align: left;width: 10%"">" & vbCrLf & "                                    ")
            __ctrl.SetStaticString(12, vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                        ")
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control10
            Return __ctrl
        End Function

        Public Sub __DataBind__control10(ByVal sender As Object, ByVal e As EventArgs)
            Dim Container As RepeaterItem
            Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            Container = CType(target.BindingContainer, RepeaterItem)
            target.SetDataBoundString(0, Convert.ToString(Container.ItemIndex + 1, CultureInfo.CurrentCulture))
            target.SetDataBoundString(1, Convert.ToString(Container.DataItem("Mcc_Desc"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(2, Convert.ToString(Container.DataItem("STPH"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(3, Convert.ToString(Container.DataItem("itc_alias"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(4, Convert.ToString(Container.DataItem("item"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(5, Convert.ToString(Container.DataItem("SRN_UOMQTY"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(6, Convert.ToString(IIf(Container.DataItem("SRC_UOMTYPE") = "N", "No.", IIf(Container.DataItem("SRC_UOMTYPE") = "S", "Pack", IIf(Container.DataItem("SRC_UOMTYPE") = "B", "Box", "No."))), CultureInfo.CurrentCulture))
            target.SetDataBoundString(7, Convert.ToString(Container.DataItem("reqqty"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(8, Convert.ToString(Container.DataItem("supqty"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(9, Convert.ToString(Container.DataItem("deptapproval"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(10, Convert.ToString(Container.DataItem("genapproval"), CultureInfo.CurrentCulture))
            target.SetDataBoundString(11, Convert.ToString(Container.DataItem("issuestatus"), CultureInfo.CurrentCulture))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal __ctrl As Control)
            Dim itemLiteral As DataBoundLiteralControl = Me.__BuildControl__control10()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(itemLiteral)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </tbody>" & vbCrLf & "                        </table>" & vbCrLf & "                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlRptrStoreRequestTable() As Repeater
            Dim __ctrl As New Repeater()
            Me.RptrStoreRequestTable = __ctrl
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control8))
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control9))
            __ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control11))
            __ctrl.ID = "RptrStoreRequestTable"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpan1() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("span")
            Me.Span1 = __ctrl
            __ctrl.ID = "Span1"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "UserName")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default; margin-left: 10px; padding-right: 25px;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl("From"))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFromDate() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtFromDate = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "serchdateclass")
            __ctrl.ID = "txtFromDate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 150PX; position: relative;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "From Date")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "From Date")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpan2() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("span")
            Me.Span2 = __ctrl
            __ctrl.ID = "Span2"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "UserName")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default; margin-left: 10px; padding-right: 25px;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl("To"))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtToDate() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtToDate = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "serchdateclass")
            __ctrl.ID = "txtToDate"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 150PX; position: relative;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "To Date")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "To Date")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpan3() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("span")
            Me.Span3 = __ctrl
            __ctrl.ID = "Span3"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "UserName")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default; margin-left: 10px; padding-right: 25px;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl("Doc #"))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDocId() As HtmlInputText
            Dim __ctrl As New HtmlInputText()
            Me.txtDocId = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "serchdateclass")
            __ctrl.ID = "txtDocId"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 150PX; position: relative;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Doc #")
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Doc#")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSpan4() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("span")
            Me.Span4 = __ctrl
            __ctrl.ID = "Span4"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "UserName")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "cursor: default; margin-left: 10px; padding-right: 25px;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl("Store"))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlselStore() As HtmlSelect
            Dim __ctrl As New HtmlSelect()
            Me.selStore = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "UserName")
            __ctrl.ID = "selStore"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 250px; position: relative;")
            __ctrl.Name = "D3"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlImgPendingSearch() As ImageButton
            Dim __ctrl As New ImageButton()
            Me.ImgPendingSearch = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "ImgPendingSearch"
            __ctrl.CssClass = "NewButton"
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Search")
            __ctrl.ImageUrl = "../img/search.png"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "top: 3px;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnPrint() As HtmlInputButton
            Dim __ctrl As New HtmlInputButton()
            Me.btnPrint = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "btnPrint"
            __ctrl.Value = "Print"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 100px; display: none;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlviewList() As HtmlInputButton
            Dim __ctrl As New HtmlInputButton()
            Me.viewList = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            __ctrl.ID = "viewList"
            __ctrl.Value = "View Previous"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 100px; display: none;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onclick", "ChagePageView()")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlimgbtn_excel() As Button
            Dim __ctrl As New Button()
            Me.imgbtn_excel = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "imgbtn_excel"
            __ctrl.Visible = False
            __ctrl.Text = "XLS"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "height: 30px; width: 100px; ")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnWord() As Button
            Dim __ctrl As New Button()
            Me.btnWord = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "btnWord"
            __ctrl.Visible = False
            __ctrl.Text = "Word"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "height: 30px; width: 100px;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnCancel() As Button
            Dim __ctrl As New Button()
            Me.btnCancel = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "btnCancel"
            __ctrl.Text = "Cancel"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "height: 30px; width: 100px;")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlMsgButton() As Button
            Dim __ctrl As New Button()
            Me.MsgButton = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "MsgButton"
            __ctrl.Text = ""
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "height: 30px; width: 100px; display: none")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidden_button() As Button
            Dim __ctrl As New Button()
            Me.hidden_button = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "hidden_button"
            __ctrl.Text = ""
            __ctrl.ClientIDMode = ClientIDMode.[Static]
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "display: none")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnFill() As Button
            Dim __ctrl As New Button()
            Me.btnFill = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "btnFill"
            __ctrl.Text = ""
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "height: 30px; width: 100px; top: 0px; left: 0px; display: none")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnSerial() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdnSerial = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdnSerial"
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdntype() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdntype = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdntype"
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhdn_value() As HtmlInputHidden
            Dim __ctrl As New HtmlInputHidden()
            Me.hdn_value = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdn_value"
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivDisplay() As HtmlGenericControl
            Dim __ctrl As New HtmlGenericControl("div")
            Me.divDisplay = __ctrl
            __ctrl.ID = "divDisplay"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlStoreRequisition() As HtmlForm
            Dim __ctrl As New HtmlForm()
            Me.StoreRequisition = __ctrl
            __ctrl.ID = "StoreRequisition"
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim ctlScriptManager1 As ScriptManager = Me.__BuildControlScriptManager1()
            __parser.AddParsedSubObject(ctlScriptManager1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "        "))
            Dim ctlhdn_itcode As HtmlInputHidden = Me.__BuildControlhdn_itcode()
            __parser.AddParsedSubObject(ctlhdn_itcode)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim ctlhdnActionState As HtmlInputHidden = Me.__BuildControlhdnActionState()
            __parser.AddParsedSubObject(ctlhdnActionState)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim ctlhdnStoreCode As HtmlInputHidden = Me.__BuildControlhdnStoreCode()
            __parser.AddParsedSubObject(ctlhdnStoreCode)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim ctlhdnPharCode As HtmlInputHidden = Me.__BuildControlhdnPharCode()
            __parser.AddParsedSubObject(ctlhdnPharCode)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim ctlhdnReqFrom As HtmlInputHidden = Me.__BuildControlhdnReqFrom()
            __parser.AddParsedSubObject(ctlhdnReqFrom)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim ctlhdnReqTo As HtmlInputHidden = Me.__BuildControlhdnReqTo()
            __parser.AddParsedSubObject(ctlhdnReqTo)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim ctlhdnPriority As HtmlInputHidden = Me.__BuildControlhdnPriority()
            __parser.AddParsedSubObject(ctlhdnPriority)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim ctlhdnReqtBy As HtmlInputHidden = Me.__BuildControlhdnReqtBy()
            __parser.AddParsedSubObject(ctlhdnReqtBy)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim ctlhdnReqType As HtmlInputHidden = Me.__BuildControlhdnReqType()
            __parser.AddParsedSubObject(ctlhdnReqType)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim ctlhdnReqDocId As HtmlInputHidden = Me.__BuildControlhdnReqDocId()
            __parser.AddParsedSubObject(ctlhdnReqDocId)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim ctlhdnOutletCode As HtmlInputHidden = Me.__BuildControlhdnOutletCode()
            __parser.AddParsedSubObject(ctlhdnOutletCode)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim ctlhdnRequsetFrom As HtmlInputHidden = Me.__BuildControlhdnRequsetFrom()
            __parser.AddParsedSubObject(ctlhdnRequsetFrom)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim ctlhdnEdtDbSerialNo As HtmlInputHidden = Me.__BuildControlhdnEdtDbSerialNo()
            __parser.AddParsedSubObject(ctlhdnEdtDbSerialNo)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            Dim ctlhdnPageState As HtmlInputHidden = Me.__BuildControlhdnPageState()
            __parser.AddParsedSubObject(ctlhdnPageState)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26160, 793, True))
            Dim ctldiv_lblDocId As HtmlGenericControl = Me.__BuildControldiv_lblDocId()
            __parser.AddParsedSubObject(ctldiv_lblDocId)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td style=""font-weight:normal;"">Date</td>" & vbCrLf & "                        <td>" & vbCrLf & "                            "))
            Dim ctldiv_lblsysdate As HtmlGenericControl = Me.__BuildControldiv_lblsysdate()
            __parser.AddParsedSubObject(ctldiv_lblsysdate)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td style=""font-weight:normal;"">From Clinic</td>" & vbCrLf & "                        <td>" & vbCrLf & "                            "))
            Dim ctldiv_lblClinic As HtmlGenericControl = Me.__BuildControldiv_lblClinic()
            __parser.AddParsedSubObject(ctldiv_lblClinic)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td style=""font-weight:normal;"">Outlet</td>" & vbCrLf & "                        <td>" & vbCrLf & "                            "))
            Dim ctldiv_lblOutlet As HtmlGenericControl = Me.__BuildControldiv_lblOutlet()
            __parser.AddParsedSubObject(ctldiv_lblOutlet)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                    </tr>" & vbCrLf & "                    <tr style=""height:20px;"">" & vbCrLf & "                        <td style=""font-weight:normal;"">Requestion Type</td>" & vbCrLf & "                        <td>" & vbCrLf & "                            "))
            Dim ctldiv_lblReqType As HtmlGenericControl = Me.__BuildControldiv_lblReqType()
            __parser.AddParsedSubObject(ctldiv_lblReqType)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td style=""font-weight:normal;"">To Clinic</td>" & vbCrLf & "                        <td>" & vbCrLf & "                            "))
            Dim ctldiv_lblClinicTo As HtmlGenericControl = Me.__BuildControldiv_lblClinicTo()
            __parser.AddParsedSubObject(ctldiv_lblClinicTo)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td style=""font-weight:normal;"">Requested By</td>" & vbCrLf & "                        <td>" & vbCrLf & "                            "))
            Dim ctldiv_lblReqUser As HtmlGenericControl = Me.__BuildControldiv_lblReqUser()
            __parser.AddParsedSubObject(ctldiv_lblReqUser)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td>" & vbCrLf & "                            "))
            Dim ctldivStPh As HtmlGenericControl = Me.__BuildControldivStPh()
            __parser.AddParsedSubObject(ctldivStPh)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td>" & vbCrLf & "                            "))
            Dim ctldiv_lblStPh As HtmlGenericControl = Me.__BuildControldiv_lblStPh()
            __parser.AddParsedSubObject(ctldiv_lblStPh)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26953, 381, True))
            Dim ctlRptrStoreRequestTable As Repeater = Me.__BuildControlRptrStoreRequestTable()
            __parser.AddParsedSubObject(ctlRptrStoreRequestTable)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27334, 344, True))
            Dim ctlSpan1 As HtmlGenericControl = Me.__BuildControlSpan1()
            __parser.AddParsedSubObject(ctlSpan1)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td align=""left"">" & vbCrLf & "                            "))
            Dim ctltxtFromDate As HtmlInputText = Me.__BuildControltxtFromDate()
            __parser.AddParsedSubObject(ctltxtFromDate)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td align=""right"">" & vbCrLf & "                            "))
            Dim ctlSpan2 As HtmlGenericControl = Me.__BuildControlSpan2()
            __parser.AddParsedSubObject(ctlSpan2)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td align=""left"">" & vbCrLf & "                            "))
            Dim ctltxtToDate As HtmlInputText = Me.__BuildControltxtToDate()
            __parser.AddParsedSubObject(ctltxtToDate)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td align=""right"">" & vbCrLf & "                            "))
            Dim ctlSpan3 As HtmlGenericControl = Me.__BuildControlSpan3()
            __parser.AddParsedSubObject(ctlSpan3)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td align=""left"">" & vbCrLf & "                            "))
            Dim ctltxtDocId As HtmlInputText = Me.__BuildControltxtDocId()
            __parser.AddParsedSubObject(ctltxtDocId)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td align=""right"">" & vbCrLf & "                            "))
            Dim ctlSpan4 As HtmlGenericControl = Me.__BuildControlSpan4()
            __parser.AddParsedSubObject(ctlSpan4)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td align=""left"">" & vbCrLf & "                            "))
            Dim ctlselStore As HtmlSelect = Me.__BuildControlselStore()
            __parser.AddParsedSubObject(ctlselStore)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                        <td style=""padding-right: 2%;"">" & vbCrLf & "                            "))
            Dim ctlImgPendingSearch As ImageButton = Me.__BuildControlImgPendingSearch()
            __parser.AddParsedSubObject(ctlImgPendingSearch)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27678, 397, True))
            Dim ctlbtnPrint As HtmlInputButton = Me.__BuildControlbtnPrint()
            __parser.AddParsedSubObject(ctlbtnPrint)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Dim ctlviewList As HtmlInputButton = Me.__BuildControlviewList()
            __parser.AddParsedSubObject(ctlviewList)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Dim ctlimgbtn_excel As Button = Me.__BuildControlimgbtn_excel()
            __parser.AddParsedSubObject(ctlimgbtn_excel)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Dim ctlbtnWord As Button = Me.__BuildControlbtnWord()
            __parser.AddParsedSubObject(ctlbtnWord)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Dim ctlbtnCancel As Button = Me.__BuildControlbtnCancel()
            __parser.AddParsedSubObject(ctlbtnCancel)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <input name=""CloseButton"" type=""button"" class=""NewButton"" id=""CloseButton"" value="" Close""" & vbCrLf & "                style=""height: 30px; width: 100px; display: none;"" />" & vbCrLf & "            "))
            Dim ctlMsgButton As Button = Me.__BuildControlMsgButton()
            __parser.AddParsedSubObject(ctlMsgButton)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Dim ctlhidden_button As Button = Me.__BuildControlhidden_button()
            __parser.AddParsedSubObject(ctlhidden_button)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Dim ctlbtnFill As Button = Me.__BuildControlbtnFill()
            __parser.AddParsedSubObject(ctlbtnFill)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Dim ctlhdnSerial As HtmlInputHidden = Me.__BuildControlhdnSerial()
            __parser.AddParsedSubObject(ctlhdnSerial)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Dim ctlhdntype As HtmlInputHidden = Me.__BuildControlhdntype()
            __parser.AddParsedSubObject(ctlhdntype)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
            Dim ctlhdn_value As HtmlInputHidden = Me.__BuildControlhdn_value()
            __parser.AddParsedSubObject(ctlhdn_value)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & vbCrLf & "        <div id=""divDisplayHead"" style=""display: none;"">" & vbCrLf & "            "))
            Dim ctldivDisplay As HtmlGenericControl = Me.__BuildControldivDisplay()
            __parser.AddParsedSubObject(ctldivDisplay)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        </div>" & vbCrLf & "    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As indent_storerequisitiondetails_aspx)
            Me.InitializeCulture()
            Dim __parser As IParserAccessor = CType(__ctrl, IParserAccessor)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            Dim head As HtmlHead = Me.__BuildControlHead1()
            __parser.AddParsedSubObject(head)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            Dim form As HtmlForm = Me.__BuildControlStoreRequisition()
            __parser.AddParsedSubObject(form)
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
            Return -705238634
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
