''' <summary>
''' Permission numbers (positions in the user's permission string, see ClsPermissions) that the
''' trial balance names instead of writing the number. Its twin FrmReviewsBalanceAccountBalance
''' writes the same two as 471 (branch filter) and 279 (print).
''' </summary>
Friend Enum EnumPermissions
    VisibleBranchfilter = 471
    PrintFromStatmentOfAccount = 279
End Enum
