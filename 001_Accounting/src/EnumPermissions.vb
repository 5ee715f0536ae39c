''' <summary>
''' Permission numbers (positions in the user's permission string, see ClsPermissions) that the
''' trial balance forms name instead of writing the number.
''' </summary>
Friend Enum EnumPermissions
    VisibleBranchfilter = 471
    PrintFromStatmentOfAccount = 279
End Enum
