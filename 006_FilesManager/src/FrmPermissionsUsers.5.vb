' Keeps two permission strings of 0/1 digits on the user permissions form in step with two
' checkable trees. TreeView1 drives TxtPermssisonString and TreeView2 drives
' TxtPermssisonStringHr, where each node's name carries its 1-based digit position. Checking a
' node cascades to its children and then rewrites that node's digit. Choosing a group loads both
' strings from UsersGroups and hands them to AssignPermission/AssignPermissionHr. Separately, the
' search box, branch combo and Shown event refill the user list and call ShowGroupUsers, while the
' remaining handlers filter keystrokes, clamp discounts, toggle password masking and open
' fingerprint, warehouse and report helpers.
Partial Public Class FrmPermissionsUsers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the node name from its fifth character on as the digit position, so a node named
    ''' "Per_12" yields 12. A non-numeric tail or a null node ends in the empty catch and returns 0,
    ''' which callers treat as a node with no digit.
    ''' </summary>
    Private Function PermissionNum(ByVal Nod As TreeNode) As Integer
        PermissionNum = 0

        Try
            PermissionNum = CInt(Mid(Nod.Name, 5))
        Catch ex As Exception

        End Try

    End Function

    Private Sub SetPerStr(ByVal nod As TreeNode)
        Dim PerNum As Integer
        Dim PerVal As Integer
        Dim PerStr As String

        Try
            PerNum = PermissionNum(nod)
            ' Nodes whose names give no number (0) leave the string untouched, so only numbered
            ' nodes write a digit.
            If PerNum > 0 Then
                PerNum = PermissionNum(nod)
                PerVal = 0
                If nod.Checked = True Then
                    PerVal = 1
                End If
                PerStr = TxtPermssisonString.Text
                ' An empty box is first replaced by PermissionStringLength zeros ("0" left-padded
                ' with "0"), so the Mid splice below has positions to work on.
                If PerStr = "" Then
                    PerStr = 0.ToString.PadLeft(ClsPer.PermissionStringLength, "0")
                End If

                ' Mid is 1-based, so PerNum indexes the digit directly; for "0000", PerNum 3 and a
                ' checked node, the result is "00"+"1"+"0" = "0010". If PerNum exceeds the string
                ' length, Mid returns "" and CInt throws, so the box is left unchanged by the
                ' catch.
                If PerVal <> CInt(Mid(PerStr, PerNum, 1)) Then
                    PerStr = Mid(PerStr, 1, PerNum - 1) + PerVal.ToString + Mid(PerStr, PerNum + 1)
                    TxtPermssisonString.Text = PerStr
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same splice as SetPerStr, but against TxtPermssisonStringHr and PermissionStringLengthHR.
    ''' </summary>
    Private Sub SetPerStrHR(ByVal nod As TreeNode)
        Dim PerNum As Integer
        Dim PerVal As Integer
        Dim PerStr As String

        Try
            PerNum = PermissionNum(nod)
            If PerNum > 0 Then
                PerNum = PermissionNum(nod)
                PerVal = 0
                If nod.Checked = True Then
                    PerVal = 1
                End If
                PerStr = TxtPermssisonStringHr.Text
                If PerStr = "" Then
                    PerStr = 0.ToString.PadLeft(ClsPer.PermissionStringLengthHR, "0")
                End If

                If PerVal <> CInt(Mid(PerStr, PerNum, 1)) Then
                    PerStr = Mid(PerStr, 1, PerNum - 1) + PerVal.ToString + Mid(PerStr, PerNum + 1)
                    TxtPermssisonStringHr.Text = PerStr
                End If
            End If

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Forces a permission string to exactly PermissionStringLength characters by cutting longer
    ''' input and right-padding shorter input with "0". With length 5, "101" becomes "10100" and
    ''' "1010111" becomes "10101". Right-padding keeps every existing digit at its position, and
    ''' Nothing counts as length 0, so it becomes all zeros.
    ''' </summary>
    Public Function GetLengthPer(ByVal PerSa As String)

        Dim y As Integer
        Dim plen As Integer = 0
        y = 0
        If Len(PerSa) = ClsPer.PermissionStringLength Then
            PerSa = PerSa
        ElseIf Len(PerSa) > ClsPer.PermissionStringLength Then
            PerSa = PerSa.Substring(0, ClsPer.PermissionStringLength)
        ElseIf Len(PerSa) < ClsPer.PermissionStringLength Then
            plen = ClsPer.PermissionStringLength - Len(PerSa)
            For y = 1 To plen
                PerSa = PerSa & "0"

            Next

        End If
        Return PerSa

    End Function

    ''' <summary>
    ''' HR counterpart of GetLengthPer, sized by PermissionStringLengthHR.
    ''' </summary>
    Public Function GetLengthPerHr(ByVal PerSa As String)

        Dim y As Integer
        Dim plen As Integer = 0

        y = 0
        If Len(PerSa) = ClsPer.PermissionStringLengthHR Then
            PerSa = PerSa
        ElseIf Len(PerSa) > ClsPer.PermissionStringLengthHR Then
            PerSa = PerSa.Substring(0, ClsPer.PermissionStringLengthHR)
        ElseIf Len(PerSa) < ClsPer.PermissionStringLengthHR Then
            plen = ClsPer.PermissionStringLengthHR - Len(PerSa)
            For y = 1 To plen
                PerSa = PerSa & "0"

            Next

        End If
        Return PerSa

    End Function


    Private Sub TxtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSearch.TextChanged
        SearhUser()
    End Sub

    ''' <summary>
    ''' CmbSearch index 0 searches on UserID and index 1 on UserName, and any other index leaves
    ''' LisBSearch as it is. When Sup is 1, SearchTabNo8 is used instead, with the extra
    ''' "TypeUser"/"1" pair.
    ''' </summary>
    Public Sub SearhUser()
        If CmbSearch.SelectedIndex = 0 Then
            If Sup = 1 Then
                Clsmain.SearchTabNo8("UsersData", "UserName", "UserID", "UserID",
                                     TxtSearch.Text, "TypeUser", "1", LisBSearch)

            Else
                Clsmain.SearchTabNo6("UsersData", "UserName", "UserID", "UserID", TxtSearch.Text, LisBSearch)

            End If

        ElseIf CmbSearch.SelectedIndex = 1 Then
            If Sup = 1 Then
                Clsmain.SearchTabNo8("UsersData",
                                    "UserName", "UserID", "UserName",
                                    TxtSearch.Text, "TypeUser", "1", LisBSearch)

            Else
                Clsmain.SearchTabNo6("UsersData",
                                    "UserName", "UserID", "UserName", TxtSearch.Text, LisBSearch)

            End If

        End If
    End Sub


    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ' SelectedValue can be Nothing while the list is being refilled, and any resulting
            ' error is swallowed.
            ShowGroupUsers(LisBSearch.SelectedValue)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub TreeView2_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView2.AfterCheck
        NodesStateHr(e.Node, e.Node.Checked)

    End Sub

    Private Sub TreeView1_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterCheck
        NodesState(e.Node, e.Node.Checked)

    End Sub

    ''' <summary>
    ''' Works depth-first, handling each child's subtree and checking the child before writing this
    ''' node's digit. SetPerStr reads Checked, not NodCheckValue, so a child's digit is corrected
    ''' when assigning its Checked raises AfterCheck, which re-enters here with the new state.
    ''' </summary>
    Private Sub NodesState(ByVal Nod As TreeNode, ByVal NodCheckValue As Boolean)

        If Nod.Nodes.Count > 0 Then
            For Each ChildNod As TreeNode In Nod.Nodes
                NodesState(ChildNod, NodCheckValue)
                ChildNod.Checked = NodCheckValue
            Next
        End If
        SetPerStr(Nod)

    End Sub
    ''' <summary>
    ''' HR tree version of NodesState, writing through SetPerStrHR.
    ''' </summary>
    Private Sub NodesStateHr(ByVal Nod As TreeNode, ByVal NodCheckValue As Boolean)

        If Nod.Nodes.Count > 0 Then
            For Each ChildNod As TreeNode In Nod.Nodes
                NodesStateHr(ChildNod, NodCheckValue)
                ChildNod.Checked = NodCheckValue
            Next
        End If
        SetPerStrHR(Nod)

    End Sub

    Private Sub TxtUserNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtUserNo.KeyPress
        ' Lets through Enter (13), NUL (0), Backspace (8) and numeric characters, and swallows
        ' everything else so the user number stays digits-only.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso
            Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then

            e.Handled = True
        End If
    End Sub


    Private Sub TxtUserArb_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUserArb.GotFocus
        ' The culture names are compared case-sensitively, so any other value of currentLanguage
        ' leaves the keyboard layout alone.
        If currentLanguage = "ar-Sa" Then
            SetKeyboardLanguage("ar-SA")
        ElseIf currentLanguage = "en-Us" Then
            SetKeyboardLanguage("en")
        End If
    End Sub

    Private Sub FrmPermissionsUsers_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Reuses the branch handler so the group combo and the selected user's group are filled
        ' when the form first appears.
        CmbBranchName_SelectionChangeCommitted(sender, e)
    End Sub

    Private Sub CmbBranchName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranchName.SelectionChangeCommitted
        Try

            fillcombox()
            ShowGroupUsers(LisBSearch.SelectedValue)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmbUserName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbGroupName.SelectionChangeCommitted
        ' Only while BtnSave is enabled does picking a group overwrite both permission strings and
        ' their trees with that group's stored values.
        If BtnSave.Enabled Then
            ImportPer()
            ImportPerHr()

        End If
    End Sub


    Public Sub ImportPer()

        Try
            TxtPermssisonString.Text = Clsmain.GetEnter4("UsersGroups",
                                                     "PermssisonString",
                                                     "GroupUserNo", CmbGroupName.SelectedValue)
            ' If no stored string comes back, a fixed string of zeros is used, so AssignPermission
            ' always receives a full-width value.
            If TxtPermssisonString.Text = "" Then
                TxtPermssisonString.Text =
                "000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000"


            End If

            AssignPermission(TxtPermssisonString.Text)

        Catch ex As Exception

        End Try
    End Sub

    Public Sub ImportPerHr()

        Try

            TxtPermssisonStringHr.Text = Clsmain.GetEnter4("UsersGroups",
                                                     "PermssisonStringHr",
                                                     "GroupUserNo", CmbGroupName.SelectedValue)
            ' Same zero fallback for the HR string before AssignPermissionHr.
            If TxtPermssisonStringHr.Text = "" Then
                TxtPermssisonStringHr.Text =
                "0000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000"


            End If

            AssignPermissionHr(TxtPermssisonStringHr.Text)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtDiscountCash_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDiscountCash.KeyPress,
         TxtDiscountCredit.KeyPress,
         TxtMinNo.KeyPress

        ' Accepts digits (48–57), '.' (46) and Backspace (8), and blocks every other key for the
        ' three discount and minimum fields.
        If Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57 Then

        ElseIf Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 8 Then

        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TxtDiscountCash_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDiscountCash.Leave
        ' Val reads the leading number, so "150" is reset to 100 on leaving the field, and values
        ' of 100 or less are kept.
        If Val(TxtDiscountCash.Text) > 100 Then
            TxtDiscountCash.Text = 100
        End If
    End Sub

    Private Sub TxtDiscountCredit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDiscountCredit.Leave
        If Val(TxtDiscountCredit.Text) > 100 Then
            TxtDiscountCredit.Text = 100
        End If
    End Sub


    Public Sub PasswordShow()
        ' Masking toggles between "*" and none only when Sup is "0". For any other Sup, both boxes
        ' are forced back to "*".
        If Sup = "0" Then


            If TxtPassword.PasswordChar = "*" Then
                TxtPassword.PasswordChar = ""
                TxtConfirmPassword.PasswordChar = ""


            Else
                TxtPassword.PasswordChar = "*"
                TxtConfirmPassword.PasswordChar = "*"

            End If
        Else

            TxtPassword.PasswordChar = "*"
            TxtConfirmPassword.PasswordChar = "*"
        End If


    End Sub
    Private Sub BtnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBrowse.Click
        PasswordShow()
    End Sub
    Private Sub BtnFinger_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnFinger.Click

        Try
            Dim FrmIdentificationIn As New FrmIdentificationIn
            ' CInt throws on an empty or non-numeric user number, and the catch then skips opening
            ' the dialog.
            FrmIdentificationIn.UserID = CInt(TxtUserNo.Text)
            FrmIdentificationIn.ShowDialog()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmbTransferBranch_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTransferBranch.SelectionChangeCommitted
        WarehouseTransfer()
    End Sub

    Public Sub WarehouseTransfer()
        Dim sql As String = ""
        Dim ds4 As New DataSet
        ' Lists the warehouses related to the chosen transfer branch, and afterwards selects value
        ' 0 so no earlier warehouse stays selected.
        sql = $"SELECT WarehouseID,BWBrWaName,BWBrWaName FROM ViewWarwHouseRelted where BranchID={CmbTransferBranch.SelectedValue}"

        Clsmain.filldataset(CmbTransferWarehouse, ds4, sql, "2")
        CmbTransferWarehouse.SelectedValue = 0
    End Sub

    Private Sub CmbNameSalesman_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbNameSalesman.KeyUp
        ' Any failing statement below is skipped and execution carries on to the next one.
        On Error Resume Next
        Select Case e.KeyCode
            ' Pressing Ctrl reloads the salesman list for the current branch and then restores the
            ' previous selection, or 0 if none was selected.
            Case Keys.ControlKey
                Dim id As Integer = 0

                id = CmbNameSalesman.SelectedValue
                Dim sql As String = ""
                Dim ds4 As New DataSet
                sql = $"SELECT SalesManCode,SalName,SalNameEng FROM SalesManInfo where BranchID={CmbBranchName.SelectedValue}"

                Clsmain.filldataset(CmbNameSalesman, ds4, sql, "2")
                CmbNameSalesman.SelectedValue = If(id = 0, 0, CStr(id))
        End Select


    End Sub
    Private Sub BtnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        BTNPRINTED()
    End Sub

    ''' <summary>
    ''' With an empty search, all users are reported; otherwise the query is a LIKE prefix match on
    ''' UserID (index 0) or UserName (index 1), with quotes doubled. For Sup 1, search "ab" and
    ''' index 1, it becomes "... UserName like N'ab%' and TypeUser = '1'", whereas an empty search
    ''' gets " where " instead of " and ".
    ''' </summary>
    Function BTNPRINTED()

        Try

            Dim sqlstring As String = ""

            Dim clsds As New Reports.DSReport

            If TxtSearch.Text = "" Then
                sqlstring = "Select * from UsersData "

            ElseIf CmbSearch.SelectedIndex = 0 Then
                sqlstring = "Select * from UsersData where " & " UserID " & " like N'" & TxtSearch.Text.Replace("'", "''") & "%'"
            ElseIf CmbSearch.SelectedIndex = 1 Then

                sqlstring = "Select * from UsersData where " & " UserName " & " like N'" & TxtSearch.Text.Replace("'", "''") & "%'"
            End If
            If Sup = 1 AndAlso sqlstring <> "" Then
                sqlstring &= If(TxtSearch.Text = "", " where ", " and ") & " TypeUser = '1'"
            End If
            Dim rptstr As String = ""
            ' The report file sits beside the executable, with the Arabic or English layout picked
            ' by currentLanguage.
            If currentLanguage = "ar-Sa" Then
                rptstr = Application.StartupPath & "\UsersData.rpt"
            ElseIf currentLanguage = "en-Us" Then
                rptstr = Application.StartupPath & "\UsersDataEng.rpt"
            End If

            Dim clsrep As New Reports.ClsReport
            ' The data must be bound through SetvaluesForReport before FrmMainReport is shown.
            clsrep.SetvaluesForReport(sqlstring, clsds, rptstr, "UsersData")

            Dim ffr As New Reports.FrmMainReport
            ffr.Show()

        Catch ex As Exception

        End Try

    End Function



    Private Sub CmbBranchName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBranchName.SelectedIndexChanged

    End Sub

    Private Sub CmbGroupName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbGroupName.SelectedIndexChanged

    End Sub

End Class
