Imports Npgsql

Namespace Cylaza.Mediware.CAS.Domain
    Public Class GRNSearchBLL
        ''' <summary>
        ''' Returns one row per item line of the store's GRNs dated within the range, with both ends
        ''' included and dates as DD/MM/YYYY text. An empty grnNo applies no number filter. NULLIF
        ''' turns '' into NULL before the cast, so the cast cannot fail on an empty string even if
        ''' PostgreSQL evaluates both sides of the OR.
        ''' </summary>
        Public Function GRNwiseSearch(ByVal storeCounter As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal grnNo As String) As DataTable
            Return Fill("SELECT g.gr_no AS ""GR_NO"", to_char(g.grd_date, 'DD/MM/YYYY') AS ""GRD_DATE"", g.pu_no AS ""PU_NO"", to_char(g.pud_date, 'DD/MM/YYYY') AS ""PUD_DATE"", " &
                        "g.suc_name AS ""SUC_NAME"", i.itc_desc AS ""ITC_DESC"", g.puc_billno AS ""PUC_BILLNO"", to_char(g.pud_billdate, 'DD/MM/YYYY') AS ""PUD_BILLDATE"", i.grc_slno AS ""GRC_SLNO"", i.it_code AS ""IT_CODE"" " &
                        "FROM grn g JOIN grn_item i ON i.gr_no = g.gr_no " &
                        "WHERE g.gr_storecounter = @store AND g.grd_date BETWEEN @fromdate AND @todate AND (@grnno = '' OR g.gr_no = CAST(NULLIF(@grnno, '') AS integer)) " &
                        "ORDER BY g.gr_no, i.grc_slno",
                        New NpgsqlParameter("store", storeCounter), New NpgsqlParameter("fromdate", fromDate), New NpgsqlParameter("todate", toDate), New NpgsqlParameter("grnno", grnNo))
        End Function

        ''' <summary>
        ''' Returns the batch rows of one GRN item line, ordered by batch number. grcSlno must be
        ''' integer text or CInt throws. The inner join gives an empty table for a line that has no
        ''' batches.
        ''' </summary>
        Public Function GetTemGrnDetails(ByVal grcSlno As String, ByVal itCode As String) As DataTable
            Return Fill("SELECT b.grn_qty AS ""GRN_QTY"", b.grn_free AS ""GRN_FREE"", b.grn_rate AS ""GRN_RATE"", b.grn_taxamt AS ""GRN_TAXAMT"", b.grn_disamt AS ""GRN_DISAMT"", i.mcc_batchrqd AS ""MCC_BATCHRQD"", " &
                        "b.itc_batchno AS ""ITC_BATCHNO"", to_char(b.itd_expdate, 'DD/MM/YYYY') AS ""ITD_EXPDATE"", b.itn_mrp AS ""ITN_MRP"" " &
                        "FROM grn_item i JOIN grn_batch b ON b.grc_slno = i.grc_slno " &
                        "WHERE i.grc_slno = @grcslno AND i.it_code = @itcode ORDER BY b.itc_batchno",
                        New NpgsqlParameter("grcslno", CInt(grcSlno)), New NpgsqlParameter("itcode", itCode))
        End Function

        Private Function Fill(ByVal sql As String, ByVal ParamArray parameters() As NpgsqlParameter) As DataTable
            Dim dt As New DataTable
            ' A new connection comes from the "PharmacyStore" connection string on every call. The
            ' adapter opens and closes it, and Using disposes both.
            Using con As New NpgsqlConnection(Web.Configuration.WebConfigurationManager.ConnectionStrings("PharmacyStore").ConnectionString), adapter As New NpgsqlDataAdapter(sql, con)
                adapter.SelectCommand.Parameters.AddRange(parameters)
                adapter.Fill(dt)
            End Using
            Return dt
        End Function
    End Class
End Namespace
