' Stand-in for Geckofx (the embedded Firefox browser control), not the real engine:
' start-up, preferences, cookie and cache services, event argument types and the XPCOM
' interfaces the program names.
Imports System.Net

Namespace Gecko
    Public NotInheritable Class Xpcom
        ''' <summary>The stand-in needs no engine files, so there is nothing to start.</summary>
        Public Shared Sub Initialize(binDirectory As String)
        End Sub

        ''' <summary>
        ''' This ignores contractID and always returns the cookie manager, so any other T fails the
        ''' cast, whereas Geckofx returns the service that the contract ID names.
        ''' </summary>
        Public Shared Function GetService(Of T)(contractID As String) As T
            Return DirectCast(CObj(New CookieManagerService()), T)
        End Function

        Public Shared Function QueryInterface(Of T)(obj As Object) As T
            Return DirectCast(obj, T)
        End Function
    End Class

    Public Class GeckoPreferences
        ''' <summary>
        ''' Values live only in this dictionary. Of all preferences, only general.useragent.override
        ''' is read (by GeckoWebBrowser.Fetch), so setting any other has no effect.
        ''' </summary>
        Private ReadOnly values As New Dictionary(Of String, Object)
        Public Shared ReadOnly Property User As New GeckoPreferences()

        Default Public Property Item(name As String) As Object
            Get
                Dim v As Object = Nothing
                values.TryGetValue(name, v)
                Return v
            End Get
            Set(value As Object)
                values(name) = value
            End Set
        End Property
    End Class

    Public NotInheritable Class CookieManager
        ''' <summary>Empties the cookie store all browsers share.</summary>
        Public Shared Sub RemoveAll()
            GeckoWebBrowser.Cookies = New CookieContainer()
        End Sub
    End Class

    Public Interface nsICookieManager
        Sub RemoveAll()
    End Interface

    Friend Class CookieManagerService
        Implements nsICookieManager

        Public Sub RemoveAll() Implements nsICookieManager.RemoveAll
            CookieManager.RemoveAll()
        End Sub
    End Class

    Public Class DomEventArgs
        Inherits EventArgs

        Friend Sub New(target As DOM.DomEventTarget)
            Me.Target = target
        End Sub

        Public ReadOnly Property Target As DOM.DomEventTarget
    End Class

    Public Class DomMouseEventArgs
        Inherits DomEventArgs

        Friend Sub New(target As DOM.DomEventTarget, shiftKey As Boolean)
            MyBase.New(target)
            Me.ShiftKey = shiftKey
        End Sub

        Public ReadOnly Property ShiftKey As Boolean
    End Class

    Public Interface nsIURI
    End Interface
    Public Interface nsIWebProgress
    End Interface
    Public Interface nsIRequest
    End Interface
    Public Interface nsIMIMEInfo
    End Interface
    Public Interface nsIFile
    End Interface
    Public Interface nsICancelable
    End Interface
    Public Interface nsIArray
    End Interface
    Public Class nsAStringBase
    End Class
    Public Class nsACStringBase
    End Class

    Public Interface nsIWebProgressListener
        Sub OnStateChange(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aStateFlags As UInteger, aStatus As Integer)
        Sub OnProgressChange(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aCurSelfProgress As Integer, aMaxSelfProgress As Integer, aCurTotalProgress As Integer, aMaxTotalProgress As Integer)
        Sub OnLocationChange(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aLocation As nsIURI, aFlags As UInteger)
        Sub OnStatusChange(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aStatus As Integer, aMessage As String)
        Sub OnSecurityChange(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aState As UInteger)
    End Interface

    Public Interface nsIWebProgressListener2
        Inherits nsIWebProgressListener
        Shadows Sub OnStateChange(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aStateFlags As UInteger, aStatus As Integer)
        Shadows Sub OnProgressChange(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aCurSelfProgress As Integer, aMaxSelfProgress As Integer, aCurTotalProgress As Integer, aMaxTotalProgress As Integer)
        Shadows Sub OnLocationChange(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aLocation As nsIURI, aFlags As UInteger)
        Shadows Sub OnStatusChange(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aStatus As Integer, aMessage As String)
        Shadows Sub OnSecurityChange(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aState As UInteger)
        Sub OnProgressChange64(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aCurSelfProgress As Long, aMaxSelfProgress As Long, aCurTotalProgress As Long, aMaxTotalProgress As Long)
        Function OnRefreshAttempted(aWebProgress As nsIWebProgress, aRefreshURI As nsIURI, aMillis As Integer, aSameURI As Boolean) As Boolean
    End Interface

    Public Interface nsITransfer
        Inherits nsIWebProgressListener2
        Shadows Sub OnStateChange(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aStateFlags As UInteger, aStatus As Integer)
        Shadows Sub OnProgressChange(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aCurSelfProgress As Integer, aMaxSelfProgress As Integer, aCurTotalProgress As Integer, aMaxTotalProgress As Integer)
        Shadows Sub OnLocationChange(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aLocation As nsIURI, aFlags As UInteger)
        Shadows Sub OnStatusChange(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aStatus As Integer, aMessage As String)
        Shadows Sub OnSecurityChange(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aState As UInteger)
        Shadows Sub OnProgressChange64(aWebProgress As nsIWebProgress, aRequest As nsIRequest, aCurSelfProgress As Long, aMaxSelfProgress As Long, aCurTotalProgress As Long, aMaxTotalProgress As Long)
        Shadows Function OnRefreshAttempted(aWebProgress As nsIWebProgress, aRefreshURI As nsIURI, aMillis As Integer, aSameURI As Boolean) As Boolean
        Sub Init(aSource As nsIURI, aTarget As nsIURI, aDisplayName As nsAStringBase, aMIMEInfo As nsIMIMEInfo, startTime As Long, aTempFile As nsIFile, aCancelable As nsICancelable, aIsPrivate As Boolean)
        Sub SetSha256Hash(aHash As nsACStringBase)
        Sub SetSignatureInfo(aSignatureInfo As nsIArray)
        Sub SetRedirects(aRedirects As nsIArray)
    End Interface
End Namespace

Namespace Gecko.Events
    ''' <summary>
    ''' This carries no data here, while the Geckofx class gives the loaded Uri and window.
    ''' </summary>
    Public Class GeckoDocumentCompletedEventArgs
        Inherits EventArgs
    End Class
End Namespace

Namespace Gecko.Cache
    Public NotInheritable Class ImageCache
        ''' <summary>The stand-in keeps no image cache.</summary>
        Public Shared Sub ClearCache(chrome As Boolean)
        End Sub
    End Class
End Namespace
