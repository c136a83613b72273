' Keeps a list of account ID and amount pairs in memory and saves it to, or reloads it from, an
' XML file using XmlSerializer. Load returns an empty list when the file is missing, so Add
' followed by Store works from a fresh start.
Option Strict Off
Option Explicit On 
Imports BelbeZa.Common
Public Class OfflineTransaction
    Public AccountID As Integer
    Public TransactionAmount As Decimal
End Class

Public Class OfflineTransactionList

    ''' <summary>
    ''' Tells the serializer that the untyped ArrayList holds OfflineTransaction objects, written as
    ''' repeated elements.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(GetType(OfflineTransaction))> _
    Public Items As ArrayList

    Public Sub New()
        Items = New ArrayList()
    End Sub

    Public Sub Add(ByVal accountID As Integer, ByVal transactionAmount As Decimal)
        Dim transaction As New OfflineTransaction
        transaction.AccountID = accountID
        transaction.TransactionAmount = transactionAmount
        Items.Add(transaction)
    End Sub

    Public Shared Function Load(ByVal path As String) As OfflineTransactionList
        If System.IO.File.Exists(path) Then
            Dim reader As New System.IO.StreamReader(path)
            Try

                Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(OfflineTransactionList))
                Return CType(serializer.Deserialize(reader), OfflineTransactionList)
            Finally
                ' Runs in Finally so the file is closed even when Deserialize throws on malformed
                ' XML.
                reader.Close()
            End Try
        Else
            Return New OfflineTransactionList
        End If
    End Function

    Public Sub Store(ByVal path As String)
        Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(OfflineTransactionList))
        ' This StreamWriter constructor replaces any existing file at the path instead of
        ' appending to it.
        Dim writer As New System.IO.StreamWriter(path)
        Try
            serializer.Serialize(writer, Me)
        Finally
            writer.Close()
        End Try
    End Sub
End Class
