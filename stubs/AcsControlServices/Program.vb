' Starts the stand-in access-control service: AcsControlServices.exe [port], 8085 by default.
Imports System.IO
Imports System.Threading

''' <summary>
''' Runs the server on port 8085 or the first argument, with data.xml and update beside the
''' executable, then waits forever.
''' </summary>
Module Program
    Sub Main(ByVal args As String())
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        Dim server As New AcsServer(If(args.Length > 0, CInt(args(0)), 8085), Path.Combine(folder, "data.xml"), Path.Combine(folder, "update"))
        server.Start()
        Console.WriteLine("AcsControlServices: " & server.BaseUrl & "WebService.asmx")
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module
