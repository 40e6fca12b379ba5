Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Xunit

''' <summary>
''' Each test drives the running site over HTTP under its own store counter. It clears that store's
''' rows first, so reruns start from the same data.
''' </summary>
Public Class GRNSearchTests
    <Fact>
    Public Sub OpeningThePageListsThisStoresGrnsOfTheLastSevenDays()
        Site.ClearStore("T-OPEN")
        Site.ClearStore("T-OTHER")
        ' A GRN two days old falls inside the default last-seven-days range. The one at -20 days
        ' and the other store's GRN must both be left out.
        Site.AddGrn("T-OPEN", 900101, -2, "PARA500")
        Site.AddGrn("T-OPEN", 900102, -20, "AMOX250")
        Site.AddGrn("T-OTHER", 900103, -1, "IBU400")
        Dim page = New Site().Open("T-OPEN")
        Assert.Contains("value=""" & Site.Today(-7) & """", page)
        Assert.Contains("value=""" & Site.Today(0) & """", page)
        ' The GRN number cell carries a hidden hidgrnNo field, and the next cell holds the GRN
        ' date.
        Assert.Matches("900101\s*<input[^>]*hidgrnNo[^>]*>\s*</td>\s*<td >\s*" & Site.Today(-2), page)
        ' 901101 is the PO number, 900101 + 1000. The PO is dated -5, three days before the GRN at
        ' -2, and the bill -3, the day before.
        For Each column In {"901101", "Supplier 900101", "PARA500 tablets", "BILL-900101", Site.Today(-5), Site.Today(-3)}
            Assert.Contains(column, page)
        Next
        Assert.DoesNotContain("900102", page)
        Assert.DoesNotContain("900103", page)
    End Sub

    <Fact>
    Public Sub SearchByGrnNumberListsOnlyThatGrn()
        Site.ClearStore("T-GRNNO")
        Site.AddGrn("T-GRNNO", 900201, -1, "PARA500")
        Site.AddGrn("T-GRNNO", 900202, -1, "AMOX250")
        Dim user As New Site()
        user.Open("T-GRNNO")
        ' Press posts asynchronously, so the reply is an UpdatePanel delta rather than a whole
        ' page.
        Dim delta = user.Press("GRNsearchBtn", "900202", Site.Today(-7), Site.Today(0))
        Assert.Contains("|updatePanel|UpdatePanel1|", delta)
        Assert.Contains("AMOX250 tablets", delta)
        Assert.DoesNotContain("900201", delta)
    End Sub

    <Fact>
    Public Sub SearchByDateRangeListsTheGrnsOfThatRange()
        Site.ClearStore("T-DATES")
        Site.AddGrn("T-DATES", 900301, -1, "PARA500")
        Site.AddGrn("T-DATES", 900302, -30, "AMOX250")
        Dim user As New Site()
        user.Open("T-DATES")
        ' The inclusive range -31 to -29 holds only the GRN at -30.
        Dim delta = user.Press("GRNsearchBtn", "", Site.Today(-31), Site.Today(-29))
        Assert.Contains("900302", delta)
        Assert.DoesNotContain("900301", delta)
    End Sub

    <Fact>
    Public Sub ClearResetsTheFieldsAndListsAgain()
        Site.ClearStore("T-CLEAR")
        Site.AddGrn("T-CLEAR", 900401, -1, "PARA500")
        Dim user As New Site()
        user.Open("T-CLEAR")
        ' Stale field values are posted on purpose: Clear must discard them, restore the default
        ' dates and list again.
        Dim delta = user.Press("btnClear", "123", Site.Today(-60), Site.Today(-50))
        Assert.Matches("id=""GRNsearchTxt""[^>]*value=""""", delta)
        Assert.Contains("value=""" & Site.Today(-7) & """", delta)
        Assert.Contains("value=""" & Site.Today(0) & """", delta)
        Assert.Contains("900401", delta)
        Assert.Contains("$('#GRNsearchTxt').focus();", delta)
    End Sub

    <Fact>
    Public Sub NoRowsWarnsAndABadDateIsLogged()
        Site.ClearStore("T-NONE")
        Dim user As New Site()
        Dim page = user.Open("T-NONE")
        ' The misspelt text is exactly what the page emits, so the assert matches it letter for
        ' letter.
        Assert.Contains("ShowError('Warning','No dat found');", page)
        Assert.Contains("$('#GRNSearchResultdiv').hide();", page)
        Dim log = IO.Path.Combine(Site.Root, "site", "App_Data", "GRNSearch.log")
        Dim before = If(IO.File.Exists(log), IO.File.ReadAllText(log).Length, 0)
        ' The log is shared across runs, so only the text written after this test began is
        ' checked.
        user.Press("GRNsearchBtn", "", "31/02/2026", Site.Today(0))
        Assert.Contains("Invalid From Date", IO.File.ReadAllText(log).Substring(before))
    End Sub

    <Fact>
    Public Sub WithoutSignInThePageSendsTheUserToSignIn()
        ' Redirects are not followed, so Send returns the Location header as text.
        Dim answer = New Site().Send(New HttpRequestMessage(HttpMethod.Get, "PharmacyStore/GRNSearch.aspx"))
        Assert.Matches("^Location: .*/Login\.aspx$", answer)
    End Sub

    <Fact>
    Public Sub ClickingALineShowsItsBatches()
        Site.ClearStore("T-DETAIL")
        Site.AddGrn("T-DETAIL", 900501, -1, "PARA500")
        Site.AddGrn("T-DETAIL", 900502, -1, "COTTON")
        Site.AddGrn("T-DETAIL", 900503, -1, "GAUZE")
        Site.Sql("UPDATE grn_item SET mcc_batchrqd = 'N' WHERE gr_no = 900502")
        ' Batch rows go to 900501 and 900502 only, which leaves GAUZE with none.
        Site.Sql("INSERT INTO grn_batch SELECT grc_slno, 'B-' || gr_no, DATE '2028-01-31', 10, 2, 2.5, 1.2, 0.5, 3 FROM grn_item WHERE gr_no IN (900501, 900502)")
        Dim user As New Site()
        Dim page = user.Open("T-DETAIL")
        Dim details = Function(item As String, sender As Site)
                          ' Takes the hidgrcSlno value of the line whose next input carries the
                          ' item code.
                          Dim slno = Regex.Match(page, "hidgrcSlno[^>]*value=""(\d+)""\s*/>\s*<input[^>]*value=""" & item & """").Groups(1).Value
                          Dim request As New HttpRequestMessage(HttpMethod.Post, "PharmacyStore/GRNSearch.aspx/GetTemGrnDetl") With {
                              .Content = New StringContent("{""grcSlno"":""" & slno & """,""itCode"":""" & item & """}", Text.Encoding.UTF8, "application/json")}
                          Return Regex.Unescape(sender.Send(request))
                      End Function
        Dim batchRequired = details("PARA500", user)
        Assert.Contains(">B-900501</td>", batchRequired)
        Assert.Contains(">31/01/2028</td>", batchRequired)
        Assert.Contains(">25.70</td>", batchRequired)
        Dim noBatch = details("COTTON", user)
        Assert.DoesNotContain("B-900502", noBatch)
        ' COTTON is not batch-required, so its amount shows but its batch number does not.
        Assert.Contains(">25.70</td>", noBatch)
        Assert.Contains("No Data Found", details("GAUZE", user))
        ' A fresh client with no signed-in session must not receive another session's batch data.
        Assert.DoesNotContain("B-900501", details("PARA500", New Site()))
    End Sub
End Class
