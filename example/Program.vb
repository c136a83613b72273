''' <summary>
''' Shows the Stock Detail Comparison dialog for the tickers named on the command line.
''' </summary>
Module Program
    <STAThread>
    Sub Main(ByVal args As String())
        Dim popup As New Popup_TickerDetail(New ArrayList(args))
        ' The dialog has already shown its error when it sets Abort while it is created.
        If popup.DialogResult = DialogResult.Abort Then
            Console.WriteLine("Abort")
            Return
        End If
        Console.WriteLine(popup.ShowDialog().ToString())
    End Sub
End Module
