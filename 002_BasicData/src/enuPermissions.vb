''' <summary>
''' Permission numbers the forms read by name; each is a position in the user's permission string
''' (ClsPermissions.HasPermission).
''' </summary>
''' <remarks>
''' FrmDepartment's new, delete and edit (HR list): 147-149, the three numbers left free after the
''' jobs form's 145 and 146, in the new/delete/edit order of the other HR lookup forms.
''' </remarks>
Public Enum enuPermissions
    P1 = 147
    P2 = 148
    P3 = 149
End Enum

''' <summary>
''' Named numbers of the general permission list.
''' </summary>
''' <remarks>
''' ContorlDisabledBranchName lets FrmReportOfAllTransUser change its branch filter; it follows 477,
''' the number that opens that report from the documents.
''' </remarks>
Public Enum enuListOfPermissions
    ContorlDisabledBranchName = 478
End Enum
