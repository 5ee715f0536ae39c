' Shows employees as a grid of buttons on Panel1, one row per department, filtered by the branch,
' department, status, nationality and gender combo boxes. Load fills the combos. The Shown event
' and each user-committed combo change call BuildRoomsPlan, which picks the departments query and
' hands it to DrawCars to lay out a label per department and a button per matching employee. Each
' button carries its employee code as its Name: hovering looks that code up for a tooltip, and
' clicking opens the employee form for it. A combo value of 0, or gender index 0, applies no
' filter on that field.
Imports System.Data.SqlClient
Public Class FrmEmployessMap
    ''' <summary>
    ''' One shared tooltip is reused for every button hover, so each hover replaces the previous
    ''' tip.
    ''' </summary>
    Dim Tolnits As New ToolTip
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' DrawCars overwrites this with each button's employee code as it draws, so afterwards it
    ''' holds the last code drawn.
    ''' </summary>
    Public IDRoom As String = ""
    Public ImgPath As String = Application.StartupPath + "\Images\"
    Private Sub FrmEmployessMap_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the combos are filled here; the plan is drawn in Shown, after these default
        ' selections are in place.
        FillComboBoxes()
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Enter is turned into Tab so the user can step through the filter combos with Enter,
        ' Escape closes the form, and every other key gets default handling.
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
            Return True
        End If
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Public Sub FillComboBoxes()
        Dim dataSet As New DataSet
        Dim sql As String = "SELECT BWCode,BWBrWaName,BWBrWaNameEng FROM BranchsAndWarehouse where BWType=0"
        Clsmain.filldataset(CmbBranchName, dataSet, sql, "1")
        ' Preselects the branch held in the shared BranchID value, so the first drawing is limited
        ' to that branch.
        CmbBranchName.SelectedValue = BranchID
        Dim dataSet2 As New DataSet
        sql = "SELECT DepartmentID,DepartmentNameA,DepartmentNameE FROM Departments"
        Clsmain.filldataset(CmbJobDepartment, dataSet2, sql, "1")
        ' Value 0 is what DrawCars reads as no department filter; status and nationality use the
        ' same rule below.
        CmbJobDepartment.SelectedValue = 0
        Dim dataSet4 As New DataSet
        sql = "SELECT StTypeID,StTypeNameA,StTypeNameE FROM EmpStatus"
        Clsmain.filldataset(CmbStatus, dataSet4, sql, "1")
        CmbStatus.SelectedValue = 0
        Dim dataSet3 As New DataSet
        sql = "SELECT CountryID,CConNameArb,CConNameEng FROM Country"
        Clsmain.filldataset(CmbNationality, dataSet3, sql, "1")
        CmbNationality.SelectedValue = 0
        ' Gender uses the index, not a value: 0 means all, while 1 and 2 become GenderID 1 and 2
        ' in DrawCars.
        CmbGender.SelectedIndex = 0
    End Sub
    Private Sub BuildRoomsPlan()
        Me.Panel1.Controls.Clear()
        Dim TypeSql As String = ""
        Dim statu As String = ""
        TypeSql = "Select * From  Departments "
        ' With a department chosen, the query gets an @DepartmentID placeholder, which DrawCars
        ' binds because it finds the name in the text.
        If Not CmbJobDepartment.SelectedValue = 0 Then
            TypeSql = TypeSql & " where DepartmentID = @DepartmentID "
        End If
        DrawCars(TypeSql, False)
    End Sub
    Private Sub CmbBranchName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbBranchName.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            ' Releasing Ctrl opens the shared search dialog; the Frm code picks which search it
            ' runs, and an NOR of "0" means nothing was picked. On Error Resume Next ignores any
            ' error in the dialog or the assignment.
            Case Keys.ControlKey
                Dim FrmSearchNameDocuments As New FrmSearchData
                FrmSearchNameDocuments.Frm = "16"
                FrmSearchNameDocuments.ShowDialog()
                If FrmSearchNameDocuments.NOR <> "0" Then
                    ' Setting SelectedValue in code does not raise SelectionChangeCommitted, so
                    ' the plan is not redrawn by this choice alone.
                    CmbBranchName.SelectedValue = FrmSearchNameDocuments.NOR
                End If
        End Select
    End Sub
    Private Sub CmbJobDepartment_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbJobDepartment.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FrmSearchCustomers As New FrmSearchData
                FrmSearchCustomers.Frm = "17"
                FrmSearchCustomers.ShowDialog()
                If FrmSearchCustomers.NOR <> "0" Then
                    CmbJobDepartment.SelectedValue = FrmSearchCustomers.NOR
                End If
        End Select
    End Sub
    Private Sub CmbStatus_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbStatus.KeyUp
        On Error Resume Next
        Select Case e.KeyCode
            Case Keys.ControlKey
                Dim FrmSearchCustomers As New FrmSearchData
                FrmSearchCustomers.Frm = "18"
                FrmSearchCustomers.ShowDialog()
                If FrmSearchCustomers.NOR <> "0" Then
                    CmbStatus.SelectedValue = FrmSearchCustomers.NOR
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Draws one row per department: a name label on the left, then one 50x50 button per matching
    ''' employee. Any error is caught and its message is shown, and the panel keeps whatever was
    ''' added before it.
    ''' </summary>
    Private Sub DrawCars(ByVal TypeSql As String, ByVal ShowDue As Boolean)
        ' Clearing here as well means a direct call also starts from an empty panel.
        Me.Panel1.Controls.Clear()
        Dim cn As SqlConnection = Nothing
        Dim dr As SqlDataReader = Nothing
        Try
            Dim TypeCar As String = ""
            Dim TypeCarS As String = ""
            Dim cmd As SqlCommand
            cn = New SqlClient.SqlConnection
            cn.ConnectionString = SqlConstring
            cmd = New SqlClient.SqlCommand(TypeSql, cn)
            ' The parameter is bound only when BuildRoomsPlan added the placeholder, so the
            ' all-departments query runs with none.
            If TypeSql.Contains("@DepartmentID") Then
                cmd.Parameters.AddWithValue("@DepartmentID", CmbJobDepartment.SelectedValue)
            End If
            cn.Open()
            dr = cmd.ExecuteReader
            Dim y As Short = 10
            Dim x As Short = 60
            Dim xx As Short = 0
            ' The second column of each Departments row is joined into a comma list. That value
            ' then serves as the department key for the label lookup and the employee query.
            Do While dr.Read
                TypeCar = TypeCar & dr(1).ToString & ","
            Loop
            ' The reader must be closed before another command runs on this same connection.
            dr.Close()
            If TypeCar.Length > 0 Then
                ' Drops the trailing comma before splitting, e.g. "3,5," becomes "3,5" and then
                ' {"3","5"}.
                TypeCar = Mid(TypeCar, 1, TypeCar.Length - 1)
                Dim TypeCarA As String() = Split(TypeCar, ",")
                Dim strTrav As String
                Dim TxtY As Integer = 0
                For Each strTrav In TypeCarA
                    Dim TxtX As Integer = 10
                    ' TypeCarS is reassigned here on every pass, so the clauses appended for one
                    ' department do not carry over to the next.
                    If CmbBranchName.SelectedValue = 0 Then
                        TypeCarS = "Select EmployeeCode,EmployeeNameA,EmployeeNameE,DepartmentID,BranchID,GenderID,Active From ViewEmployessStatus  where BranchID<>''"
                    Else
                        TypeCarS = "Select EmployeeCode,EmployeeNameA,EmployeeNameE,DepartmentID,BranchID,GenderID,Active From ViewEmployessStatus  where BranchID=@BranchID "
                    End If
                    ' Row layout: y is 10 and xx is 0, so each row adds 10 before its label and 45
                    ' after. Labels sit at y 10, 65, 120 and so on, 55 apart.
                    TxtY = TxtY + (xx + y)
                    Dim l1 As New Label
                    l1.AutoSize = False
                    ' This size is replaced by the 90x50 set a few lines below.
                    l1.Size = New Point(x, y)
                    l1.Name = strTrav
                    If currentLanguage = "ar-Sa" Then
                        l1.Text = Clsmain.GetEnter4("Departments", "DepartmentNameA", "DepartmentID", strTrav)
                    Else
                        l1.Text = Clsmain.GetEnter4("Departments", "DepartmentNameE", "DepartmentID", strTrav)
                    End If
                    l1.ForeColor = Color.Navy
                    l1.BackColor = Color.LightYellow
                    l1.Font = New Font("Times New Roman", 11, FontStyle.Bold, GraphicsUnit.Point, 0)
                    l1.TextAlign = ContentAlignment.MiddleCenter
                    l1.Size = New Size(90, 50)
                    l1.RightToLeft = Windows.Forms.RightToLeft.No
                    l1.Location = New Point(TxtX, TxtY)
                    TxtY = TxtY + 45
                    l1.BorderStyle = BorderStyle.FixedSingle
                    l1.ImageAlign = ContentAlignment.TopCenter
                    Me.Panel1.Controls.Add(l1)
                    ' Each optional clause added here has a matching parameter bound below under
                    ' the same test, so the placeholders and parameters stay in step.
                    If Not CmbNationality.SelectedValue = 0 Then
                        TypeCarS = TypeCarS & " and Nationality = @Nationality "
                    End If
                    If Not CmbStatus.SelectedValue = 0 Then
                        TypeCarS = TypeCarS & " and Status = @Status "
                    End If
                    ' Gender is written into the SQL as a literal 1 or 2 rather than a parameter;
                    ' index 0 adds nothing.
                    If Not CmbGender.SelectedIndex = 0 Then
                        If CmbGender.SelectedIndex = 1 Then
                            TypeCarS = TypeCarS & " and GenderID = 1"
                        ElseIf CmbGender.SelectedIndex = 2 Then
                            TypeCarS = TypeCarS & " and GenderID = 2"
                        End If
                    End If
                    ' The department clause always comes last and is always bound, so each pass
                    ' returns only that row's employees.
                    TypeCarS = TypeCarS & " and  DepartmentID=@DepartmentID order by EmployeeCode"
                    cmd = New SqlClient.SqlCommand(TypeCarS, cn)
                    If Not CmbBranchName.SelectedValue = 0 Then
                        cmd.Parameters.AddWithValue("@BranchID", CmbBranchName.SelectedValue)
                    End If
                    If Not CmbNationality.SelectedValue = 0 Then
                        cmd.Parameters.AddWithValue("@Nationality", CmbNationality.SelectedValue)
                    End If
                    If Not CmbStatus.SelectedValue = 0 Then
                        cmd.Parameters.AddWithValue("@Status", CmbStatus.SelectedValue)
                    End If
                    cmd.Parameters.AddWithValue("@DepartmentID", strTrav)
                    dr = cmd.ExecuteReader
                    If dr.HasRows Then
                        Dim Wy As Short = 80
                        Dim Wx As Short = 60
                        Dim Wxx As Short = 0
                        ' Each row restarts at x 60, and each button adds 60 first, so buttons sit
                        ' at 120, 180, 240… with 10 px gaps between the 50 px buttons.
                        TxtX = Math.Abs(x)
                        Do While dr.Read
                            Dim tt As New ToolTip
                            Dim b3 As New Button
                            b3.Margin = New Padding(0)
                            b3.AutoSize = False
                            b3.Size = New Point(Wx, Wy)
                            b3.TextAlign = ContentAlignment.BottomCenter
                            b3.Text = dr("EmployeeCode")
                            TxtX = TxtX + (Wxx + Wx)
                            ' TxtY was already advanced by 45 for the label, so subtracting 45
                            ' lines the button's top up with its department label.
                            b3.Location = New Point(TxtX, TxtY - 45)
                            b3.BackColor = Color.Transparent
                            b3.Name = dr("EmployeeCode")
                            b3.RightToLeft = Windows.Forms.RightToLeft.No
                            b3.ForeColor = Color.White
                            b3.Font = New Font("Tahoma", 7, FontStyle.Bold, GraphicsUnit.Point, 0)
                            b3.Size = New Size(50, 50)
                            b3.TextAlign = ContentAlignment.BottomCenter
                            IDRoom = b3.Name
                            ' Handlers are attached per button, so each reacts through its own
                            ' Name: hover shows the name tooltip and click opens the employee.
                            AddHandler b3.MouseHover, AddressOf AddMouseOvercarsToolTipData
                            AddHandler b3.Click, AddressOf DoubleClickRooms
                            b3.FlatStyle = FlatStyle.Popup
                            ' GenderID is compared with "1" and "2"; any other value leaves the
                            ' button without an image.
                            If dr("GenderID") = "1" Then
                                b3.BackgroundImage = My.Resources.Man
                            ElseIf dr("GenderID") = "2" Then
                                b3.BackgroundImage = My.Resources.Woman

                            End If
                            ' Active "0" colours the button green-yellow and "1" pink; other
                            ' values keep the transparent back colour.
                            If dr("Active") = "0" Then
                                b3.BackColor = Color.GreenYellow
                            ElseIf dr("Active") = "1" Then
                                b3.BackColor = Color.Pink
                            End If
                            b3.BackgroundImageLayout = ImageLayout.Center
                            b3.Cursor = Cursors.Hand
                            b3.ImageAlign = ContentAlignment.TopCenter
                            Me.Panel1.Controls.Add(b3)
                        Loop
                    End If
                    ' Closed on every pass, rows or not, so the next department's ExecuteReader
                    ' can run on the shared connection.
                    dr.Close()
                Next
            End If
            cn.Close()
        Catch ex As Exception
            ' On an error the message is shown, and the panel keeps whatever labels and buttons
            ' were already added.
            MessageBox.Show(ex.Message)
        Finally
            ' These run after success or failure; closing an already closed reader or connection
            ' is harmless in ADO.NET.
            If dr IsNot Nothing Then dr.Close()
            If cn IsNot Nothing Then cn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Wired to Click, not double-click. It reads the employee code from the button's Name and
    ''' opens FrmEmployee non-modally under the same MDI parent, so several employees can be open
    ''' together.
    ''' </summary>
    Private Sub DoubleClickRooms(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim theBtn As New Button
        theBtn = sender
        Dim Frm As New FrmEmployee
        Frm.MdiParent = Me.MdiParent
        Frm.EmpID = theBtn.Name
        Frm.Show()
    End Sub
    Private Sub AddMouseOvercarsToolTipData(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim theBtn As New Button
        theBtn = sender
        Dim ToolTipdata As String = ""
        ' The lookup runs a query on every hover; its result is shown for 3000 ms, and if showing
        ' fails an empty tip is shown instead.
        ToolTipdata = carsInfoInCarPlaneStr(theBtn, True)
        Try
            Tolnits.Show(ToolTipdata.ToString, sender, 3000)
        Catch ex As Exception
            Tolnits.Show("", sender, 3000)
        End Try
    End Sub
    ''' <summary>
    ''' Returns EmployeeNameA from the first EmployeesDetails row for the button's employee code, or
    ''' an empty string when there is no row.
    ''' </summary>
    Public Function carsInfoInCarPlaneStr(ByVal ChkBx As Button, ByVal withDue As Boolean) As String
        Dim s1 As String = String.Empty
        Dim cmd As SqlCommand
        Dim cn As New SqlClient.SqlConnection
        cn.ConnectionString = SqlConstring
        Dim SQLS As String = "Select * from EmployeesDetails Where EmployeeCode=@EmployeeCode"
        cmd = New SqlClient.SqlCommand(SQLS, cn)
        cmd.Parameters.AddWithValue("@EmployeeCode", ChkBx.Name)
        ' The connection opens before Try, but once open the Finally below closes it even if
        ' reading throws.
        cn.Open()
        Try
        Dim dr As SqlDataReader
        dr = cmd.ExecuteReader
        If dr.HasRows Then
            Do While dr.Read
                Dim Str As String = ""
                Str = dr("EmployeeNameA").ToString
                s1 = Str
                ' Only the first matching row is used.
                Exit Do
            Loop
        End If
        dr.Close()
        Finally
            cn.Close()
        End Try
        Return s1
    End Function
    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Flag As Integer = 1
        ' Disposes every top-level panel, button and label except Panel1, BtnShow and the five
        ' named labels, then rebuilds the plan. Passes repeat until one disposes nothing, since
        ' Flag counts disposals per pass, so controls missed in one pass are caught in the next.
        Do Until Flag = 0
            Flag = 0
            For Each ctl As Control In Me.Controls
                If TypeOf ctl Is Panel Then
                    If ctl.Name = "Panel1" Then
                        Continue For
                    Else
                        Flag += 1
                        ctl.Dispose()
                    End If
                ElseIf TypeOf ctl Is Button Then
                    If ctl.Name = "BtnShow" Then
                        Continue For
                    Else
                        Flag += 1
                        ctl.Dispose()
                    End If
                ElseIf TypeOf ctl Is Label Then
                    If ctl.Name = "Label1" Or ctl.Name = "Label8" Or ctl.Name = "Label3" Or ctl.Name = "Label4" Or ctl.Name = "Label6" Then
                        Continue For
                    Else
                        Flag += 1
                        ctl.Dispose()
                    End If
                End If
            Next ctl
        Loop
        BuildRoomsPlan()
    End Sub
    Private Sub CmbJobDepartment_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbJobDepartment.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user's choice, so the selections set in
    ''' FillComboBoxes do not trigger drawing before Shown.
    ''' </summary>
    Private Sub CmbJobDepartment_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbJobDepartment.SelectionChangeCommitted
        BuildRoomsPlan()

    End Sub

    Private Sub CmbGender_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbGender.SelectedIndexChanged

    End Sub

    Private Sub CmbGender_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbGender.SelectionChangeCommitted
        BuildRoomsPlan()
    End Sub

    Private Sub CmbStatus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbStatus.SelectedIndexChanged

    End Sub

    Private Sub CmbStatus_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbStatus.SelectionChangeCommitted
        BuildRoomsPlan()
    End Sub

    Private Sub CmbNationality_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbNationality.SelectionChangeCommitted
        BuildRoomsPlan()
    End Sub

    Private Sub CmbBranchName_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CmbBranchName.SelectionChangeCommitted
        BuildRoomsPlan()
    End Sub

    Private Sub FrmEmployessMap_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' First drawing happens once the form is visible, after Load has set every filter to its
        ' default.
        BuildRoomsPlan()
    End Sub
End Class
