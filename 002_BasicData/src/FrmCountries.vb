' Maintains rows of the Country table on a Windows Forms screen, which can list, show, insert,
' update and delete them. LisBSearch is filled by FillCom, and a selection in it loads that row
' into four text boxes through ShowCountry. The field X decides whether Save inserts (set False by
' NEWRECORDE) or updates (set True by BTNEDITRECORD). BTNENABLEDTRUE and BtnEnableFalse switch
' between browse mode and edit mode, and function keys reach the same routines as the buttons.
' Edit and delete first check permission 581, and each insert, update or delete sends a
' SaveAllTransfer call with a different third argument (0, 1 or 3).
Imports System.Data.SqlClient
Imports Classes
Public Class FrmCountries
    ''' <summary>
    ''' Helper used here to fill the list, fetch message texts by key, get the next country code and
    ''' record SaveAllTransfer entries.
    ''' </summary>
    Dim Clsmain As New ClsClasses()
    Dim ClsPer As New ClsPermissions()
    ''' <summary>
    ''' True sends Save to UPDATERECORD and False sends it to SAVERECORD; it starts True, so Save
    ''' without a prior New updates.
    ''' </summary>
    Dim X As Boolean = True
    ''' <summary>
    ''' Holds the delete confirmation result, which is compared with vbYes in DELETERECORD.
    ''' </summary>
    Dim xd As String
    Dim ds As New DataSet
    ''' <summary>
    ''' Receives the new code after a successful insert, just before the form closes, so it can
    ''' still be read from outside once the form is gone.
    ''' </summary>
    Public COID As String = ""

    Private Sub FrmCountries_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        FillCom()
        BTNENABLEDTRUE()
    End Sub

    ''' <summary>
    ''' Binds LisBSearch to Country with the name column picked by currentLanguage; the test is an
    ''' exact string match, so any other value leaves the list unfilled.
    ''' </summary>
    Public Sub FillCom()

        If currentLanguage = "ar-Sa" Then

            Clsmain.FILLCOMBOBOX4("Country", "CConNameArb", "CountryID", Me.LisBSearch)

        ElseIf currentLanguage = "en-Us" Then

            Clsmain.FILLCOMBOBOX4("Country", "CConNameEng", "CountryID", Me.LisBSearch)

        End If
    End Sub
    ''' <summary>
    ''' Loads one row by parameterised query into the four text boxes; the function returns no
    ''' value, and the connection is closed in Finally on every path.
    ''' </summary>
    Public Function ShowCountry(ByVal CuID As String)
        Dim Conn As New SqlConnection
        Conn.ConnectionString = SqlConstring

        Try
            Conn.Open()

            Dim Command As New SqlCommand
            Dim Reader As SqlDataReader
            Command.Connection = Conn
            Dim str As String = ""

            str = "select * from Country  where CountryID = @CountryID"

            Command.CommandText = str
            Command.Parameters.AddWithValue("@CountryID", CuID)

            Reader = Command.ExecuteReader

            ' If no row matches, the fields keep their previous values. On an error the fields are
            ' cleared and the error is shown.
            If Reader.Read Then

                Me.TxtCodeCountry.Text = Reader.Item("CountryID").ToString
                Me.TxtNameCountA.Text = Reader.Item("CConNameArb").ToString
                Me.TxtNameCountE.Text = Reader.Item("CConNameEng").ToString
                Me.TxtZipCode.Text = Reader.Item("CKey").ToString
            End If

        Catch ex As Exception
            Me.TxtCodeCountry.Text = ""
            Me.TxtNameCountA.Text = ""
            Me.TxtNameCountE.Text = ""
            Me.TxtZipCode.Text = ""
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        Finally
            Conn.Close()
        End Try

    End Function
    ''' <summary>
    ''' Each shortcut runs its action only while the matching button is enabled, so the browse/edit
    ''' mode rules hold for keys too: for example, F5 in browse mode does nothing because BtnSave is
    ''' disabled. No value is returned, so the result is False and normal key processing still
    ''' follows.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            ' Enter is turned into Tab so focus moves to the next field.
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.F8 Then

            If Me.BtnDelete.Enabled = True Then

                DELETERECORD()
            Else

            End If

        End If
        If keyData = Keys.F2 Then

            If Me.BtnNew.Enabled = True Then

                NEWRECORDE()
            Else

            End If

        End If

        If keyData = Keys.F6 Then

            If Me.BtnUndo.Enabled = True Then

                UNDORECORD()
            Else

            End If

        End If

        If keyData = Keys.F3 Then

            If Me.BtnEdit.Enabled = True Then

                BTNEDITRECORD()
            Else

            End If

        End If

        If keyData = Keys.F5 Then

            If Me.BtnSave.Enabled = True Then

                BTNSAVEANDUPDATERECORD()
            Else

            End If
        End If

        If keyData = Keys.Escape Then

            If Me.BtnExit.Enabled = True Then
                Me.Close()
            Else

            End If

        End If
    End Function
    ''' <summary>
    ''' Recurses into every child before testing its type, so TextBoxes, ComboBoxes and Panels at
    ''' any depth are disabled. Buttons and the list box are not matched and are set separately.
    ''' </summary>
    Public Sub EnableFalseTextBox(ByVal root As Control)

        For Each ctrl As Control In root.Controls
            EnableFalseTextBox(ctrl)
            If TypeOf (ctrl) Is TextBox Then
                CType(ctrl, TextBox).Enabled = False
            End If
            If TypeOf (ctrl) Is ComboBox Then
                CType(ctrl, ComboBox).Enabled = False
            End If
            If TypeOf (ctrl) Is Panel Then
                CType(ctrl, Panel).Enabled = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mirror of EnableFalseTextBox that re-enables the same control types at every depth.
    ''' </summary>
    Public Sub EnableTrueTextBox(ByVal root As Control)

        For Each ctrl As Control In root.Controls
            EnableTrueTextBox(ctrl)
            If TypeOf (ctrl) Is TextBox Then
                CType(ctrl, TextBox).Enabled = True
            End If
            If TypeOf (ctrl) Is ComboBox Then
                CType(ctrl, ComboBox).Enabled = True
            End If
            If TypeOf (ctrl) Is Panel Then
                CType(ctrl, Panel).Enabled = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Browse mode: Save and Undo are off, the other buttons and the search list are on, and all
    ''' inputs are locked.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        Me.BtnUndo.Enabled = False
        Me.BtnSave.Enabled = False
        Me.BtnNew.Enabled = True
        Me.BtnEdit.Enabled = True
        Me.BtnExit.Enabled = True
        Me.BtnDelete.Enabled = True
        Me.LisBSearch.Enabled = True

        EnableFalseTextBox(Me)
    End Sub
    ''' <summary>
    ''' Edit mode: only Save and Undo stay active, and the search list and Exit (and so Escape) are
    ''' disabled until the edit is saved or undone.
    ''' </summary>
    Private Sub BtnEnableFalse()

        Me.BtnSave.Enabled = True
        Me.BtnUndo.Enabled = True
        Me.BtnNew.Enabled = False
        Me.BtnEdit.Enabled = False
        Me.BtnExit.Enabled = False
        Me.BtnDelete.Enabled = False
        Me.LisBSearch.Enabled = False

        EnableTrueTextBox(Me)
    End Sub

    Private Sub BtnExit_Click(sender As System.Object, e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Validations runs first, and nothing is written when it returns False.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If (Validations() = True) Then
            If X = False Then
                SAVERECORD()
            ElseIf X = True Then
                UPDATERECORD()
            End If
        End If

    End Sub

    Private Sub BtnSave_Click(sender As System.Object, e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()

    End Sub

    ''' <summary>
    ''' The connection is opened outside the Try, so a failure to open goes to the caller instead of
    ''' to the message box. Parameter values are set by index, which relies on the order of the Add
    ''' calls.
    ''' </summary>
    Private Sub SAVERECORD()

        Dim Conn As New SqlConnection
        Conn.ConnectionString = SqlConstring
        Dim Command As SqlClient.SqlCommand

        Conn.Open()
        Command = New SqlClient.SqlCommand
        Command.Connection = Conn
        Command.CommandType = CommandType.Text

        Try

            Command.Parameters.Clear()
            Command.CommandText = "Insert into Country  (CountryID,CConNameArb,CConNameEng,CKey) values (@CountryID,@CConNameArb,@CConNameEng,@CKey)"

            'Add
            Command.Parameters.Add("@CountryID", SqlDbType.Int).Direction = ParameterDirection.Input

            Command.Parameters.Add("@CConNameArb", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Command.Parameters.Add("@CConNameEng", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Command.Parameters.Add("@CKey", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            'Value
            Command.Parameters(0).Value = TxtCodeCountry.Text

            Command.Parameters(1).Value = TxtNameCountA.Text
            Command.Parameters(2).Value = TxtNameCountE.Text
            Command.Parameters(3).Value = TxtZipCode.Text

            ' The code text goes into an Int parameter; the key filter on TxtCodeCountry keeps it
            ' to digits. Any exception shows its message and leaves the form in edit
            ' mode.
            Dim RecAffected As Integer = Command.ExecuteNonQuery
            'insart to savealltransfer
            Clsmain.SaveAllTransfer("إضافة بلد", 20, 0, TxtCodeCountry.Text, 0)
            'End insart to savealltransfer
            If RecAffected > 0 Then
                ' COID is set before Close; the lines after it still run against the closing form.
                COID = TxtCodeCountry.Text
                Me.Close()
                TxtCodeCountry.ReadOnly = True

                BTNENABLEDTRUE()

                Me.BtnNew.Focus()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        Command.Dispose()
        Conn.Close()
    End Sub
    Private Sub BtnNew_Click(sender As System.Object, e As System.EventArgs) Handles BtnNew.Click

        NEWRECORDE()

    End Sub
    ''' <summary>
    ''' Prepares a blank record: clearing must come before the code is filled, or CLEARDATA would
    ''' wipe the proposed code, and the code box is left editable.
    ''' </summary>
    Private Sub NEWRECORDE()
        X = False
        Me.TxtCodeCountry.ReadOnly = False
        Call CLEARDATA()

        Me.TxtCodeCountry.Text = Clsmain.MaxRecord2("Country", "CountryID")

        Call BtnEnableFalse()

        Me.TxtNameCountA.Focus()

    End Sub

    Private Sub BTNEDITRECORD()
        ' Without permission 581 a PIN dialog is shown, and a P of 0 after it leaves the form in
        ' browse mode with X unchanged.
        If Not ClsPer.HasPermission(PermissionString, 581) Then
            Dim frmc As New FrmConfimPasswordPIN()
            frmc.ShowDialog()
            If frmc.P = 0 Then
                Return
            End If
        End If

        X = True
        BtnEnableFalse()
    End Sub
    ''' <summary>
    ''' Only the Arabic name is required, so an empty English name or key is accepted; Trim makes a
    ''' name of only spaces count as empty.
    ''' </summary>
    Public Function Validations() As Boolean
        Validations = True
        If Me.TxtNameCountA.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            Me.TxtNameCountA.Focus()
            Validations = False
        End If
    End Function
    ''' <summary>
    ''' Returns to browse mode with the code box read-only and X False.
    ''' </summary>
    Private Sub UNDORECORD()
        Me.BS.CancelEdit()
        X = False
        Me.TxtCodeCountry.ReadOnly = True
        BTNENABLEDTRUE()
    End Sub
    Private Sub BtnEdit_Click(sender As System.Object, e As System.EventArgs) Handles BtnEdit.Click

        BTNEDITRECORD()

    End Sub
    ''' <summary>
    ''' The update matches on CountryID, so the code itself is never changed. When no row matches,
    ''' the form silently stays in edit mode.
    ''' </summary>
    Private Sub UPDATERECORD()
        Dim Conn As New SqlConnection
        Conn.ConnectionString = SqlConstring
        Dim Command As SqlClient.SqlCommand

        Conn.Open()
        Command = New SqlClient.SqlCommand
        Command.Connection = Conn
        Command.CommandType = CommandType.Text

        Try

            Command.Parameters.Clear()
            Command.CommandText = "update Country set  CConNameArb=@CConNameArb,CConNameEng=@CConNameEng,CKey=@CKey where CountryID=@CountryID "

            'Add
            Command.Parameters.Add("@CountryID", SqlDbType.Int).Direction = ParameterDirection.Input

            Command.Parameters.Add("@CConNameArb", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Command.Parameters.Add("@CConNameEng", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            Command.Parameters.Add("@CKey", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            'Value
            Command.Parameters(0).Value = TxtCodeCountry.Text

            Command.Parameters(1).Value = TxtNameCountA.Text
            Command.Parameters(2).Value = TxtNameCountE.Text
            Command.Parameters(3).Value = TxtZipCode.Text

            Dim RecAffected As Integer = Command.ExecuteNonQuery
            'insart to savealltransfer
            Clsmain.SaveAllTransfer("تعديل بلد", 20, 1, TxtCodeCountry.Text, 0)
            'End insart to savealltransfer
            If RecAffected > 0 Then
                TxtCodeCountry.ReadOnly = True

                BTNENABLEDTRUE()

                Me.BtnNew.Focus()
                ' Reloads the list so that a changed name appears in it.
                Me.FillCom()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        Command.Dispose()
        Conn.Close()
    End Sub

    Private Sub BtnUndo_Click(sender As System.Object, e As System.EventArgs) Handles BtnUndo.Click
        UNDORECORD()

    End Sub
    Private Sub BtnDelete_Click(sender As System.Object, e As System.EventArgs) Handles BtnDelete.Click
        DELETERECORD()
    End Sub
    ''' <summary>
    ''' Order of steps: reject an empty code, ask for confirmation, check permission 581 (or the
    ''' PIN), then delete. Any exception shows the fixed NotDeleteN message, not the exception text.
    ''' After a successful delete the boxes are cleared and the list reloaded, and the mode stays
    ''' the same.
    ''' </summary>
    Private Sub DELETERECORD()

        If TxtCodeCountry.Text = "" Then

            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))

        Else

            ' Button2 makes No the default answer, so pressing Enter cancels the delete.
            xd = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)

            If xd = vbYes Then
                If Not ClsPer.HasPermission(PermissionString, 581) Then
                    Dim frmc As New FrmConfimPasswordPIN()
                    frmc.ShowDialog()
                    If frmc.P = 0 Then
                        Return
                    End If
                End If

                Dim Conn As New SqlConnection
                Conn.ConnectionString = SqlConstring
                Dim Command As SqlClient.SqlCommand

                Conn.Open()
                Command = New SqlClient.SqlCommand
                Command.Connection = Conn
                Command.CommandType = CommandType.Text

                Try

                    Command.CommandText = "Delete from dbo.country   where  CountryID =@CountryID"
                    Command.Parameters.AddWithValue("@CountryID", TxtCodeCountry.Text)

                    Dim Rec As Integer = Command.ExecuteNonQuery
                    'insart to savealltransfer
                    Clsmain.SaveAllTransfer("حذف بلد", 20, 3, TxtCodeCountry.Text, 0)
                    'End insart to savealltransfer
                    If Rec > 0 Then
                        CLEARDATA()
                        FillCom()

                    End If
                Catch ex As Exception
                    MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
                End Try
                Command.Dispose()
                Conn.Close()
            Else
                Return
            End If

        End If
    End Sub
    ''' <summary>
    ''' Only direct children of the form are visited, unlike the recursive enable helpers, so text
    ''' boxes inside containers keep their text. On Error Resume Next ignores failures.
    ''' </summary>
    Private Sub CLEARDATA()

        On Error Resume Next
        For Each ctrl As Control In Me.Controls
            If TypeOf ctrl Is TextBox Then
                ctrl.Text = ""
            End If
        Next
    End Sub

    Private Sub TxtCodeCountry_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCodeCountry.KeyPress
        ' Lets through Enter (13), Backspace (8) and characters IsNumeric accepts, and blocks all
        ' other keystrokes.
        If Not Asc(e.KeyChar) = 13 AndAlso Not Asc(e.KeyChar) = 8 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub LisBSearch_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ' Exceptions from loading the selected row are discarded here.
            Me.ShowCountry(LisBSearch.SelectedValue)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtNameCountA_GotFocus(sender As Object, e As System.EventArgs) Handles TxtNameCountA.GotFocus
        ' Switches the input language to Arabic while the Arabic name box has focus.
        SetKeyboardLanguage("ar-SA")
    End Sub

    Private Sub TxtNameCountA_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtNameCountA.TextChanged

    End Sub

    Private Sub TxtNameCountE_GotFocus(sender As Object, e As System.EventArgs) Handles TxtNameCountE.GotFocus
        ' Switches the input language to English for the English name box.
        SetKeyboardLanguage("en")
    End Sub

    Private Sub TxtNameCountE_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtNameCountE.TextChanged

    End Sub
End Class
