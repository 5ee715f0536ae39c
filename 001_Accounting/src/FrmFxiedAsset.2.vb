' Partial form logic for a fixed-asset screen. On load it shows the branch code, flips the layout
' for English, fills the group and cost-center combos, and reads system settings into shared
' variables. PostGaid looks up the journal voucher posted for the current asset and writes its
' number and the user into the caption and labels. It then calls PostDone, which colors a security
' label according to which buttons are enabled. Clicking those labels opens the voucher or the
' user's transaction report, each behind a permission check.
Imports Accounting.ModAccounting
Imports System.Data.SqlClient

Partial Public Class FrmFxiedAsset
    Inherits System.Windows.Forms.Form

    Private Sub FrmFxiedAsset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LblBrCode.Text = BranchCodeNo
        ' Arabic layout is the default, so only "en-Us" calls flipflop and any other value leaves
        ' the layout as designed.
        If currentLanguage = "ar-Sa" Then
        ElseIf currentLanguage = "en-Us" Then
            flipflop()
        End If
        FillCombox()
        GetSetting()
    End Sub
    Sub GetSetting()
        Try
            Using Cn As New SqlConnection
            Cn.ConnectionString = SqlConstring
            Dim Cmd As New SqlCommand
            Cmd.Connection = Cn
            Cn.Open()
            Cmd.CommandText = "SELECT * FROM  SettingSystem"
            Dim Dr As SqlDataReader = Cmd.ExecuteReader
            ' Only the first settings row is used; if the table is empty, the shared values keep
            ' whatever they held before.
            If Dr.Read Then
                CalnderID = Val(Dr("TypeCalendarNo"))
                PostDayNo = Val(Dr("DayNoEditInvoice").ToString)
                ChangeUserNo = Dr("ChangeUserDoc")
            End If
            Cmd.Dispose()
            Dr.Close()
            Cn.Close()
            End Using
        Catch ex As Exception
            ' The error is shown but not rethrown, so the form still finishes loading.
            MsgBox(ex.Message)
        End Try

    End Sub
    Sub PostDone()
        ' Delete is tested before Edit, so a form with both enabled gets the "LewSe" pink state.
        If BtnDelete.Enabled = True Then
            LblSecurityInNo.Text = Clsmain.GetMsg("LewSe")
            LblSecurityInNo.BackColor = Color.Pink
        ElseIf BtnEdit.Enabled = True Then
            LblSecurityInNo.Text = Clsmain.GetMsg("MidSe")
            LblSecurityInNo.BackColor = Color.Khaki
        Else
            LblSecurityInNo.Text = Clsmain.GetMsg("HiSe")
            LblSecurityInNo.BackColor = Color.GreenYellow
        End If
    End Sub

    Sub PostGaid(ByVal UserIDR As String)
        Try
            Dim MaxGEdit As String
            If TxtAssetNo.Text <> "" Then
                ' A TxtID that cannot be parsed throws here, and the empty Catch below skips the
                ' caption update and PostDone without any message.
                Dim AssetIDNo As Long = Long.Parse(TxtID.Text, Globalization.CultureInfo.InvariantCulture)
                ' Only movements of type 21 in the current financial year and branch are searched,
                ' matched by DocNo against asset numbers stored for this asset ID.
                MaxGEdit = Clsmain.MaxAccount("SELECT MoveCode FROM ViewMovementsEntry where FinancialID=" & FinancialID & " and BranchID=" & BranchID & " and DocNo in (Select AssetNo from  FxiedAssetsDetails where AssetID=" & AssetIDNo.ToString(Globalization.CultureInfo.InvariantCulture) & " and BranchID=" & BranchID & ") And GaneralType=21 ")
                If MaxGEdit <> 0 Then
                    Me.Text = Clsmain.GetMsg("AssetsFxied") & " | " & Clsmain.GetMsg("PostVochers") & " : " & MaxGEdit & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BtnBrowseGaid.Enabled = True
                Else
                    Me.Text = Clsmain.GetMsg("AssetsFxied") & " | " & Clsmain.GetMsg("NotPostVochers") & " | " & Clsmain.GetMsg("UserName") & " : " & Clsmain.GetEnter4("UsersData", "UserName", "UserID", UserIDR)
                    BtnBrowseGaid.Enabled = False
                End If
                LblGaidNo.Text = MaxGEdit
                LblUserNo.Text = UserIDR
            End If
            PostDone()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LblGaidNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblGaidNo.Click
        ' "0" stands for no posted voucher, so nothing opens.
        If LblGaidNo.Text = "0" Then Exit Sub
        If ClsPer.HasPermission(PermissionString, 44) Then
            Dim Frm As New FrmMovementsEntry
            Frm.GetTypeAddj(0, LblGaidNo.Text)
            Frm.MdiParent = MdiParent
            Frm.Show()
        End If
    End Sub
    Private Sub LblUserNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblUserNo.Click
        ' "0" means no user is recorded, so the report is not opened.
        If LblUserNo.Text = "0" Then Exit Sub
        If ClsPer.HasPermission(PermissionString, 477) Then
            Dim Frm As New BasicData.FrmReportOfAllTransUser
            Frm.FrmTypeID = 86
            Frm.FrmInINo = TxtAssetNo.Text
            Frm.MdiParent = MdiParent
            Frm.Show()
        End If
    End Sub

    Sub FillCombox()
        Dim Sql As String = ""
        Dim DataSet3R As New DataSet
        Sql = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=11"
        Clsmain.filldataset(CmbAssetGroup, DataSet3R, Sql, 2)
        CmbAssetGroup.SelectedValue = 0
        Dim DataSet3P As New DataSet
        ' Cost centers whose code appears as any entry's PerNo in the same branch are left out of
        ' the list.
        Sql = "SELECT MDCode,MName,MNameEng FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & " and MDCode Not In (Select PerNo from MainData where MFrmValue=5 and MBranchID=" & BranchID & " )"
        Clsmain.filldataset(CmbCostCenter, DataSet3P, Sql, 2)
        CmbCostCenter.SelectedValue = 0


    End Sub

    ''' <summary>
    ''' Only stores Addj in adjuR and sets no return value.
    ''' </summary>
    Public Function GetTypeAddjR(ByVal Addj As String)
        adjuR = Addj

    End Function
End Class
