Imports Xunit
Imports System.Data.SqlClient
Public Class Scratch
    <Fact>
    Public Sub Probe()
        Dim Con = TestSession.Login()
        Using c As New SqlConnection(Con)
            c.Open()
            Dim tr = c.BeginTransaction()
            Dim cmd As New SqlCommand("Insert_AllVouchers", c, tr)
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.Add("@VoucherID", SqlDbType.Int).Value = 1
            cmd.Parameters.Add("@VoucherCode", SqlDbType.Int).Value = 1
            cmd.Parameters.Add("@BranchID", SqlDbType.Int).Value = 1
            cmd.Parameters.Add("@UserID", SqlDbType.Int).Value = 1000
            cmd.Parameters.Add("@FrmValueVoucher", SqlDbType.Int).Value = 1
            cmd.Parameters.Add("@DateGr", SqlDbType.NVarChar, 50).Value = "2025/01/01"
            cmd.Parameters.Add("@DateHi ", SqlDbType.NVarChar, 50).Value = "1446/01/01"
            cmd.Parameters.Add("@VoucherTotal", SqlDbType.Money).Value = 12.5D
            cmd.Parameters.Add("@FinancialID", SqlDbType.Int).Value = 1
            IO.File.AppendAllText("/tmp/fce.log", "rows=" & cmd.ExecuteNonQuery() & vbLf)
            tr.Commit()
        End Using
    End Sub
End Class
