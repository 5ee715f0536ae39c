''' <summary>
''' The internet check FrmRegisteration makes before it asks the activation service; the same
''' check as ClsClasses.ConnectToInternet.
''' </summary>
Public Class ClsInternet
    Public Function ConnectToInternet() As Boolean
        Return New Classes.ClsClasses().ConnectToInternet()
    End Function
End Class
