Imports System.Data.SqlClient
Imports Xunit
Public Class Scratch
    <Fact>
    Public Sub Dbg()
        Dim Con = TestSession.Login()
        Using Cn As New SqlConnection(Con)
            Cn.Open()
            Call New SqlCommand("INSERT INTO MoveGaid (MoveID, MoveCode, BranchID, DateGr, MoveGaidType, Done, UserID, DebitGaid, CreditGaid, FinancialID) VALUES (1, 1, 1, '2024/02/10', 1, 0, 1000, 500, 500, 1)", Cn).ExecuteNonQuery()
        End Using
        Dim Out As New List(Of String)
        Dim M = GetType(Accounting.FrmReportOfMovementsGaid).Assembly.GetType("Accounting.ModAccounting")
        For Each N In {"BranchID", "FinancialID", "currentLanguage", "SqlConstring", "PermissionString"}
            Dim Fi = M.GetField(N, Reflection.BindingFlags.Static Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
            Out.Add(N & "=" & If(Fi Is Nothing, "?", CStr(Fi.GetValue(Nothing))))
        Next
        Dim F As New Accounting.FrmReportOfMovementsGaid
        F.Show()
        Application.DoEvents()
        F.Controls.Find("DTFrom", True)(0).Text = "2024/02/01"
        F.Controls.Find("DTTo", True)(0).Text = "2024/02/29"
        For Each N In {"CmbGaidType", "CmbDoc"}
            Out.Add(N & "=" & CStr(CType(F.Controls.Find(N, True)(0), ComboBox).SelectedValue))
        Next
        CType(F.Controls.Find("BtnShow", True)(0), Button).PerformClick()
        Dim Ad = CType(GetType(Accounting.FrmReportOfMovementsGaid).GetField("Ad", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F), SqlDataAdapter)
        Out.Add(Ad.SelectCommand.CommandText)
        Try
            Dim T As New DataTable
            Ad.Fill(T)
            Out.Add(T.Rows.Count.ToString)
        Catch ex As Exception
            Out.Add(ex.ToString)
        End Try
        Assert.True(False, String.Join(" | ", Out))
    End Sub
End Class
