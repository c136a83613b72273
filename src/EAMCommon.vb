''' <summary>
''' Builds the DataGrid styles that the screens share.
''' </summary>
Public Class EAMCommon

    ''' <summary>
    ''' How a text box column shows its value; eString shows it as plain text.
    ''' </summary>
    Public Enum tbStyle
        eString
    End Enum

    ''' <summary>
    ''' The mapping name must equal the bound table's name or the style is not applied.
    ''' </summary>
    Public Shared Function GetTableGridStyle(ByVal MappingName As String, ByVal AllowSorting As Boolean, ByVal RowHeadersVisible As Boolean, ByVal AlternatingBackColor As Color) As DataGridTableStyle
        Dim dgStyle As New DataGridTableStyle
        dgStyle.MappingName = MappingName
        dgStyle.AllowSorting = AllowSorting
        dgStyle.RowHeadersVisible = RowHeadersVisible
        dgStyle.AlternatingBackColor = AlternatingBackColor
        Return dgStyle
    End Function

    ''' <summary>
    ''' The mapping name must equal the bound column's name or the column is not shown.
    ''' </summary>
    Public Shared Function GetTextBoxStyle(ByVal MappingName As String, ByVal HeaderText As String, ByVal Width As Integer, ByVal Style As tbStyle, ByVal IsReadOnly As Boolean) As DataGridTextBoxColumn
        Dim tbColumn As New DataGridTextBoxColumn
        tbColumn.MappingName = MappingName
        tbColumn.HeaderText = HeaderText
        tbColumn.Width = Width
        tbColumn.ReadOnly = IsReadOnly
        Return tbColumn
    End Function
End Class
