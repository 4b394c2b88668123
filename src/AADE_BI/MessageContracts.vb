Option Strict On
Option Explicit On

Namespace AADE_BI

    'The message wrappers that RgWsPublic2Service_Interface sends and receives: one body member
    'each, in the service's namespace.
    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Partial Public Class rgWsPublic2VersionInfoRequest

        ''' <summary>
        ''' The contract is unwrapped, so this element in the service namespace is the whole message
        ''' body and has no wrapper element around it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2Service"),
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2Service", Order:=0)>
        Public rgWsPublic2VersionInfo As rgWsPublic2VersionInfoRequestType

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Partial Public Class rgWsPublic2VersionInfoResponse

        ''' <summary>
        ''' Name maps this field to the rgWsPublic2VersionInfoResponse element on the wire, while
        ''' the field keeps its own name with the 1 suffix. Renaming the field does not change the
        ''' XML, but changing Name does.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2Service"),
         System.ServiceModel.MessageBodyMemberAttribute(Name:="rgWsPublic2VersionInfoResponse", [Namespace]:="http://rgwspublic2/RgWsPublic2Service", Order:=0)>
        Public rgWsPublic2VersionInfoResponse1 As rgWsPublic2VersionInfoResponseType

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Partial Public Class rgWsPublic2AfmMethodRequest

        ''' <summary>
        ''' The AFM request follows the same rule: this single element is the entire body, so its
        ''' Order of 0 has nothing else to be ordered against.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2Service"),
         System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2Service", Order:=0)>
        Public rgWsPublic2AfmMethod As rgWsPublic2AfmMethodRequestType

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <System.ServiceModel.MessageContractAttribute(IsWrapped:=False)>
    Partial Public Class rgWsPublic2AfmMethodResponse

        ''' <summary>
        ''' As with the version response, Name fixes the element name that incoming replies must
        ''' match, and the field name only affects code.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2Service"),
         System.ServiceModel.MessageBodyMemberAttribute(Name:="rgWsPublic2AfmMethodResponse", [Namespace]:="http://rgwspublic2/RgWsPublic2Service", Order:=0)>
        Public rgWsPublic2AfmMethodResponse1 As rgWsPublic2AfmMethodResponseType

        Public Sub New()
            MyBase.New()
        End Sub
    End Class
End Namespace
