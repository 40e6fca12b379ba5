Partial Public Class PharmacyStore_GRNSearch
    Inherits System.Web.UI.Page
    Dim objGenFun As New GenFunction
    Dim _genFun As New GenFunction
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' CheckSession runs before the Try block, so anything it throws is not logged by this
        ' handler.
        objGenFun.CheckSession()
        Try
            If Not IsPostBack Then
                ' The default range runs from seven days before today to today. It is written as
                ' dd/MM/yyyy with the invariant culture so that loadful can parse it back with the
                ' same pattern, whatever culture the server uses.
                txtFdate.Value = Date.Now.AddDays(-7).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                txtTDate.Value = Date.Now.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                ' The first page load lists goods receipts for the default range with no GRN
                ' number filter.
                loadful()
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    Protected Sub GRNsearchBtn_ServerClick(sender As Object, e As EventArgs) Handles GRNsearchBtn.ServerClick
        Try
            ' A box holding only spaces counts as empty and gives the unfiltered search. Otherwise
            ' the untrimmed text is passed on as typed.
            If Trim(GRNsearchTxt.Value).Length > 0 Then
                Call loadful(GRNsearchTxt.Value)
            Else
                loadful()
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Parses both date boxes, fetches the rows for the session's store counter, the range and the
    ''' optional GRN number, then binds them to the repeater. When there are no rows or anything
    ''' fails, it clears the repeater, shows a client-side message and hides the result div.
    ''' </summary>
    Sub loadful(Optional ByVal GrnNo As String = "")
        Dim Fromdate As Date
        Dim Todate As Date
        Try
            Dim _dt As DataTable
            Dim _GRNsearchBLL As Cylaza.Mediware.CAS.Domain.GRNSearchBLL
            _GRNsearchBLL = New Cylaza.Mediware.CAS.Domain.GRNSearchBLL

            ' A failed parse throws, and the Catch below turns it into an on-screen error. An
            ' unparseable date therefore never reaches the query.
            If _genFun.ConvertToDate(txtFdate.Value.Trim(), Fromdate, "dd/MM/yyyy") = False Then
                Throw New Exception("Invalid From Date")
            End If
            If _genFun.ConvertToDate(txtTDate.Value.Trim(), Todate, "dd/MM/yyyy") = False Then
                Throw New Exception("Invalid To Date")
            End If
            ' The store is taken from the session value StoreCounter. An empty GrnNo is passed on
            ' unchanged when no number was entered.
            _dt = _GRNsearchBLL.GRNwiseSearch(CStr(Session("StoreCounter")), Fromdate, Todate, GrnNo)
            If _dt.Rows.Count > 0 Then
                rptGRNWiseSearch.DataSource = _dt
                rptGRNWiseSearch.DataBind()
                ' The onL() client script is registered only when at least one row was bound.
                objGenFun.RunScript(Page, "onL();", True)
            Else
                ' Binding Nothing clears rows left over from an earlier postback.
                rptGRNWiseSearch.DataSource = Nothing
                rptGRNWiseSearch.DataBind()
                _genFun.RunScript(Page, "ShowError('Warning','No dat found');", True)
                _genFun.RunScript(Page, "$('#GRNSearchResultdiv').hide();", False) ' to hide grn data div if grn is deleted 
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            rptGRNWiseSearch.DataSource = Nothing
            rptGRNWiseSearch.DataBind()
            ' The message is JavaScript-encoded so that quotes or line breaks in it cannot end the
            ' single-quoted script string early.
            _genFun.RunScript(Page, "ShowError('Error','" + Web.HttpUtility.JavaScriptStringEncode(ex.Message) + "');", True)
            _genFun.RunScript(Page, "$('#GRNSearchResultdiv').hide();", False)
        End Try
    End Sub
    Protected Sub btnClear_ServerClick(sender As Object, e As EventArgs) Handles btnClear.ServerClick
        ' Resets the filters to the same defaults as the first page load, then reruns the
        ' unfiltered search.
        GRNsearchTxt.Value = ""
        txtFdate.Value = Date.Now.AddDays(-7).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        txtTDate.Value = Date.Now.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
        objGenFun.RunScript(Page, " $('#GRNsearchTxt').focus();", True)
        loadful()

    End Sub
    ''' <summary>
    ''' A page method callable from client script. Session is enabled so that CheckSession can run.
    ''' It is Shared, so it has no page instance and builds its own GenFunction and GRNSearchBLL. It
    ''' returns an HTML table fragment of batch lines for one receipt and item.
    ''' </summary>
    <System.Web.Services.WebMethod(EnableSession:=True)> _
    Public Shared Function GetTemGrnDetl(grcSlno As String, itCode As String) As String
        Dim sb As New System.Text.StringBuilder()
        Dim dt As DataTable
        Dim dr As DataRow
        Dim value As Double
        Dim decDigits As Integer = 2
        Dim _GRNsearchBLL As New Cylaza.Mediware.CAS.Domain.GRNSearchBLL
        Call New GenFunction().CheckSession()
        dt = _GRNsearchBLL.GetTemGrnDetails(grcSlno, itCode)

        If Not IsNothing(dt) Then

            sb.AppendLine("<table Class='CommonTable' style='width:100%; border-spacing:0px'>")
            sb.AppendLine("<thead>")
            sb.AppendLine("<th style='width:12.5%; text-align:left;'>Batch No</th>")
            sb.AppendLine("<th style='width:12.5%; text-align:left;'>Exp Date</th>")
            sb.AppendLine("<th style='width:12.5%; text-align:right;'>Qty</th>")
            sb.AppendLine("<th style='width:12.5%; text-align:right;'>Free Qty</th>")
            sb.AppendLine("<th style='width:12.5%; text-align:right;'>Rate</th>")
            sb.AppendLine("<th style='width:12.5%; text-align:right;'>Tax Amt</th>")
            sb.AppendLine("<th style='width:12.5%; text-align:right;'>Value</th>")
            sb.AppendLine("<th style='width:12.5%; text-align:right;'>MRP</th>")
            sb.AppendLine("</thead>")
            If dt.Rows.Count > 0 Then
                For Each dr In dt.Rows
                    ' The line value is quantity times rate plus tax minus discount. For example,
                    ' quantity 10, rate 5, tax 3 and discount 2 give 10*5+3-2 = 51.
                    value = ((dr("GRN_QTY") * dr("GRN_RATE")) + dr("GRN_TAXAMT") - dr("GRN_DISAMT"))
                    sb.AppendLine("<tr>")
                    ' Batch number and expiry are shown only when MCC_BATCHRQD, trimmed, is
                    ' exactly "Y". Otherwise two empty cells keep the row at eight columns.
                    If dr("MCC_BATCHRQD").ToString.Trim = "Y" Then
                        ' Field text is converted to a string and HTML-encoded, so it renders as
                        ' text and not as markup.
                        sb.AppendLine("<td style='text-align:left; width:12.5%; text-align:left;'>" & System.Web.HttpUtility.HtmlEncode("" & dr("ITC_BATCHNO")) & "</td>")
                        sb.AppendLine("<td style='text-align:left; width:12.5%; text-align:left;'>" & System.Web.HttpUtility.HtmlEncode("" & dr("ITD_EXPDATE")) & "</td>")
                    Else
                        sb.AppendLine("<td style='width:12.5%;'></td>")
                        sb.AppendLine("<td style='width:12.5%;'></td>")
                    End If
                    ' Quantities use two decimals with the leading-zero, parentheses and grouping
                    ' options all off. For example, 0.5 becomes ".50" and 1234.5 becomes
                    ' "1234.50".
                    sb.AppendLine("<td style='width:12.5%; text-align:right;'>" + FormatNumber(dr("GRN_QTY"), decDigits, TriState.False, TriState.False, TriState.False) + "</td>")
                    sb.AppendLine("<td style='width:12.5%; text-align:right;'>" + FormatNumber(dr("GRN_FREE"), decDigits, TriState.False, TriState.False, TriState.False) + "</td>")
                    ' Rate, tax and MRP keep two decimals but take the other formatting options
                    ' from the regional settings.
                    sb.AppendLine("<td style='width:12.5%; text-align:right;'>" + FormatNumber(dr("GRN_RATE"), decDigits, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + "</td>")
                    sb.AppendLine("<td style='width:12.5%; text-align:right;'>" + FormatNumber(dr("GRN_TAXAMT"), decDigits, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + "</td>")
                    ' With -1 digits, the computed value is shown with the regional default number
                    ' of decimals.
                    sb.AppendLine("<td style='width:12.5%; text-align:right;'>" + FormatNumber(value, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + "</td>")
                    sb.AppendLine("<td style='width:12.5%; text-align:right;'>" + FormatNumber(dr("ITN_MRP"), decDigits, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + "</td>")
                    sb.AppendLine("</tr>")
                Next
                sb.AppendLine("</tbody>")
            Else
                ' A result with no rows still returns the header followed by one "No Data Found"
                ' row.
                sb.AppendLine("<tr id='spnError'><td ><b> No Data Found </b></td></tr>")
            End If
            sb.AppendLine("</table>")
        End If
        ' When the query returns Nothing, no table is built and an empty string is returned.
        Return sb.ToString()

    End Function

End Class
