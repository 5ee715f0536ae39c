' Windows form for adding, editing and deleting calendar events in the EventsCalander table,
' listed by the date shown in DateEvent. On load it fills the combo boxes and the event list,
' reads the user's permission string, sets the buttons, then shows the first listed event. The
' form switches between a browse mode (BTNENABLEDTRUE: inputs locked, list usable) and an edit
' mode (BtnEnableFalse: inputs open, list locked). New and Edit enter edit mode and set X, which
' Save reads to choose INSERT or UPDATE. Each write opens its own connection, runs one
' parameterized command, logs the action through SaveAllTransfer, and refreshes the list when a
' row was affected.
Imports System.Data.SqlClient
Imports System.Data
Public Class FrmCalendarEvcent
    Dim Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Read by BTNSAVEANDUPDATERECORD: False (set by New) selects INSERT and True (set by Edit)
    ''' selects UPDATE. It starts as True, so a save made before New has been pressed runs UPDATE.
    ''' </summary>
    Dim X As Boolean = True
    Dim ClsPer As New Classes.ClsPermissions

    ''' <summary>
    ''' Optional date text the caller sets before the form loads; when it is not empty it replaces
    ''' DateEvent's text, so FillCom lists events for that date.
    ''' </summary>
    Public DtNow As String = ""
    Private Sub FrmCalendarEvcent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ar-Sa keeps the designed layout, en-Us mirrors the group box contents through flipflop,
        ' and any other value also keeps the designed layout.
        If currentLanguage = "ar-Sa" Then
        ElseIf currentLanguage = "en-Us" Then
            flipflop()
        End If

        If DtNow <> "" Then
            DateEvent.Text = DtNow
        End If

        ' FillCom must run after the DtNow assignment because it lists events by the current
        ' DateEvent text.
        Call Me.FillCom()
        fillComBox()

        '========================================================

        PermissionString = Clsmain.GetEnter6("UserDataPermission", "PermssisonString", "UserID", UserLoginID, "BranchID", BranchID)
        ' BTNENABLEDTRUE turns every button on, so it has to run before SetThisFormPermissions and
        ' ArchiveFiles, which can only turn buttons off; in the reverse order the user would get
        ' buttons their rights do not allow.
        Call BTNENABLEDTRUE()
        SetThisFormPermissions()
        ArchiveFiles()

        If LisBSearch.Items.Count > 0 Then LisBSearch.SelectedIndex = 0
        ' The handler is also called directly so the fields are loaded right after the list is
        ' filled; any read error is caught, which leaves the fields as they are when the list is
        ' empty.
        LisBSearch_SelectedIndexChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Both queries return a code followed by two name columns and are bound through filldataset
    ''' with the same DataSet. Setting SelectedValue to 0 uses the same value that ShowEvents writes
    ''' back when a stored code is "0".
    ''' </summary>
    Public Sub fillComBox()

        Dim DS As New DataSet
        Dim Sql As String

        Sql = "SELECT MDCode,MName,MName FROM MainData where MFrmValue=5 and MBranchID=" & BranchID & ""
        Clsmain.filldataset(CmbCostCenter, DS, Sql, "2")
        CmbCostCenter.SelectedValue = 0

        Sql = "SELECT EmployeeCode,EmployeeNameA,EmployeeNameE FROM EmployeesDetails"
        Clsmain.filldataset(CmbEmpName, DS, Sql, "2")
        CmbEmpName.SelectedValue = 0

    End Sub
    ''' <summary>
    ''' Mirrors each direct child of every top-level GroupBox: new Left = group width - (Left +
    ''' Width). Example: a 400-wide group with a control at Left 20 and Width 100 moves that control
    ''' to Left 280. Controls nested deeper, or outside a GroupBox, keep their positions.
    ''' </summary>
    Public Sub flipflop()

        For Each ctrlParent As Control In Me.Controls
            If TypeOf ctrlParent Is GroupBox Then

                For Each ctrlChild As Control In ctrlParent.Controls

                    With ctrlChild
                        .Location = New Point(Val(ctrlParent.Width - (ctrlChild.Left + ctrlChild.Width)), ctrlChild.Top)
                    End With

                Next
            End If

        Next

    End Sub
    ''' <summary>
    ''' When the global FYear flag is set, every editing button is turned off regardless of
    ''' permissions; Exit stays as it was.
    ''' </summary>
    Public Sub ArchiveFiles()

        If FYear Then
            BtnUndo.Enabled = False
            BtnSave.Enabled = False
            BtnNew.Enabled = False
            BtnEdit.Enabled = False
            BtnDelete.Enabled = False

        End If


    End Sub

    ''' <summary>
    ''' Each of New, Edit and Delete is enabled only when the permission string contains its code
    ''' (656, 657, 658). This overrides the blanket enabling done by BTNENABLEDTRUE.
    ''' </summary>
    Private Sub SetThisFormPermissions()
        BtnNew.Enabled = ClsPer.HasPermission(PermissionString, 656)
        BtnEdit.Enabled = ClsPer.HasPermission(PermissionString, 657)
        BtnDelete.Enabled = ClsPer.HasPermission(PermissionString, 658)
    End Sub
    ''' <summary>
    ''' Rebuilds LisBSearch through FILLCOMBOBOX6 from EventsCalander, using EventDate and the
    ''' current DateEvent text; ShowEvents later reads the selected item's SelectedValue as an event
    ''' ID.
    ''' </summary>
    Sub FillCom()
        Clsmain.FILLCOMBOBOX6("EventsCalander", "EventTitel", "ID", "EventDate", DateEvent.Text, LisBSearch)

    End Sub
    ''' <summary>
    ''' Clears only the title and the notes. ID, date, time, type, employee and cost center keep
    ''' their last values until BTNADDRECORD or ShowEvents sets them.
    ''' </summary>
    Private Sub CLEARDATA()
        TxtTritel.Text = ""
        TxtDetialsEvent.Text = ""


    End Sub
  
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Call BTNADDRECORD()

    End Sub
    ''' <summary>
    ''' X = False makes the next save an INSERT. The new ID comes from MaxRecord2 over the ID
    ''' column, and the time defaults to the current time in 24-hour form (e.g. 14:05). The date is
    ''' not touched, so a new event takes the date currently shown. The type resets to its first
    ''' entry.
    ''' </summary>
    Sub BTNADDRECORD()
        X = False
        Call CLEARDATA()
        '======================
        Call BtnEnableFalse()
        '================
        TxtID.Text = Clsmain.MaxRecord2("EventsCalander", "ID")

        TimeEvent.Text = Format(Now, "HH:mm")

        CmbType.SelectedIndex = 0

        CmbEmpName.Focus()

    End Sub
    ''' <summary>
    ''' Recurses into each child before handling the control itself, so TextBoxes, ComboBoxes and
    ''' Panels at any depth are disabled. Other control types, including GroupBox containers and
    ''' buttons, keep their own state.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)
        For Each ctrb As Control In root.Controls


            EnableFalseTextBox(ctrb)

            If TypeOf ctrb Is TextBox Then
                DirectCast(ctrb, TextBox).Enabled = False
            End If
            If TypeOf ctrb Is ComboBox Then
                DirectCast(ctrb, ComboBox).Enabled = False
            End If
            If TypeOf ctrb Is Panel Then
                DirectCast(ctrb, Panel).Enabled = False
            End If

        Next
    End Sub
    ''' <summary>
    ''' Counterpart of EnableFalseTextBox that enables the same three control types at every depth.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)
        For Each ctrb As Control In root.Controls


            EnableTrueTextBox(ctrb)

            If TypeOf ctrb Is TextBox Then
                DirectCast(ctrb, TextBox).Enabled = True
            End If
            If TypeOf ctrb Is ComboBox Then
                DirectCast(ctrb, ComboBox).Enabled = True
            End If
            If TypeOf ctrb Is Panel Then
                DirectCast(ctrb, Panel).Enabled = True
            End If

        Next
    End Sub
    ''' <summary>
    ''' Browse mode: Save and Undo are off, the other buttons are on, all inputs are locked, and the
    ''' event list can be used again.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        '  ========================
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        '=====
        BtnNew.Enabled = True
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        ' ====================
        Call EnableFalseTextBox(Me)
        LisBSearch.Enabled = True
    End Sub
    ''' <summary>
    ''' Edit mode: only Save and Undo work, and Exit is off, so Escape cannot close the form during
    ''' an edit. The list is locked because a selection change would call ShowEvents and overwrite
    ''' the fields being edited.
    ''' </summary>
    Private Sub BtnEnableFalse()
        '===========
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        '=====
        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        ' ==============================================
        Call EnableTrueTextBox(Me)
        LisBSearch.Enabled = False
    End Sub
    ''' <summary>
    ''' Nothing is written when Validations fails; the form stays in edit mode with focus on the
    ''' first empty field.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        Dim GREN As Boolean
        GREN = Validations()
        If GREN = True Then

            If X = False Then
                Call SAVERECORD()
            ElseIf X = True Then
                Call UPDATERECORD()
            End If
        End If

    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Call BTNSAVEANDUPDATERECORD()
    End Sub
    ''' <summary>
    ''' Checks the title first, then the notes, and treats whitespace-only text as empty. Only the
    ''' first failing field gets focus, and no message is shown.
    ''' </summary>
    Function Validations() As Boolean



        Validations = True

        If TxtTritel.Text.Trim = "" Then
            TxtTritel.Focus()
            Validations = False
        ElseIf TxtDetialsEvent.Text.Trim = "" Then
            TxtDetialsEvent.Focus()
            Validations = False
        End If


    End Function
    ''' <summary>
    ''' The values are bound by index in the order the parameters were added (0 to 8). EventType
    ''' stores CmbType's index, not its text, and the date and time are stored as text. An ID that
    ''' does not convert to an Int raises an error, which the Catch shows.
    ''' </summary>
    Sub SAVERECORD()
        Dim SqlConn As New SqlConnection
        SqlConn.ConnectionString = SqlConstring
        SqlConn.Open()
        Dim SqlCmd As New SqlCommand
        SqlCmd.Connection = SqlConn
        SqlCmd.CommandType = CommandType.Text
        Try

            SqlCmd.CommandText = "INSERT INTO [EventsCalander] ([ID],[EventTitel],[EventDate],[EventTime],[EventNotes],[EventType],[EmployeeCode],[CostCenterID],[BranchID]) VALUES(@ID,@EventTitel,@EventDate,@EventTime,@EventNotes,@EventType,@EmployeeCode,@CostCenterID,@BranchID)"

            SqlCmd.Parameters.Add("@ID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add("@EventTitel", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add("@EventDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add("@EventTime", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add("@EventNotes", SqlDbType.NText).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add("@EventType", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add("@CostCenterID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input

            SqlCmd.Parameters(0).Value = TxtID.Text
            SqlCmd.Parameters(1).Value = TxtTritel.Text
            SqlCmd.Parameters(2).Value = DateEvent.Text
            SqlCmd.Parameters(3).Value = TimeEvent.Text
            SqlCmd.Parameters(4).Value = TxtDetialsEvent.Text
            SqlCmd.Parameters(5).Value = CmbType.SelectedIndex
            SqlCmd.Parameters(6).Value = CmbEmpName.SelectedValue
            SqlCmd.Parameters(7).Value = CmbCostCenter.SelectedValue
            SqlCmd.Parameters(8).Value = BranchID
            Dim Result As Integer
            ' The connection is opened before the Try block, so a failure to connect is not caught
            ' here. Any other exception is shown to the user and leaves the form in editing mode.
            Result = SqlCmd.ExecuteNonQuery

            ' The log call runs whenever ExecuteNonQuery returns, before Result is checked. The
            ' third argument is 0 here, 1 in UPDATERECORD and 2 in DELETEDRECORD.
            Clsmain.SaveAllTransfer("إضافه حدث", 218, 0, TxtID.Text, BranchID)

            ' Only when a row was written does the form return to browse mode and reload the list;
            ' otherwise it stays in edit mode.
            If Result > 0 Then

                Call BTNENABLEDTRUE()
                Me.FillCom()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        ' These steps run after both success and a caught exception, so the command and connection
        ' are released either way.
        SqlCmd.Dispose()
        SqlConn.Close()

    End Sub
    Sub UPDATERECORD()
        Dim SqlConn As New SqlConnection
        SqlConn.ConnectionString = SqlConstring
        SqlConn.Open()
        Dim SqlCmd As New SqlCommand
        SqlCmd.Connection = SqlConn
        SqlCmd.CommandType = CommandType.Text
        Try

            SqlCmd.CommandText = "Update  [EventsCalander] set  [EventTitel]=@EventTitel,[EventDate]=@EventDate,[EventTime]=@EventTime,[EventNotes]=@EventNotes,[EventType]=@EventType,[EmployeeCode]=@EmployeeCode,[CostCenterID]=@CostCenterID,[BranchID]=@BranchID Where [ID]=@ID"

            SqlCmd.Parameters.Add("@ID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add("@EventTitel", SqlDbType.NVarChar, 100).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add("@EventDate", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add("@EventTime", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add("@EventNotes", SqlDbType.NText).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add("@EventType", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add("@EmployeeCode", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add("@CostCenterID", SqlDbType.Int).Direction = ParameterDirection.Input
            SqlCmd.Parameters.Add("@BranchID", SqlDbType.Int).Direction = ParameterDirection.Input

            SqlCmd.Parameters(0).Value = TxtID.Text
            SqlCmd.Parameters(1).Value = TxtTritel.Text
            SqlCmd.Parameters(2).Value = DateEvent.Text
            SqlCmd.Parameters(3).Value = TimeEvent.Text
            SqlCmd.Parameters(4).Value = TxtDetialsEvent.Text
            SqlCmd.Parameters(5).Value = CmbType.SelectedIndex
            SqlCmd.Parameters(6).Value = CmbEmpName.SelectedValue
            SqlCmd.Parameters(7).Value = CmbCostCenter.SelectedValue
            SqlCmd.Parameters(8).Value = BranchID
            Dim Result As Integer
            Result = SqlCmd.ExecuteNonQuery
            Clsmain.SaveAllTransfer("تعديل حدث", 218, 1, TxtID.Text, BranchID)

            If Result > 0 Then

                Call BTNENABLEDTRUE()
                Dim Position As Integer
                ' The list position is saved before FillCom rebuilds the list and restored only if
                ' it is still in range. For example, position 3 in a rebuilt list of 3 items is
                ' not restored. Restoring the index can raise SelectedIndexChanged, which reloads
                ' the fields from the stored row.
                Position = LisBSearch.SelectedIndex
                Call Me.FillCom()
                If Position < LisBSearch.Items.Count Then LisBSearch.SelectedIndex = Position

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        SqlCmd.Dispose()
        SqlConn.Close()
    End Sub
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNUPDATERECORD()
    End Sub
    ''' <summary>
    ''' An empty employee combo text counts as no event loaded. A user without permission 581 must
    ''' pass the PIN dialog, and a P of 0 ends the method. Only after both checks does X = True send
    ''' the next save to UPDATE.
    ''' </summary>
    Sub BTNUPDATERECORD()
        If CmbEmpName.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectEditN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        If Not ClsPer.HasPermission(PermissionString, 581) Then
            Dim FrmConfirm As New Classes.FrmConfimPasswordPIN
            FrmConfirm.ShowDialog()
            If FrmConfirm.P = 0 Then
                Exit Sub
            End If
        End If
        X = True
        BtnEnableFalse()
    End Sub
    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click

        BTNUNDORECORD()

    End Sub
    ''' <summary>
    ''' Discards edits by reloading the selected list item from the database. After a cancelled New,
    ''' this shows the event that is still selected in the list.
    ''' </summary>
    Sub BTNUNDORECORD()
        Call BTNENABLEDTRUE()
        ShowEvents(LisBSearch.SelectedValue)
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Call DELETEDRECORD()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        ' Enter queues a Tab keystroke to move focus to the next field. It then falls through to
        ' normal processing because no shortcut below matches it.
        If keyData = Keys.Return Then
            SendKeys.Send("{TAB}")
        End If

        ' Each shortcut runs only when its button is enabled, so keys obey the same permission and
        ' mode rules as the buttons. A key whose action runs is handled here; any other key goes on
        ' to normal processing.
        If keyData = (Keys.F8) Then

            If BtnDelete.Enabled = True Then
               
                Call DELETEDRECORD()
                Return True
            Else
            End If
        End If

        If keyData = (Keys.F2) Then

            If BtnNew.Enabled = True Then
                Call BTNADDRECORD()
                Return True

            Else
            End If
        End If
        If keyData = (Keys.F6) Then

            If BtnUndo.Enabled = True Then
                Call BTNUNDORECORD()
                Return True
            Else
            End If
        End If
        If keyData = (Keys.F3) Then

            If BtnEdit.Enabled = True Then
                Call BTNUPDATERECORD()
                Return True
            Else
            End If
        End If
        If keyData = (Keys.F5) Then

            If BtnSave.Enabled = True Then
                Call BTNSAVEANDUPDATERECORD()
                Return True

            Else

            End If
        End If
        If keyData = (Keys.Escape) Then

            If BtnExit.Enabled = True Then
                Me.Close()
                Return True

            Else

            End If
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' A loaded ID is required. The Yes/No prompt defaults to No, and the permission and PIN check
    ''' happens only after the user answers Yes.
    ''' </summary>
    Sub DELETEDRECORD()
        If TxtID.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            Exit Sub
        End If
        Dim Cc As String
        Cc = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)

        If Cc = vbYes Then
            If Not ClsPer.HasPermission(PermissionString, 581) Then
                Dim FrmConfirm As New Classes.FrmConfimPasswordPIN
                FrmConfirm.ShowDialog()
                If FrmConfirm.P = 0 Then
                    Exit Sub
                End If
            End If
            Dim SqlConn As New SqlConnection
            SqlConn.ConnectionString = SqlConstring
            SqlConn.Open()
            Dim SqlCmd As New SqlCommand
            SqlCmd.Connection = SqlConn
            SqlCmd.CommandType = CommandType.Text
            Try
                SqlCmd.CommandText = "Delete from dbo.EventsCalander   where  ID =@ID"
                SqlCmd.Parameters.Add("@ID", SqlDbType.Int).Value = TxtID.Text
                Dim Result As Integer
                Result = SqlCmd.ExecuteNonQuery
                Clsmain.SaveAllTransfer("حذف حدث", 218, 2, TxtID.Text, BranchID)
                ' On success only the title and notes are cleared and the list is rebuilt; the
                ' other fields and the current mode are left as they were.
                If Result > 0 Then
                    Call CLEARDATA()
                    Call Me.FillCom()
                End If
            Catch ex As Exception
                ' Any delete failure shows a fixed message instead of the exception text.
                MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
            End Try
            SqlCmd.Dispose()
            SqlConn.Close()

        Else
            Exit Sub
        End If

    End Sub

    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ' Errors from ShowEvents are discarded, so browsing the list never shows an error
            ' message.
            ShowEvents(LisBSearch.SelectedValue)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sets Handled for every key except Backspace (code 8), so only Backspace passes through.
    ''' </summary>
    Private Sub TxtAccountNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub
    ''' <summary>
    ''' Loads one event by ID into the fields, and changes nothing if no row matches. A stored code
    ''' of "0" is set as the Integer 0, to match the value fillComBox selects; other codes are set
    ''' as strings. The EventType text converts back to the CmbType index that SAVERECORD stored.
    ''' The reader and connection are closed on both the success and the error paths.
    ''' </summary>
    Function ShowEvents(ByVal ValueID As String)
        Dim SqlConn As New SqlConnection
        Dim dr As SqlClient.SqlDataReader = Nothing
        Try
            SqlConn.ConnectionString = SqlConstring
            Dim SqlCmd As New SqlCommand
            SqlCmd.Connection = SqlConn
            SqlConn.Open()
            SqlCmd.CommandText = "select * from EventsCalander where ID =@ID"
            SqlCmd.Parameters.Add("@ID", SqlDbType.Int).Value = ValueID
            dr = SqlCmd.ExecuteReader
            If dr.Read() Then
                TxtID.Text = dr("ID").ToString
                CmbEmpName.SelectedValue = If(dr("EmployeeCode").ToString = "0", 0, dr("EmployeeCode").ToString)
                CmbCostCenter.SelectedValue = If(dr("CostCenterID").ToString = "0", 0, dr("CostCenterID").ToString)
                DateEvent.Text = dr("EventDate").ToString
                TimeEvent.Text = dr("EventTime").ToString
                TxtTritel.Text = dr("EventTitel").ToString
                TxtDetialsEvent.Text = dr("EventNotes").ToString
                CmbType.SelectedIndex = dr("EventType").ToString
            End If
            dr.Close()
            SqlConn.Close()
        Catch ex As Exception
            If dr IsNot Nothing Then dr.Close()
            SqlConn.Close()
        End Try

    End Function
    ''' <summary>
    ''' Lets digits, Enter (13), Backspace (8) and NUL (0) through; every other character is
    ''' blocked.
    ''' </summary>
    Private Sub TxtBranchNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 0 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If

    End Sub

    Private Sub TxtBranchNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BTNPRINTED()

    End Sub

    Function BTNPRINTED()
        Try


        Catch ex As Exception
        End Try
    End Function

    Private Sub CmbCostCenter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCostCenter.SelectedIndexChanged

    End Sub 
End Class
