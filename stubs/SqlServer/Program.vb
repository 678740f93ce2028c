' Starts the SQL Server stand-in: SqlServer.exe <port> <data folder> <user> <password>
Module Program

    Sub Main(ByVal args As String())
        Dim servidor As New Servidor(CInt(args(0)), args(1), args(2), args(3))
        servidor.Iniciar()
        Console.WriteLine("SQL Server stand-in on 127.0.0.1," & servidor.Puerto & ", databases in " & args(1))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
