Option Strict On
Option Explicit On


Namespace msitsupporttoollive

    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class Imsit_supporttoolTicketParameters

        ''' <summary>
        ''' TicketService writes this value as the "Sender: " line of ticket.txt, and the submit
        ''' test expects the e-mail address entered in the form to arrive here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Sender As String

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Subject As String

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Body As String

        ''' <summary>
        ''' The service enumerates Files and then Snapshots as one sequence, so both lists must be
        ''' set, even when empty, for a ticket to be stored.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Files As System.Collections.Generic.List(Of Imsit_supporttoolFileTransferRequest)

        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Snapshots As System.Collections.Generic.List(Of Imsit_supporttoolFileTransferRequest)
    End Class

    <System.Runtime.Serialization.DataContractAttribute(Namespace:="http://tempuri.org/")>  _
    Partial Public Class Imsit_supporttoolFileTransferRequest

        ''' <summary>
        ''' This may be a full Windows or Unix path. The service keeps only the part after the last
        ''' separator, so two items with the same name overwrite each other in one ticket folder.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FileName As String

        ''' <summary>
        ''' The service writes these bytes unchanged; the submit test checks the round trip with the
        ''' bytes 1, 2, 3, 200.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Content As Byte()
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="SendTicket", WrapperNamespace:="http://tempuri.org/", IsWrapped:=True)>  _
    Partial Public Class SendTicketRequest

        ''' <summary>
        ''' This is the only body part, carried inside the SendTicket wrapper element.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public Ticket As Imsit_supporttoolTicketParameters
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="SendTicketResponse", WrapperNamespace:="http://tempuri.org/", IsWrapped:=True)>  _
    Partial Public Class SendTicketResponse

        ''' <summary>
        ''' The service returns "OK" on success and the exception message otherwise, so a storage
        ''' failure arrives as an ordinary reply rather than a fault.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Namespace:="http://tempuri.org/", Order:=0)>  _
        Public SendTicketResult As String
    End Class

    ''' <summary>
    ''' Takes its endpoint from the client section of the config file.
    ''' </summary>
    Partial Public Class Imsit_supporttoolClient
        Inherits System.ServiceModel.ClientBase(Of Imsit_supporttool)
        Implements Imsit_supporttool

        ''' <summary>
        ''' TicketService.Open reads the address of the first client endpoint from the same config
        ''' section, so the client and the service meet there.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' This call blocks until the reply arrives and throws if the service can't be reached.
        ''' </summary>
        Public Function SendTicket(ByVal request As SendTicketRequest) As SendTicketResponse Implements Imsit_supporttool.SendTicket
            Return MyBase.Channel.SendTicket(request)
        End Function

        Public Function SendTicketAsync(ByVal request As SendTicketRequest) As System.Threading.Tasks.Task(Of SendTicketResponse) Implements Imsit_supporttool.SendTicketAsync
            Return MyBase.Channel.SendTicketAsync(request)
        End Function
    End Class

End Namespace
