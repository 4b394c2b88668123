' Receives Gecko download and web-progress notifications by implementing nsITransfer, and through
' it the same-named members of nsIWebProgressListener and nsIWebProgressListener2, each mapped by
' its own method. Almost every handler has an empty body, so the class keeps no state and has no
' required call order. Only the two nsIWebProgressListener2 progress handlers do anything: they
' write progress counters to the debug output. Which handler runs depends on which interface the
' caller uses, so the same notification can be logged or silently dropped.
Imports Gecko
Imports System.Security


''' <summary>
''' VB needs a separate Implements clause for each interface member, so members with the same name
''' get the suffixes 1 and 2 to keep their method names distinct.
''' </summary>
Friend Class MyGekoClass
    Implements nsITransfer


    ''' <summary>
    ''' All arguments are discarded, including the source, target, temp file and cancel handle, so
    ''' this object cannot later cancel or inspect the transfer.
    ''' </summary>
    Public Sub Init(ByVal aSource As nsIURI, ByVal aTarget As nsIURI, ByVal aDisplayName As nsAStringBase, ByVal aMIMEInfo As nsIMIMEInfo, ByVal startTime As Long, ByVal aTempFile As nsIFile, ByVal aCancelable As nsICancelable, ByVal aIsPrivate As Boolean) Implements nsITransfer.init

    End Sub

    ''' <summary>
    ''' Calls made through the nsITransfer interface reach this group of methods, and every one of
    ''' them does nothing.
    ''' </summary>
    Public Sub OnLocationChange(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aLocation As nsIURI, ByVal aFlags As UInteger) Implements nsITransfer.onLocationChange

    End Sub

    Public Sub OnProgressChange(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aCurSelfProgress As Integer, ByVal aMaxSelfProgress As Integer, ByVal aCurTotalProgress As Integer, ByVal aMaxTotalProgress As Integer) Implements nsITransfer.onProgressChange

    End Sub

    ''' <summary>
    ''' A 64-bit progress call made through nsITransfer ends here and logs nothing; only the
    ''' nsIWebProgressListener2 mapping below writes output.
    ''' </summary>
    Public Sub OnProgressChange64(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aCurSelfProgress As Long, ByVal aMaxSelfProgress As Long, ByVal aCurTotalProgress As Long, ByVal aMaxTotalProgress As Long) Implements nsITransfer.onProgressChange64

    End Sub

    ''' <summary>
    ''' An empty Function body returns the default Boolean, so this always answers False.
    ''' </summary>
    Public Function OnRefreshAttempted(ByVal aWebProgress As nsIWebProgress, ByVal aRefreshURI As nsIURI, ByVal aMillis As Integer, ByVal aSameURI As Boolean) As Boolean Implements nsITransfer.onRefreshAttempted

    End Function

    Public Sub OnSecurityChange(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aState As UInteger) Implements nsITransfer.onSecurityChange

    End Sub

    Public Sub OnStateChange(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aStateFlags As UInteger, ByVal aStatus As Integer) Implements nsITransfer.onStateChange

    End Sub

    Public Sub OnStatusChange(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aStatus As Integer, ByVal aMessage As String) Implements nsITransfer.onStatusChange

    End Sub

    Public Sub SetRedirects(ByVal aRedirects As nsIArray) Implements nsITransfer.setRedirects

    End Sub

    Public Sub SetSha256Hash(ByVal aHash As nsACStringBase) Implements nsITransfer.setSha256Hash

    End Sub

    Public Sub SetSignatureInfo(ByVal aSignatureInfo As nsIArray) Implements nsITransfer.setSignatureInfo

    End Sub

    ''' <summary>
    ''' This group serves callers that hold the object as nsIWebProgressListener, and every handler
    ''' in it ignores its notification.
    ''' </summary>
    Public Sub OnLocationChange1(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aLocation As nsIURI, ByVal aFlags As UInteger) Implements nsIWebProgressListener.OnLocationChange

    End Sub

    Public Sub OnProgressChange1(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aCurSelfProgress As Integer, ByVal aMaxSelfProgress As Integer, ByVal aCurTotalProgress As Integer, ByVal aMaxTotalProgress As Integer) Implements nsIWebProgressListener.OnProgressChange

    End Sub

    Public Sub OnSecurityChange1(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aState As UInteger) Implements nsIWebProgressListener.OnSecurityChange

    End Sub

    Public Sub OnStateChange1(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aStateFlags As UInteger, ByVal aStatus As Integer) Implements nsIWebProgressListener.OnStateChange

    End Sub

    Public Sub OnStatusChange1(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aStatus As Integer, ByVal aMessage As String) Implements nsIWebProgressListener.OnStatusChange

    End Sub

    ''' <summary>
    ''' This is the nsIWebProgressListener2 group, and its two progress handlers are the only
    ''' members of the class with a body.
    ''' </summary>
    Public Sub OnLocationChange2(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aLocation As nsIURI, ByVal aFlags As UInteger) Implements nsIWebProgressListener2.OnLocationChange

    End Sub

    ''' <summary>
    ''' Only the current self progress is logged; the maximum and total values are ignored, so the
    ''' output shows no fraction.
    ''' </summary>
    Public Sub OnProgressChange2(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aCurSelfProgress As Integer, ByVal aMaxSelfProgress As Integer, ByVal aCurTotalProgress As Integer, ByVal aMaxTotalProgress As Integer) Implements nsIWebProgressListener2.OnProgressChange
        ' Writing to the debug output does not block this callback, and no box is opened per
        ' notification. For example, 300 bytes gives "PROGRESS: 300".
        System.Diagnostics.Debug.WriteLine("PROGRESS: " & aCurSelfProgress)
    End Sub

    Public Sub OnProgressChange641(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aCurSelfProgress As Long, ByVal aMaxSelfProgress As Long, ByVal aCurTotalProgress As Long, ByVal aMaxTotalProgress As Long) Implements nsIWebProgressListener2.OnProgressChange64
        ' The numerator is the total progress and the denominator is the total maximum. For
        ' example, 512 and 2048 give "PROGRESS: 512/2048". Long values avoid the Integer limit on
        ' large downloads.
        System.Diagnostics.Debug.WriteLine("PROGRESS: " & aCurTotalProgress & "/" & aMaxTotalProgress)
    End Sub

    ''' <summary>
    ''' The empty body returns False here too, matching OnRefreshAttempted.
    ''' </summary>
    Public Function OnRefreshAttempted1(ByVal aWebProgress As nsIWebProgress, ByVal aRefreshURI As nsIURI, ByVal aMillis As Integer, ByVal aSameURI As Boolean) As Boolean Implements nsIWebProgressListener2.OnRefreshAttempted

    End Function

    Public Sub OnSecurityChange2(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aState As UInteger) Implements nsIWebProgressListener2.OnSecurityChange

    End Sub

    Public Sub OnStateChange2(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aStateFlags As UInteger, ByVal aStatus As Integer) Implements nsIWebProgressListener2.OnStateChange

    End Sub

    ''' <summary>
    ''' Status codes and message text are dropped, so no status change from any mapping is recorded.
    ''' </summary>
    Public Sub OnStatusChange2(ByVal aWebProgress As nsIWebProgress, ByVal aRequest As nsIRequest, ByVal aStatus As Integer, ByVal aMessage As String) Implements nsIWebProgressListener2.OnStatusChange

    End Sub

End Class
