' Stand-in for the support company's ticket web service, which can't be had here. It hosts the
' program's own contract (Imsit_supporttool, basicHttpBinding) at the address of the client endpoint
' in App.config, and stores each ticket in a new folder of its own below a tickets folder: sender,
' subject and body in ticket.txt, and every attachment and screenshot under its file name.
Imports System.Configuration
Imports System.IO
Imports System.ServiceModel
Imports System.ServiceModel.Configuration
Imports SupportService.msitsupporttoollive

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single)>
Public Class TicketService
    Implements Imsit_supporttool

    Private ReadOnly ticketsFolder As String

    Public Sub New(ticketsFolder As String)
        Me.ticketsFolder = ticketsFolder
    End Sub

    ''' <summary>Hosts a service that stores into ticketsFolder, at the client endpoint's address.</summary>
    Public Shared Function Open(ticketsFolder As String) As ServiceHost
        Dim client As ClientSection = CType(ConfigurationManager.GetSection("system.serviceModel/client"), ClientSection)
        ' A screenshot travels as hundreds of KB of base64: allow messages of several MB.
        Dim binding As New BasicHttpBinding()
        binding.MaxReceivedMessageSize = 64 * 1024 * 1024
        binding.ReaderQuotas.MaxArrayLength = Integer.MaxValue
        binding.ReaderQuotas.MaxStringContentLength = Integer.MaxValue
        Dim host As New ServiceHost(New TicketService(ticketsFolder))
        host.AddServiceEndpoint(GetType(Imsit_supporttool), binding, client.Endpoints(0).Address)
        host.Open()
        Return host
    End Function

    Public Function SendTicket(request As SendTicketRequest) As SendTicketResponse Implements Imsit_supporttool.SendTicket
        Dim response As New SendTicketResponse()
        Try
            Dim ticket As Imsit_supporttoolTicketParameters = request.Ticket
            Dim folder As String = Path.Combine(ticketsFolder, "ticket-" & DateTime.Now.ToString("yyyyMMdd-HHmmss-fffffff"))
            Directory.CreateDirectory(folder)
            File.WriteAllText(Path.Combine(folder, "ticket.txt"),
                              "Sender: " & ticket.Sender & vbCrLf & "Subject: " & ticket.Subject & vbCrLf & vbCrLf & ticket.Body)
            For Each attachment As Imsit_supporttoolFileTransferRequest In ticket.Files.Concat(ticket.Snapshots)
                ' The sender's full path, Windows or not: keep the name only.
                Dim name As String = attachment.FileName.Split("\"c, "/"c).Last()
                File.WriteAllBytes(Path.Combine(folder, name), attachment.Content)
            Next
            Console.WriteLine("Ticket stored in " & folder)
            response.SendTicketResult = "OK"
        Catch ex As Exception
            response.SendTicketResult = ex.Message
        End Try
        Return response
    End Function

    Public Function SendTicketAsync(request As SendTicketRequest) As Task(Of SendTicketResponse) Implements Imsit_supporttool.SendTicketAsync
        Return Task.FromResult(SendTicket(request))
    End Function

End Class
