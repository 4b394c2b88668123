' Stand-in for one member of Visual Basic's runtime under Mono: My.Computer.Network.DownloadFile with
' showUI:=True. Mono's own progress dialog for it throws NullReferenceException (its controls are
' never created), so the update download (MainWindow.StartOfDay.vb) stopped; here the file downloads
' without the dialog. Compiled into the program (it extends the program's My.Computer).
Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Network As New MonoNetwork()
    End Class

    Friend Class MonoNetwork
        Inherits Microsoft.VisualBasic.Devices.Network

        Public Overloads Sub DownloadFile(address As String, destinationFileName As String, userName As String, password As String, showUI As Boolean, connectionTimeout As Integer, overwrite As Boolean)
            MyBase.DownloadFile(address, destinationFileName, userName, password, False, connectionTimeout, overwrite)
        End Sub
    End Class
End Namespace
