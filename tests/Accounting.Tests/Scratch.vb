Imports Xunit
Public Class Scratch
    <Fact>
    Public Sub Probe()
        Dim Con = TestSession.Login()
        Dim Owner As New Form
        Owner.Show()
        Dim D As New Form
        Dim G As New DataGridView With {.Dock = DockStyle.Fill}
        D.Controls.Add(G)
        Dim T As New DataSet
        Dim Fill = Sub()
                       Dim W As New Classes.FrmPleaseWait
                       W.Show()
                       Application.DoEvents()
                       T.Clear()
                       Dim Ad As New SqlClient.SqlDataAdapter("Select MoveID, MoveCode from MoveGaid", Con)
                       Ad.Fill(T, "V")
                       G.DataSource = T.Tables("V")
                       W.Close()
                   End Sub
        TestSession.Scalar(Con, "insert into MoveGaid (MoveID, MoveCode, BranchID, FinancialID) values (1,1,1,1),(2,2,1,1)")
        AddHandler D.Shown, Sub() Fill()
        Dim Tick As New Timer With {.Interval = 50}
        Dim Stage = 0
        AddHandler Tick.Tick, Sub()
                                  If Not D.Visible OrElse G.Rows.Count < 2 Then Exit Sub
                                  Stage += 1
                                  If Stage = 1 Then Fill() : Exit Sub
                                  Tick.Stop()
                                  G.CurrentCell = G.Rows(1).Cells(0)
                                  D.Close()
                                  IO.File.AppendAllText("/tmp/fce.log", "in=" & G.CurrentRow.Index & vbLf)
                              End Sub
        Tick.Start()
        D.ShowDialog()
        IO.File.AppendAllText("/tmp/fce.log", "out=" & G.CurrentRow.Index & vbLf)
        Owner.Close()
    End Sub
End Class
