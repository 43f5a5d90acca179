' Declares the WCF service contract through which a client proxy calls the remote SendTicket
' operation, either blocking or task-based, with both forms exchanging the same request and
' response messages.
Option Strict On
Option Explicit On


Namespace msitsupporttoollive
    
    ''' <summary>
    ''' Client endpoint configuration must name this ConfigurationName as its contract.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="msitsupporttoollive.Imsit_supporttool")>  _
    Public Interface Imsit_supporttool
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Imsit_supporttool/SendTicket", ReplyAction:="http://tempuri.org/Imsit_supporttool/SendTicketResponse")>  _
        Function SendTicket(ByVal request As SendTicketRequest) As SendTicketResponse
        
        ''' <summary>
        ''' It shares the synchronous method's Action and ReplyAction, so both map to one operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/Imsit_supporttool/SendTicket", ReplyAction:="http://tempuri.org/Imsit_supporttool/SendTicketResponse")>  _
        Function SendTicketAsync(ByVal request As SendTicketRequest) As System.Threading.Tasks.Task(Of SendTicketResponse)
    End Interface
    
End Namespace
