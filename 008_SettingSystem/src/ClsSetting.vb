''' <summary>
''' The registration settings object FrmRegisteration creates (its field Reg). The form keeps its
''' registration state through ClsClasses.GetRegValueDemo/SetCommCurrentUserVarDemo and calls no
''' member of this class.
''' </summary>
Public Class ClsSetting
End Class
