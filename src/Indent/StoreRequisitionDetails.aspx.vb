#Region "Imports "

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.IO
Imports System.Data
Imports Microsoft.VisualBasic
Imports Cylaza.Mediware.CAS.Domain
Imports System.Web.UI.HtmlControls
Imports System.Text

#End Region
Partial Class Indent_StoreRequisitionDetails
    Inherits System.Web.UI.Page
#Region "Page Variables"

    ''' <summary>
    ''' Shared helper used for session checks, script injection, date parsing and error logging. A
    ''' new instance comes with each page object, so nothing carries over between requests.
    ''' </summary>
    Dim objGenFun As New GenFunction
    ''' <summary>
    ''' Holds the rows from the last FillRpt call and is replaced on each call. Other handlers see
    ''' data here only if FillRpt ran earlier in the same request.
    ''' </summary>
    Private _dt As New DataTable

#End Region

#Region "Events"

    ''' <summary>
    ''' These are page fields, so they start empty on every request unless something sets them
    ''' before FillRpt runs.
    ''' </summary>
    Dim strFdate As String
    Dim strTdate As String

    Dim Fdate As DateTime
    Dim Tdate As DateTime
    ''' <summary>
    ''' Session is checked before anything loads. The requisition is bound only on the first GET. On
    ''' postbacks the repeater keeps its contents unless a handler calls FillRpt again.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        objGenFun.CheckSession()

        If Not IsPostBack Then
            FillRpt()
        End If
        ' This is registered on every request, postbacks included, so the client date script runs
        ' after each round trip.
        objGenFun.RunScript(Me, "DateShow();", False)
    End Sub

    Protected Sub btnFill_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFill.Click
        FillRpt()
    End Sub

#End Region

#Region "Methods"
    ''' <summary>
    ''' Loads one requisition by the ReqNo request value and fills the header labels from the first
    ''' row. It binds all rows to the repeater and shows the export buttons only when something was
    ''' found.
    ''' </summary>
    Public Sub FillRpt()
        Try
            Dim StrReqNo As String
            ' Request() looks through the query string, form, cookies and server variables in
            ' turn, so ReqNo may arrive through a link or a posted field.
            StrReqNo = Request("ReqNo")

            If strFdate <> "" Then
                ' The text is parsed day-first into Fdate, and into Tdate below, only when the
                ' matching string is non-empty.
                objGenFun.ConvertToDate(strFdate, Fdate, "dd/MM/yyyy")
            End If
            If strTdate <> "" Then

                objGenFun.ConvertToDate(strTdate, Tdate, "dd/MM/yyyy")

            End If
            ' All rows carry the same header columns, so row zero alone feeds the labels while
            ' every row feeds the repeater.
            _dt = New IndentBLL().GetRequisitionStoreStatus(StrReqNo)
            If _dt.Rows.Count > 0 Then

                div_lblDocId.InnerText = _dt.Rows(0).Item("docno")
                div_lblsysdate.InnerText = _dt.Rows(0).Item("docdate")
                div_lblOutlet.InnerText = _dt.Rows(0).Item("outlet")
                div_lblClinic.InnerText = _dt.Rows(0).Item("FromClinic")
                div_lblClinicTo.InnerText = _dt.Rows(0).Item("ToClinic")
                div_lblReqUser.InnerText = _dt.Rows(0).Item("requested")
                div_lblStPh.InnerText = _dt.Rows(0).Item("STPH")


                ' A value of "S" marks a store request; every other value falls to the Pharmacy
                ' branch.
                If _dt.Rows(0).Item("SRC_REQTO") = "S" Then
                    divStPh.InnerText = "Store"
                    div_lblReqType.InnerText = "Store"

                Else
                    divStPh.InnerText = "Pharmacy"
                    div_lblReqType.InnerText = "Pharmacy"
                End If
                div_lblReqType.InnerText = _dt.Rows(0).Item("STPH")

                RptrStoreRequestTable.DataSource = _dt
                RptrStoreRequestTable.DataBind()
                ' The export buttons appear only when rows exist, which keeps the exports below
                ' from working on an empty repeater.
                imgbtn_excel.Visible = True
                btnWord.Visible = True

            End If
            If _dt.Rows.Count = 0 Then
                ' Binding an empty table clears rows left from an earlier load before the warning
                ' script runs.
                Dim DT As New DataTable
                RptrStoreRequestTable.DataSource = DT
                objGenFun.RunScript(Me, "ShowError('Warning','No Data Found ');", True)
                RptrStoreRequestTable.DataBind()
                imgbtn_excel.Visible = False
                btnWord.Visible = False
            End If

        Catch ex As Exception
            ' The log entry records the method name and raw URL. The user sees only a generic
            ' message, not the exception text.
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            objGenFun.RunScript(Me, "ShowError('Error','Requisition could not be loaded');", True)
        End Try
    End Sub
    ''' <summary>
    ''' Rebinds the requisition, then sends the markup held in hdn_value as a file download. The
    ''' markup is wrapped in a hospital banner, a title and footer lines for timestamp and user.
    ''' </summary>
    Protected Sub hidden_button_Click(sender As Object, e As EventArgs) Handles hidden_button.Click
        FillRpt()
        Dim DT As New DataTable
        Dim obj As New InsuranceBLL
        Dim sb As StringBuilder = New StringBuilder()
        Dim sWriter As StringWriter = New StringWriter(sb)
        Dim htmlWrite As New HtmlTextWriter(sWriter)
        Try
            Dim link As New Literal()
            ' The hidden field's text is emitted unchanged, so whatever markup the browser placed
            ' there becomes the body of the file.
            link.Text = hdn_value.Value
            link.RenderControl(htmlWrite)
            Response.AppendHeader("content-disposition", "attachment;filename=PendingPrerequestList.doc")
            DT = obj.GetHospitalDetails()
            If DT.Rows.Count > 0 Then
                ' Only the first hospital row is used for the banner. If there are no rows, the
                ' banner is omitted and the export still proceeds.
                Response.Write("<center><span style='color:Purple'><b>" & DT.Rows(0).Item("hoc_name").ToString() & "</b><br/>" & DT.Rows(0).Item("Address").ToString() & "<br />" & DT.Rows(0).Item("hoc_phone").ToString() & "</span></center><br>")

            End If
            Response.Write("<span style='color:Maroon'><b>Requisition Status</b><br /></span><br>")
            Response.Charset = ""
            Response.Cache.SetCacheability(HttpCacheability.NoCache)
            Response.ContentType = "application/vnd.ms-excel"
            Me.EnableViewState = False
            Response.Write(sWriter.ToString())
            Response.Write("<br><span style='color:Purple;'>Date and Time : " & Format(Date.Now, "MMM d yyyy dddd HH:mm:ss") & "</span>")
            Response.Write("<br><span style='color:Purple;'>Printed User : " & Session("UserName") & "</span>")
            Response.Write("<br><span style='color:Purple;'></span>")
            ' Ending the response stops the normal page render, so the client receives only what
            ' was written above.
            Response.End()
        Catch ex As Exception
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Clears anything already buffered and sends a fixed text as a Word attachment.
    ''' </summary>
    Sub Checkword()
        Response.Clear()
        Response.Buffer = True
        Response.AppendHeader("content-disposition", "attachment;filename=PendingPrerequestList.doc")
        Response.ContentEncoding = System.Text.Encoding.UTF7
        Response.ContentType = "application/vnd-word"
        Response.Output.Write("hello")
        Me.EnableViewState = True
    End Sub
    ''' <summary>
    ''' Renders the bound repeater into a string first. It then writes the banner, a title with the
    ''' session outlet name, the table markup and a footer row, served as a Word download.
    ''' </summary>
    Protected Sub btnWord_Click(sender As Object, e As EventArgs) Handles btnWord.Click

        Dim DT As New DataTable
        Dim obj As New InsuranceBLL
        Dim sb As StringBuilder = New StringBuilder()
        Dim sWriter As StringWriter = New StringWriter(sb)
        Dim htmlWrite As New HtmlTextWriter(sWriter)
        Try
            ' The repeater is rendered as it currently stands, so it holds rows only if it was
            ' bound on this or an earlier request.
            RptrStoreRequestTable.RenderControl(htmlWrite)
            Response.AppendHeader("content-disposition", "attachment;filename=RequisitionStatus.doc")
            DT = obj.GetHospitalDetails()
            If DT.Rows.Count > 0 Then
                Response.Write("<center><span style='color:Purple'><b>" & DT.Rows(0).Item("hoc_name").ToString() & "</b><br/>" & DT.Rows(0).Item("Address").ToString() & "<br />" & DT.Rows(0).Item("hoc_phone").ToString() & "</span></center><br>")

            End If
            Response.Write("<span style='color:Maroon'><b>Requisition Status</b>" & " " & " (Outlet : " & System.Web.HttpContext.Current.Session("IndentOutletName") & " )<br /></span><br>")
            Response.Charset = ""
            Response.Cache.SetCacheability(HttpCacheability.NoCache)
            Response.ContentType = "application/msword"
            Me.EnableViewState = False
            Response.Write(sWriter.ToString())
            ' The footer row is written after the table markup and spreads over ten columns
            ' through its colspans.
            Response.Write("<tr>")
            Response.Write("<td colspan='2'style='text-align: right;' >Printed User :</td>")
            Response.Write("<td colspan='3' style='text-align: Left;'>" & Session("UserName") & " </td>")
            Response.Write("<td colspan='2' style='text-align: right;'>Date Time :</td>")
            Response.Write("<td colspan='3' style='text-align: Left;'>" & Format(Date.Now, "MMM d yyyy dddd HH:mm:ss") & "</td>")
            Response.Write("</tr>")

            Response.End()
        Catch ex As Exception
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try


    End Sub
    ''' <summary>
    ''' Left empty so that RenderControl can render the repeater outside the form's own render pass
    ''' without ASP.NET raising its must-be-inside-a-form error.
    ''' </summary>
    Public Overrides Sub VerifyRenderingInServerForm(control As Control)

    End Sub
    ''' <summary>
    ''' Performs the same export as btnWord_Click, but as an Excel attachment with an empty spacer
    ''' row before the footer.
    ''' </summary>
    Protected Sub imgbtn_excel_Click(sender As Object, e As EventArgs) Handles imgbtn_excel.Click
        Dim DT As New DataTable
        Dim obj As New InsuranceBLL
        Dim sb As StringBuilder = New StringBuilder()
        Dim sWriter As StringWriter = New StringWriter(sb)
        Dim htmlWrite As New HtmlTextWriter(sWriter)
        Try

            RptrStoreRequestTable.RenderControl(htmlWrite)
            Response.AppendHeader("content-disposition", "attachment;filename=RequisitionStatus.xls")
            DT = obj.GetHospitalDetails()
            If DT.Rows.Count > 0 Then
                Response.Write("<center><span style='color:Purple'><b>" & DT.Rows(0).Item("hoc_name").ToString() & "</b><br/>" & DT.Rows(0).Item("Address").ToString() & "<br />" & DT.Rows(0).Item("hoc_phone").ToString() & "</span></center><br>")

            End If
            Response.Write("<span style='color:Maroon'><b>RequisitionStatus</b>" & " " & " (Outlet : " & System.Web.HttpContext.Current.Session("IndentOutletName") & " )<br /></span><br>")
            Response.Charset = ""
            Response.Cache.SetCacheability(HttpCacheability.NoCache)
            Response.ContentType = "application/vnd.ms-excel"
            Me.EnableViewState = False
            Response.Write(sWriter.ToString())
            Response.Write("<tr></tr>")
            Response.Write("<tr>")
            Response.Write("<td colspan='2'style='text-align: right;' >Printed User :</td>")
            Response.Write("<td colspan='3' style='text-align: Left;'>" & Session("UserName") & " </td>")
            Response.Write("<td colspan='2' style='text-align: right;'>Date Time :</td>")
            Response.Write("<td colspan='3' style='text-align: Left;'>" & Format(Date.Now, "MMM d yyyy dddd HH:mm:ss") & "</td>")
            Response.Write("</tr>")
            ' CompleteRequest tells ASP.NET to skip the remaining pipeline events, and
            ' Response.End then halts this page's processing.
            HttpContext.Current.ApplicationInstance.CompleteRequest()
            Response.End()
        Catch ex As Exception
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Clears hdn_itcode so that selection is reset, then rebinds the requisition from ReqNo.
    ''' </summary>
    Protected Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        hdn_itcode.Value = ""
        FillRpt()
    End Sub
End Class
