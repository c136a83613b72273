Namespace Global.BelbeZa.BLL

    ''' <summary>
    ''' Reads the fundamentals of a ticker from Fundamentals.xml beside the assembly (its CodeBase,
    ''' which stays the original folder when the host shadow-copies it).
    ''' </summary>
    Public Class Ticker

        ''' <summary>
        ''' A table holding the ticker's row; an unknown ticker gives an empty table.
        ''' </summary>
        Public Function GetFundamentalsRaw(ByVal TickerSymbol As String) As DataTable
            Dim ds As New DataSet
            ds.ReadXml(System.IO.Path.Combine(System.IO.Path.GetDirectoryName(New Uri(GetType(Ticker).Assembly.CodeBase).LocalPath), "Fundamentals.xml"))
            Dim dtAll As DataTable = ds.Tables("Ticker")
            Dim dt As DataTable = dtAll.Clone()
            For Each dr As DataRow In dtAll.Rows
                If CStr(dr("Symbol")) = TickerSymbol Then
                    dt.ImportRow(dr)
                End If
            Next
            Return dt
        End Function
    End Class
End Namespace
