Imports Xunit
Imports Xunit.Abstractions

Public Class ProbeTests
    Private ReadOnly Out As ITestOutputHelper
    Public Sub New(o As ITestOutputHelper)
        Out = o
    End Sub

    Shared Sub DumpCombos(C As Control, Log As Text.StringBuilder)
        For Each X As Control In C.Controls
            If TypeOf X Is ComboBox Then
                Dim B = CType(X, ComboBox)
                Log.AppendLine("  combo " & B.Name & " n=" & B.Items.Count & " idx=" & B.SelectedIndex & " val=" & If(B.SelectedValue Is Nothing, "Nothing", B.SelectedValue.GetType().Name & ":" & B.SelectedValue.ToString()) & " text=" & B.Text)
            ElseIf X.HasChildren AndAlso Not TypeOf X Is DataGridView Then
                DumpCombos(X, Log)
            ElseIf TypeOf X Is TextBox OrElse TypeOf X Is MaskedTextBox OrElse TypeOf X Is DateTimePicker Then
                Log.AppendLine("  text " & X.Name & "=" & X.Text)
            End If
        Next
    End Sub

    <Fact>
    Public Sub ProbeAll()
        Dim Names = Environment.GetEnvironmentVariable("PROBE_FORMS").Split(","c)
        Dim Con = TestSession.Login()
        Dim Log As New Text.StringBuilder
        Dim Handler As EventHandler(Of Runtime.ExceptionServices.FirstChanceExceptionEventArgs) =
            Sub(s, e)
                Dim m = e.Exception.GetType().Name & ": " & e.Exception.Message
                If m.Length > 300 Then m = m.Substring(0, 300)
                Log.AppendLine("   FCE " & m.Replace(vbLf, " "))
            End Sub
        AddHandler AppDomain.CurrentDomain.FirstChanceException, Handler
        Try
            Throw New Exception("selfcheck")
        Catch
        End Try
        For Each N In Names
            Log.AppendLine("== " & N)
            Using Boxes As New MessageBoxes(DialogResult.No)
                Try
                    Dim T = GetType(Accounting.FrmAccountLedger).Assembly.GetType("Accounting." & N, True, True)
                    Dim F As Form = Activator.CreateInstance(T)
                    F.Show()
                    Application.DoEvents()
                    DumpCombos(F, Log)
                    For Each B In {"BtnShow", "BtnPrint"}
                        Dim C = F.Controls.Find(B, True)
                        If C.Length > 0 Then
                            Log.AppendLine(" click " & B)
                            CType(C(0), Object).PerformClick()
                            Application.DoEvents()
                            For Each Fi In F.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
                                If Fi.FieldType Is GetType(SqlClient.SqlDataAdapter) AndAlso Fi.GetValue(F) IsNot Nothing Then
                                    Dim Q As String = CType(Fi.GetValue(F), SqlClient.SqlDataAdapter).SelectCommand.CommandText
                                    Log.AppendLine("  sql " & Fi.Name & ": " & If(Q.Length > 600, "…" & Q.Substring(Q.Length - 600), Q))
                                End If
                            Next
                            For Each G In F.Controls.Find("DGVINVOICE", True).Concat(F.Controls.Find("DataGridView1", True))
                                Log.AppendLine("  grid " & G.Name & " rows " & CType(G, DataGridView).Rows.Count)
                            Next
                        End If
                    Next
                    For Each Fm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If Fm.GetType().Name = "FrmMainReport" Then
                            Dim V = Fm.Controls.Find("CrystalReportViewer1", True)(0)
                            Dim D As Object = CType(V, Object).ReportSource
                            Log.AppendLine("  report " & D.FileName & " ds " & If(D.DataSource Is Nothing, "nothing", String.Join(",", CType(D.DataSource, DataSet).Tables.Cast(Of DataTable).Select(Function(x) x.TableName & ":" & x.Rows.Count))))
                            Fm.Close()
                        End If
                    Next
                    F.Close()
                Catch ex As Exception
                    Log.AppendLine(" EX " & ex.ToString())
                End Try
                Log.AppendLine(" boxes: " & String.Join(" | ", Boxes.Texts))
            End Using
        Next
        RemoveHandler AppDomain.CurrentDomain.FirstChanceException, Handler
        IO.File.WriteAllText("/tmp/acc14342/out.txt", Log.ToString())
    End Sub
End Class
Public Class ProbeCombo
    <Fact>
    Public Sub ComboSel()
        Dim F As New Form
        Dim C As New ComboBox
        F.Controls.Add(C)
        F.Show()
        Dim T As New DataTable
        T.Columns.Add("A") : T.Columns.Add("B")
        T.Rows.Add("0", "zero") : T.Rows.Add("5", "five")
        C.DisplayMember = "B" : C.ValueMember = "A" : C.DataSource = T
        C.SelectedValue = 5
        Dim r1 = C.SelectedIndex
        C.SelectedValue = "5"
        Dim r2 = C.SelectedIndex
        C.SelectedValue = 0
        Dim r3 = C.SelectedIndex
        Dim T2 As New DataTable
        T2.Columns.Add("A", GetType(Integer)) : T2.Columns.Add("B")
        T2.Rows.Add(0, "zero") : T2.Rows.Add(1, "one") : T2.Rows.Add(5, "five")
        C.DataSource = T2
        C.SelectedValue = "1"
        Dim r4 = C.SelectedIndex
        C.SelectedValue = 5
        Dim r5 = C.SelectedIndex
        C.SelectedValue = "0"
        Dim r6 = C.SelectedIndex
        C.DataSource = T
        C.SelectedValue = 5
        Dim r7 = C.SelectedIndex
        C.SelectedValue = 0
        Dim r8 = C.SelectedIndex
        IO.File.WriteAllText("/tmp/acc14342/format.txt", "[" & Format("yyyy/MM/dd HH:mm", "2024/03/01" + " 00:00") & "]")
        IO.File.WriteAllText("/tmp/acc14342/combo.txt", r1 & " " & r2 & " " & r3 & " | " & r4 & " " & r5 & " " & r6 & " | " & r7 & " " & r8)
        F.Close()
    End Sub
End Class
Public Class ProbeGrid
    <Fact>
    Public Sub GridSame()
        Dim F As New Form
        Dim G As New DataGridView
        F.Controls.Add(G)
        F.Show()
        Dim T As New DataTable
        T.Columns.Add("E", GetType(Integer)) : T.Columns.Add("S")
        T.Rows.Add(0, "a") : T.Rows.Add(0, "b")
        G.DataSource = T
        Application.DoEvents()
        Dim N As Integer = 0
        AddHandler G.CellValueChanged, Sub(s, e) N += 1
        G.Rows(0).Cells("E").Value = 1
        Dim a = N
        G.Rows(0).Cells("E").Value = 1
        Dim b = N
        G.Rows(0).Cells("S").Value = "a2"
        Dim c = N
        G.CurrentCell = G.Rows(1).Cells("S")
        G.BeginEdit(True)
        G.EditingControl.Text = "zz"
        G.EndEdit()
        Dim d = N
        IO.File.WriteAllText("/tmp/acc14342/grid.txt", a & " " & b & " " & c & " " & d & " " & T.Rows(1)("S"))
        F.Close()
    End Sub
End Class
