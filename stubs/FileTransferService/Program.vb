' Stand-in for the transfer web service: starts it on 127.0.0.1 with the port and store folder given.

Module Program

    Sub Main(ByVal args() As String)
        Dim service As New TransferService(CInt(args(0)), args(1))
        service.Start()
        Console.WriteLine("Transfer service stand-in at http://127.0.0.1:" & args(0) & "/FileTransferMgmtWS.asmx, store " & args(1) & "; Ctrl+C stops it.")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
