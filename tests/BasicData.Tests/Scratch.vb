Imports Xunit
Public Class Scratch
    <Fact>
    Public Sub Probe()
        Dim Con = TestSession.Login()
        Dim D As New BasicData.FrmOptionsPrintSearch With {.EmpID = "101", .TypeFrm = "FrmBouns"}
        Dim Seen As Boolean = False
        Using New DialogAnswer(Of BasicData.FrmOptionsPrintSearch)(Sub(X)
                                                                        Seen = True
                                                                        Console.WriteLine("DBG5 en=" & X.BtnPrint.Enabled & " cs=" & X.BtnPrint.CanSelect)
                                                                        X.BtnPrint.PerformClick()
                                                                    End Sub)
            D.ShowDialog()
        End Using
        Console.WriteLine("DBG4 seen=" & Seen & " op=[" & D.PrintOpID & "] sql=[" & D.SqlTypefrm & "]")
        Try
            Dim Print = New Reports.ClsReport
            Print.SetvaluesForReport("select 1 as A", New Reports.DSReport, "x.rpt", "ViewBouns")
            Dim V = New Reports.FrmMainReport
            V.Show()
            Console.WriteLine("DBG6 shown " & V.IsDisposed)
        Catch ex As Exception
            Console.WriteLine("DBG6 " & ex.ToString())
        End Try
    End Sub
End Class
