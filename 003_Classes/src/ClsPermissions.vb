''' <summary>
''' Reads a user's permission string: one "0"/"1" character a permission number, counted from 1,
''' as FrmPermissionsUsers writes it.
''' </summary>
Public Class ClsPermissions
    ''' <summary>
    ''' Length of the general permission string (PermissionsList).
    ''' </summary>
    Public ReadOnly Property PermissionStringLength As Integer
        Get
            Return 823
        End Get
    End Property
    ''' <summary>
    ''' Length of the HR permission string (PermissionsListHR).
    ''' </summary>
    Public ReadOnly Property PermissionStringLengthHR As Integer
        Get
            Return 603
        End Get
    End Property
    ''' <summary>
    ''' True when the character at position PermissionNo is "1"; a position past the end is not granted.
    ''' </summary>
    Public Function HasPermission(ByVal PermissionString As String, ByVal PermissionNo As Integer) As Boolean
        If PermissionString Is Nothing OrElse PermissionNo < 1 OrElse PermissionNo > PermissionString.Length Then
            Return False
        End If
        Return Mid(PermissionString, PermissionNo, 1) = "1"
    End Function
End Class
