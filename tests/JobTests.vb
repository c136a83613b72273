''' <summary>
''' Checks three paths: the comparison dialog fills its values and legend grids from the given
''' tickers and closes with OK, the ticker lookup returns a single row or none, and an offline
''' transaction list comes back unchanged from a store and load through a temporary file.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub DialogComparesTickersInOrderAndClosesWithOK()
        Dim popup As New Popup_TickerDetail(New ArrayList({"ACME", "NOVA"}))
        Dim dtValues As DataTable = CType(CType(popup.Controls("dgValues"), DataGrid).DataSource, DataTable)
        ' The first column holds the row labels, then there is one column per ticker in argument
        ' order.
        Assert.Equal({"Fundamentals", "ACME", "NOVA"}, dtValues.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToArray())
        Assert.Equal(8, dtValues.Rows.Count)
        Assert.Equal("$640M", dtValues.Rows(0)("ACME"))
        Assert.Equal("21%", dtValues.Rows(7)("NOVA"))
        Assert.Equal(8, CType(CType(popup.Controls("dgLegend"), DataGrid).DataSource, DataTable).Rows.Count)
        Assert.NotEqual(DialogResult.Abort, popup.DialogResult)
        ' The form must be shown first, because PerformClick raises Click only on a button that
        ' can be selected.
        popup.Show()
        CType(popup.Controls("btnClose"), Button).PerformClick()
        Assert.Equal(DialogResult.OK, popup.DialogResult)
    End Sub

    <Fact>
    Public Sub FundamentalsLookupGivesTheTickersRowOrNone()
        Dim dt As DataTable = New Ticker().GetFundamentalsRaw("NOVA")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("Nova Biotech Corp.", dt.Rows(0)("Company"))
        Assert.Equal(0, New Ticker().GetFundamentalsRaw("ZZZZ").Rows.Count)
    End Sub

    <Fact>
    Public Sub OfflineTransactionsStoreAndLoadBack()
        Dim path As String = System.IO.Path.GetTempFileName()
        Dim list As New OfflineTransactionList
        list.Add(7, 12.5D)
        list.Add(9, -3D)
        list.Store(path)
        Dim loaded As OfflineTransactionList = OfflineTransactionList.Load(path)
        System.IO.File.Delete(path)
        Assert.Equal({7, 9}, loaded.Items.Cast(Of OfflineTransaction).Select(Function(t) t.AccountID).ToArray())
        Assert.Equal({12.5D, -3D}, loaded.Items.Cast(Of OfflineTransaction).Select(Function(t) t.TransactionAmount).ToArray())
        ' The file was deleted above, so loading a missing path must give an empty list and not
        ' throw.
        Assert.Empty(OfflineTransactionList.Load(path).Items)
    End Sub
End Class
