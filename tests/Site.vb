Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Npgsql

' A user's browser session on the started site, and the database the site reads.
Public Class Site
    Public Const Url As String = "http://127.0.0.1:8080/"
    Public Shared ReadOnly Root As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", ".."))
    Public ReadOnly Client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False}) With {.BaseAddress = New Uri(Url)}
    Public Page As String

    Public Shared Function Today(ByVal days As Integer) As String
        Return Date.Today.AddDays(days).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    End Function

    Shared ReadOnly ConnectionString As String = XDocument.Load(IO.Path.Combine(Root, "site", "web.config"))...<add>.First(Function(a) a.@name = "PharmacyStore").@connectionString

    Public Shared Sub Sql(ByVal text As String, ByVal ParamArray values() As Object)
        Using con As New NpgsqlConnection(ConnectionString), cmd As New NpgsqlCommand(text, con)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, values(i))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' Gives the store a GRN of one batch-required item line, dated days from today: its PO is grnNo + 1000, dated 3 days
    ' before, and its bill is BILL-grnNo, dated the day before.
    Public Shared Sub AddGrn(ByVal store As String, ByVal grnNo As Integer, ByVal days As Integer, ByVal item As String)
        Sql("INSERT INTO grn VALUES (@p0, @p1, current_date + @p2, @p0 + 1000, current_date + @p2 - 3, 'Supplier ' || @p0, 'BILL-' || @p0, current_date + @p2 - 1)", grnNo, store, days)
        Sql("INSERT INTO grn_item (gr_no, it_code, itc_desc, mcc_batchrqd) VALUES (@p0, @p1, @p1 || ' tablets', 'Y')", grnNo, item)
    End Sub

    Public Shared Sub ClearStore(ByVal store As String)
        Sql("DELETE FROM grn_batch WHERE grc_slno IN (SELECT grc_slno FROM grn_item JOIN grn USING (gr_no) WHERE gr_storecounter = @p0)", store)
        Sql("DELETE FROM grn_item WHERE gr_no IN (SELECT gr_no FROM grn WHERE gr_storecounter = @p0)", store)
        Sql("DELETE FROM grn WHERE gr_storecounter = @p0", store)
    End Sub

    Public Function Send(ByVal request As HttpRequestMessage) As String
        Dim response = Client.SendAsync(request).Result
        Return If(response.Headers.Location IsNot Nothing, "Location: " & response.Headers.Location.ToString(), response.Content.ReadAsStringAsync().Result)
    End Function

    ' Signs in through the sign-in stand-in as the given store and opens the GRN search page.
    Public Function Open(ByVal store As String) As String
        Send(New HttpRequestMessage(HttpMethod.Post, "Login.aspx") With {.Content = New FormUrlEncodedContent({New KeyValuePair(Of String, String)("StoreCounter", store)})})
        Page = Send(New HttpRequestMessage(HttpMethod.Get, "PharmacyStore/GRNSearch.aspx"))
        Return Page
    End Function

    ' Presses a button of the search panel as the page's UpdatePanel does: an async postback with the given fields.
    Public Function Press(ByVal button As String, ByVal grnNo As String, ByVal fromDate As String, ByVal toDate As String) As String
        Dim fields As New Dictionary(Of String, String)
        For Each m As Match In Regex.Matches(Page, "<input type=""hidden"" name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
            fields(m.Groups(1).Value) = Web.HttpUtility.HtmlDecode(m.Groups(2).Value)
        Next
        fields("ScriptManager1") = "updpnl2|" & button
        fields("__EVENTTARGET") = button
        fields("GRNsearchTxt") = grnNo
        fields("txtFdate") = fromDate
        fields("txtTDate") = toDate
        fields("__ASYNCPOST") = "true"
        Dim request As New HttpRequestMessage(HttpMethod.Post, "PharmacyStore/GRNSearch.aspx") With {.Content = New FormUrlEncodedContent(fields)}
        request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Return Send(request)
    End Function
End Class
