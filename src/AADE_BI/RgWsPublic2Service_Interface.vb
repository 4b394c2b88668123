' WCF service contract for a SOAP service with two operations, a version-info query and an Afm
' lookup, each taking a request message and returning a response message. Every operation is
' declared twice, synchronous and Task-returning, under one Action, so a client built on this
' contract may call either form.
Option Strict On
Option Explicit On


Namespace AADE_BI
    
    ''' <summary>
    ''' ConfigurationName is the contract name an endpoint in the application configuration must use
    ''' to bind to this interface.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2Service", ConfigurationName:="AADE_BI.RgWsPublic2Service_Interface")>  _
    Public Interface RgWsPublic2Service_Interface
        
        ''' <summary>
        ''' ReplyAction "*" accepts a reply with any action header; SupportFaults lets SOAP faults
        ''' be read through XmlSerializer.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://rgwspublic2/RgWsPublic2Service:rgWsPublic2VersionInfo", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function rgWsPublic2VersionInfo(ByVal request As rgWsPublic2VersionInfoRequest) As rgWsPublic2VersionInfoResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://rgwspublic2/RgWsPublic2Service:rgWsPublic2VersionInfo", ReplyAction:="*")>  _
        Function rgWsPublic2VersionInfoAsync(ByVal request As rgWsPublic2VersionInfoRequest) As System.Threading.Tasks.Task(Of rgWsPublic2VersionInfoResponse)
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://rgwspublic2/RgWsPublic2Service:rgWsPublic2AfmMethod", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function rgWsPublic2AfmMethod(ByVal request As rgWsPublic2AfmMethodRequest) As rgWsPublic2AfmMethodResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://rgwspublic2/RgWsPublic2Service:rgWsPublic2AfmMethod", ReplyAction:="*")>  _
        Function rgWsPublic2AfmMethodAsync(ByVal request As rgWsPublic2AfmMethodRequest) As System.Threading.Tasks.Task(Of rgWsPublic2AfmMethodResponse)
    End Interface
    
End Namespace
