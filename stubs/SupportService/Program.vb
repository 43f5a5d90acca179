Imports System.IO
Imports System.Threading

Module Program

    ''' <summary>Serves until ended; tickets go to the folder given, else ./tickets.</summary>
    Sub Main(args As String())
        Dim tickets As String = Path.GetFullPath(If(args.Length > 0, args(0), "tickets"))
        Dim host As ServiceModel.ServiceHost = TicketService.Open(tickets)
        Console.WriteLine("Support service stand-in at " & host.Description.Endpoints(0).Address.ToString() & ", tickets in " & tickets)
        Thread.Sleep(Timeout.Infinite)
    End Sub

End Module
