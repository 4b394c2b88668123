' Defines XML-serializable data classes for a web service's input record, request, and version
' response, plus a WCF client that sends them. Each class keeps its values in private fields, and
' each setter stores the value and then raises PropertyChanged with the property name, so
' listeners hear about every assignment, including ones that leave the value unchanged. A caller
' fills an rg_ws_public2_input_rtType, places it in rgWsPublic2AfmMethodRequestType.INPUT_REC, and
' passes that to the client's rgWsPublic2AfmMethod. The client wraps it in a message object, sends
' it through the channel, and returns the unwrapped response body. The version call follows the
' same wrap, send and unwrap path. The XmlElement Order values fix the sequence of elements in the
' serialized XML, so they must not be renumbered.
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.ServiceModel


Namespace AADE_BI
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2")>  _
    Public Class rg_ws_public2_input_rtType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Because the element is declared with IsNullable true, a Nothing value is still written,
        ''' as an empty element marked xsi:nil, rather than being left out.
        ''' </summary>
        Private afm_called_byField As String
        
        ''' <summary>
        ''' This field follows the same nil rule as afm_called_byField and is written second, after
        ''' afm_called_by.
        ''' </summary>
        Private afm_called_forField As String
        
        ''' <summary>
        ''' The date element uses DataType date, so only the calendar day reaches the XML and any
        ''' time-of-day part is dropped.
        ''' </summary>
        Private as_on_dateField As Global.System.Nullable(Of Date)
        
        ''' <summary>
        ''' XmlSerializer reads the as_on_dateSpecified property by naming convention to decide
        ''' whether to write as_on_date at all. When it is False, the element is left out even if a
        ''' date is set.
        ''' </summary>
        Private as_on_dateFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=0)>  _
        Public Property afm_called_by() As String
            Get
                Return Me.afm_called_byField
            End Get
            Set
                Me.afm_called_byField = value
                ' The event is raised after the field is written, so handlers that read the
                ' property already see the new value.
                Me.RaisePropertyChanged("afm_called_by")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true, Order:=1)>  _
        Public Property afm_called_for() As String
            Get
                Return Me.afm_called_forField
            End Get
            Set
                Me.afm_called_forField = value
                Me.RaisePropertyChanged("afm_called_for")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="date", IsNullable:=true, Order:=2)>  _
        Public Property as_on_date() As Global.System.Nullable(Of Date)
            Get
                Return Me.as_on_dateField
            End Get
            Set
                ' This setter does not touch as_on_dateFieldSpecified. A caller that wants the
                ' date sent must also set as_on_dateSpecified to True.
                Me.as_on_dateField = value
                Me.RaisePropertyChanged("as_on_date")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property as_on_dateSpecified() As Boolean
            Get
                Return Me.as_on_dateFieldSpecified
            End Get
            Set
                ' The flag carries XmlIgnore, so it is never written as an element itself and only
                ' controls whether as_on_date is emitted.
                Me.as_on_dateFieldSpecified = value
                Me.RaisePropertyChanged("as_on_dateSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' When no handler is attached, VB's RaiseEvent does nothing, so setters work without any
        ''' subscribers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name passed in must match the property's name exactly, because binding listeners
        ''' match on that string.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2Service")>  _
    Public Class rgWsPublic2AfmMethodRequestType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This element has no IsNullable setting, so a Nothing value makes the serializer leave
        ''' INPUT_REC out of the request entirely.
        ''' </summary>
        Private iNPUT_RECField As rg_ws_public2_input_rtType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property INPUT_REC() As rg_ws_public2_input_rtType
            Get
                Return Me.iNPUT_RECField
            End Get
            Set
                Me.iNPUT_RECField = value
                Me.RaisePropertyChanged("INPUT_REC")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://rgwspublic2/RgWsPublic2Service")>  _
    Public Class rgWsPublic2VersionInfoResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This field holds the single text element of the version reply and is filled when the
        ''' response XML is deserialized.
        ''' </summary>
        Private resultField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property result() As String
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
                Me.RaisePropertyChanged("result")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class RgWsPublic2Service_InterfaceClient
        Inherits System.ServiceModel.ClientBase(Of AADE_BI.RgWsPublic2Service_Interface)
        Implements AADE_BI.RgWsPublic2Service_Interface
        
        ''' <summary>
        ''' ClientBase takes the binding and address from the one endpoint in the application
        ''' configuration for this contract. If none is found, or more than one, it throws.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' This constructor picks a configured endpoint by its name, for when the configuration
        ''' holds several endpoints.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The endpoint's configured binding is kept, but the address given here replaces the
        ''' configured one.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The binding and address are supplied in code, so no configuration file entry is needed.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AADE_BI_RgWsPublic2Service_Interface_rgWsPublic2VersionInfo(ByVal request As AADE_BI.rgWsPublic2VersionInfoRequest) As AADE_BI.rgWsPublic2VersionInfoResponse Implements AADE_BI.RgWsPublic2Service_Interface.rgWsPublic2VersionInfo
            ' This is the interface implementation that actually sends the message over the
            ' channel. The EditorBrowsable Advanced setting hides it from ordinary IntelliSense
            ' lists so callers use the simpler overload.
            Return MyBase.Channel.rgWsPublic2VersionInfo(request)
        End Function
        
        ''' <summary>
        ''' Callers pass the body only. This method builds the message wrapper, sends it, and hands
        ''' back just the response body.
        ''' </summary>
        Public Function rgWsPublic2VersionInfo(ByVal rgWsPublic2VersionInfo1 As AADE_BI.rgWsPublic2VersionInfoRequestType) As AADE_BI.rgWsPublic2VersionInfoResponseType
            Dim inValue As AADE_BI.rgWsPublic2VersionInfoRequest = New AADE_BI.rgWsPublic2VersionInfoRequest()
            inValue.rgWsPublic2VersionInfo = rgWsPublic2VersionInfo1
            ' Casting Me to the interface sends the call to the explicit implementation above,
            ' which forwards it to the channel.
            Dim retVal As AADE_BI.rgWsPublic2VersionInfoResponse = CType(Me,AADE_BI.RgWsPublic2Service_Interface).rgWsPublic2VersionInfo(inValue)
            Return retVal.rgWsPublic2VersionInfoResponse1
        End Function
        
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AADE_BI_RgWsPublic2Service_Interface_rgWsPublic2VersionInfoAsync(ByVal request As AADE_BI.rgWsPublic2VersionInfoRequest) As System.Threading.Tasks.Task(Of AADE_BI.rgWsPublic2VersionInfoResponse) Implements AADE_BI.RgWsPublic2Service_Interface.rgWsPublic2VersionInfoAsync
            Return MyBase.Channel.rgWsPublic2VersionInfoAsync(request)
        End Function
        
        ''' <summary>
        ''' Unlike the synchronous form, the task yields the whole rgWsPublic2VersionInfoResponse
        ''' wrapper, so the awaiting caller must take the body out of it.
        ''' </summary>
        Public Function rgWsPublic2VersionInfoAsync(ByVal rgWsPublic2VersionInfo As AADE_BI.rgWsPublic2VersionInfoRequestType) As System.Threading.Tasks.Task(Of AADE_BI.rgWsPublic2VersionInfoResponse)
            Dim inValue As AADE_BI.rgWsPublic2VersionInfoRequest = New AADE_BI.rgWsPublic2VersionInfoRequest()
            inValue.rgWsPublic2VersionInfo = rgWsPublic2VersionInfo
            Return CType(Me,AADE_BI.RgWsPublic2Service_Interface).rgWsPublic2VersionInfoAsync(inValue)
        End Function
        
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AADE_BI_RgWsPublic2Service_Interface_rgWsPublic2AfmMethod(ByVal request As AADE_BI.rgWsPublic2AfmMethodRequest) As AADE_BI.rgWsPublic2AfmMethodResponse Implements AADE_BI.RgWsPublic2Service_Interface.rgWsPublic2AfmMethod
            ' This implementation forwards the wrapped lookup request to the channel unchanged and
            ' returns the wrapped reply.
            Return MyBase.Channel.rgWsPublic2AfmMethod(request)
        End Function
        
        ''' <summary>
        ''' The request body's INPUT_REC carries the input record. The wrapping and unwrapping
        ''' mirror rgWsPublic2VersionInfo.
        ''' </summary>
        Public Function rgWsPublic2AfmMethod(ByVal rgWsPublic2AfmMethod1 As AADE_BI.rgWsPublic2AfmMethodRequestType) As AADE_BI.rgWsPublic2AfmMethodResponseType
            Dim inValue As AADE_BI.rgWsPublic2AfmMethodRequest = New AADE_BI.rgWsPublic2AfmMethodRequest()
            inValue.rgWsPublic2AfmMethod = rgWsPublic2AfmMethod1
            ' The call goes through the interface cast so it reaches the channel-backed
            ' implementation rather than this overload.
            Dim retVal As AADE_BI.rgWsPublic2AfmMethodResponse = CType(Me,AADE_BI.RgWsPublic2Service_Interface).rgWsPublic2AfmMethod(inValue)
            Return retVal.rgWsPublic2AfmMethodResponse1
        End Function
        
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function AADE_BI_RgWsPublic2Service_Interface_rgWsPublic2AfmMethodAsync(ByVal request As AADE_BI.rgWsPublic2AfmMethodRequest) As System.Threading.Tasks.Task(Of AADE_BI.rgWsPublic2AfmMethodResponse) Implements AADE_BI.RgWsPublic2Service_Interface.rgWsPublic2AfmMethodAsync
            Return MyBase.Channel.rgWsPublic2AfmMethodAsync(request)
        End Function
        
        ''' <summary>
        ''' The task returns the rgWsPublic2AfmMethodResponse wrapper, not the body type that the
        ''' synchronous overload returns.
        ''' </summary>
        Public Function rgWsPublic2AfmMethodAsync(ByVal rgWsPublic2AfmMethod As AADE_BI.rgWsPublic2AfmMethodRequestType) As System.Threading.Tasks.Task(Of AADE_BI.rgWsPublic2AfmMethodResponse)
            Dim inValue As AADE_BI.rgWsPublic2AfmMethodRequest = New AADE_BI.rgWsPublic2AfmMethodRequest()
            inValue.rgWsPublic2AfmMethod = rgWsPublic2AfmMethod
            Return CType(Me,AADE_BI.RgWsPublic2Service_Interface).rgWsPublic2AfmMethodAsync(inValue)
        End Function
    End Class
End Namespace
