' Shows a popup with two read-only grids: a fixed legend of eight stock-screening criteria, and a
' table of those same fundamentals for each requested ticker, fetched through the business-layer
' Ticker class. The constructor runs FormStartUp once the designer controls exist. FormStartUp
' binds the legend, then has GetValues build m_dtValues and extend the grid style before both are
' attached to dgValues. The Close button only sets an OK dialog result.
Imports BelbeZa.BLL

Partial Public Class Popup_TickerDetail

	Public Sub New(ByVal TickerList As ArrayList)
        ' FormStartUp must follow InitializeComponent, because it binds and styles dgLegend and
        ' dgValues, which exist only after that call.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        ' Initialize controls
        FormStartUp(TickerList)
	End Sub

    ''' <summary>
    ''' Transposed value table: one row per fundamental and one column per ticker. GetValues fills
    ''' it, starting with a label column named "Fundamentals".
    ''' </summary>
    Private m_dtValues As New DataTable("Values")
    ''' <summary>
    ''' Maps each ticker symbol to the Company field of its fetched data. Hashtable.Add throws on a
    ''' repeated ticker, which ends GetValues early.
    ''' </summary>
    Private m_htTickers As New Hashtable
    Private m_SelectedColumn As Integer = 0

    Private Sub FormStartUp(ByVal TickerList As ArrayList)
        dgLegend.DataSource = GetFundamentals()
        dgLegend.TableStyles.Add(GetLegendGridStyle())
        ' "Values" is the same string as the name given to m_dtValues, and the label column's
        ' style comes first so that it leads the ticker columns.
        Dim dgStyle As DataGridTableStyle = EAMCommon.GetTableGridStyle("Values", False, False, Color.Beige)
        dgStyle.GridColumnStyles.Add(EAMCommon.GetTextBoxStyle("Fundamentals", "Fundamentals", 110, EAMCommon.tbStyle.eString, True))
        GetValues(TickerList, dgStyle)
        ' Binding happens only after GetValues, so every ticker column and its style already
        ' exist.
        dgValues.DataSource = m_dtValues
        dgValues.TableStyles.Add(dgStyle)
    End Sub

    ''' <summary>
    ''' Builds the legend's static rows. They follow the same eight-item order that GetValues uses
    ''' for its value rows.
    ''' </summary>
    Private Function GetFundamentals() As DataTable
        Dim dtFundamentals As New DataTable("Fundamentals")
        Dim drFund As DataRow
        dtFundamentals.Columns.Add(New DataColumn("Fundamental"))
        dtFundamentals.Columns.Add(New DataColumn("Criteria"))
        dtFundamentals.Columns.Add(New DataColumn("Description"))

        drFund = dtFundamentals.NewRow
        drFund("Fundamental") = "Market Cap"
        drFund("Criteria") = "< $1B"
        drFund("Description") = "Total market capitalization less than $1 Billion"
        dtFundamentals.Rows.Add(drFund)

        drFund = dtFundamentals.NewRow
        drFund("Fundamental") = "Sales"
        drFund("Criteria") = "< $100M"
        drFund("Description") = "Gross revenue (total sales) less than $100 Million"
        dtFundamentals.Rows.Add(drFund)

        drFund = dtFundamentals.NewRow
        drFund("Fundamental") = "Price"
        drFund("Criteria") = "> $7/share"
        drFund("Description") = "Stock price greater than $7 per share"
        dtFundamentals.Rows.Add(drFund)

        drFund = dtFundamentals.NewRow
        drFund("Fundamental") = "Daily dollar volume"
        drFund("Criteria") = "> $1M per day"
        drFund("Description") = "At least $1M in shares move on an average day"
        dtFundamentals.Rows.Add(drFund)

        drFund = dtFundamentals.NewRow
        drFund("Fundamental") = "Sales growth"
        drFund("Criteria") = "> 25%"
        drFund("Description") = "Gross revenue growth of 25% trailing-twelve months (TTM)"
        dtFundamentals.Rows.Add(drFund)

        drFund = dtFundamentals.NewRow
        drFund("Fundamental") = "Earnings growth"
        drFund("Criteria") = "> 25%"
        drFund("Description") = "Earnings-per-share growth over TTM"
        dtFundamentals.Rows.Add(drFund)

        drFund = dtFundamentals.NewRow
        drFund("Fundamental") = "Profit margin"
        drFund("Criteria") = "> 7%"
        drFund("Description") = "Net profit margin at least 7%"
        dtFundamentals.Rows.Add(drFund)

        drFund = dtFundamentals.NewRow
        drFund("Fundamental") = "Insider holdings"
        drFund("Criteria") = "> 10%"
        drFund("Description") = "At least 10% of the shares should be held by insiders"
        dtFundamentals.Rows.Add(drFund)

        Return dtFundamentals

    End Function

    ''' <summary>
    ''' The three column widths add up to 470, and their names match the columns built in
    ''' GetFundamentals.
    ''' </summary>
    Private Function GetLegendGridStyle() As DataGridTableStyle
        Dim dgStyle As DataGridTableStyle
        dgStyle = EAMCommon.GetTableGridStyle("Fundamentals", False, False, Color.Beige)
        With dgStyle
            .HeaderBackColor = Color.FromArgb(224, 224, 190)
            .HeaderFont = New Font("Tahoma", 7, FontStyle.Bold)
        End With
        dgStyle.GridColumnStyles.Add(EAMCommon.GetTextBoxStyle("Fundamental", "Fundamental", 120, EAMCommon.tbStyle.eString, True))
        dgStyle.GridColumnStyles.Add(EAMCommon.GetTextBoxStyle("Criteria", "Criteria", 80, EAMCommon.tbStyle.eString, True))
        dgStyle.GridColumnStyles.Add(EAMCommon.GetTextBoxStyle("Description", "Description", 270, EAMCommon.tbStyle.eString, True))
        Return dgStyle
    End Function
    Private Sub AddValueRow(ByVal RowName As String)
        Dim dr As DataRow
        dr = m_dtValues.NewRow
        dr(0) = RowName
        m_dtValues.Rows.Add(dr)
    End Sub

    ''' <summary>
    ''' Rows are added before any ticker column, so indexes 0 to 7 below depend on the AddValueRow
    ''' order. For a list of ABC and XYZ, the table gets the columns Fundamentals, ABC and XYZ, and
    ''' Rows(2)("ABC") holds ABC's Price. An empty list leaves only the labels.
    ''' </summary>
    Private Sub GetValues(ByVal TickerList As ArrayList, ByRef dgStyle As DataGridTableStyle)
        Try
            Dim dt As DataTable
            m_dtValues.Columns.Add("Fundamentals")
            AddValueRow("Market cap")
            AddValueRow("Sales")
            AddValueRow("Price")
            AddValueRow("Daily dollar value")
            AddValueRow("Sales growth")
            AddValueRow("Earnings growth")
            AddValueRow("Profit margin")
            AddValueRow("Insider holdings")
            Dim t As New Ticker
            For Each eachTicker As String In TickerList
                ' Only the first returned row is read. An empty result throws at Rows(0), which
                ' the Catch below reports.
                dt = t.GetFundamentalsRaw(eachTicker)
                m_htTickers.Add(eachTicker, dt.Rows(0)("Company"))
                With m_dtValues
                    .Columns.Add(eachTicker)
                    .Rows(0)(eachTicker) = dt.Rows(0)("MarketCap")
                    .Rows(1)(eachTicker) = dt.Rows(0)("Sales")
                    .Rows(2)(eachTicker) = dt.Rows(0)("Price")
                    .Rows(3)(eachTicker) = dt.Rows(0)("DailyDollarVol")
                    .Rows(4)(eachTicker) = dt.Rows(0)("SalesGrowth")
                    .Rows(5)(eachTicker) = dt.Rows(0)("EPSGrowth")
                    .Rows(6)(eachTicker) = dt.Rows(0)("NetProfitMargin")
                    .Rows(7)(eachTicker) = dt.Rows(0)("InsiderShares")
                End With
                ' Each ticker gets a 100-wide column style that uses the symbol as its header.
                dgStyle.GridColumnStyles.Add(EAMCommon.GetTextBoxStyle(eachTicker, eachTicker, 100, EAMCommon.tbStyle.eString, True))
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "An error has occurred")
            Me.DialogResult = DialogResult.Abort
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' When the form is shown with ShowDialog, setting DialogResult closes it and returns OK to
        ' the caller.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
