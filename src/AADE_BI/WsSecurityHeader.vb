Imports System.ServiceModel.Channels
Imports System.Xml

'The WS-Security UsernameToken header that signs each call to the AADE service with the special
'access codes of the settings.
Public Class WsSecurityHeader
    Inherits MessageHeader

    ''' <summary>
    ''' These values are read only when the header is written, so they must be set before the call
    ''' goes out. Each one ends up as plain element text.
    ''' </summary>
    Public Username As String
    Public Password As String

    Private Const WsseNamespace As String = "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-wssecurity-secext-1.0.xsd"

    Public Overrides ReadOnly Property Name As String
        Get
            Return "Security"
        End Get
    End Property

    Public Overrides ReadOnly Property [Namespace] As String
        Get
            Return WsseNamespace
        End Get
    End Property

    Protected Overrides Sub OnWriteStartHeader(writer As XmlDictionaryWriter, messageVersion As MessageVersion)
        ' The wsse prefix is given here so that the header comes out as wsse:Security. The
        ' Security element is closed after OnWriteHeaderContents returns.
        writer.WriteStartElement("wsse", Name, [Namespace])
    End Sub

    Protected Overrides Sub OnWriteHeaderContents(writer As XmlDictionaryWriter, messageVersion As MessageVersion)
        writer.WriteStartElement("wsse", "UsernameToken", WsseNamespace)
        writer.WriteElementString("wsse", "Username", WsseNamespace, Username)
        writer.WriteStartElement("wsse", "Password", WsseNamespace)
        ' The PasswordText type sends the password as it is. No nonce or timestamp is written.
        writer.WriteAttributeString("Type", "http://docs.oasis-open.org/wss/2004/01/oasis-200401-wss-username-token-profile-1.0#PasswordText")
        writer.WriteString(Password)
        ' The first close ends Password and the next ends UsernameToken, so these two calls must
        ' stay in this order.
        writer.WriteEndElement()
        writer.WriteEndElement()
    End Sub
End Class
