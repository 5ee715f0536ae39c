' Maintains the Cities table one city at a time. A country combo box filters a search list of
' cities; picking a city loads its fields into the text boxes, and toolbar buttons or function
' keys insert, update or delete the row with parameterized SQL. The form switches between a browse
' state, where New, Edit, Delete and Exit are enabled and inputs are disabled, and an edit state,
' where only Save and Undo are enabled. The X field decides what Save does, and each write that
' completes without an exception is then passed to Clsmain.SaveAllTransfer.
Imports System.Data.SqlClient

Public Class FrmCitys

    Private WithEvents BS As New System.Windows.Forms.BindingSource
    Private Clsmain As New Classes.ClsClasses
    ''' <summary>
    ''' Chooses the Save path: False runs SAVERECORD (insert) and True runs UPDATERECORD. It starts
    ''' True, NEWRECORDE and UNDORECORD set it False, and BTNEDITRECORD sets it True.
    ''' </summary>
    Dim X As Boolean = True
    Dim xd As String
    Dim ds As New DataSet
    ''' <summary>
    ''' Holds the new city code after a successful insert, set just before the form closes, so the
    ''' opener can read which city was added. It stays empty if nothing was inserted.
    ''' </summary>
    Public CIID As String = ""

    Private ClsPer As New Classes.ClsPermissions
    Private Sub FrmCitys_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The language strings must match exactly. Any other value leaves the country combo
        ' unfilled, and FillCom then filters by whatever the combo holds.
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX4("Country", "CConNameArb", "CountryID", Me.CmbCounrty)
        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX4("Country", "CConNameEng", "CountryID", Me.CmbCounrty)
        End If
        FillCom()
        BTNENABLEDTRUE()

    End Sub



    ''' <summary>
    ''' Reloads the search list with only the cities whose CountryID equals the selected country. It
    ''' runs at load, after a user-committed country change, and after a successful update or
    ''' delete, so the list follows the table.
    ''' </summary>
    Sub FillCom()
        If currentLanguage = "ar-Sa" Then
            Clsmain.FILLCOMBOBOX6("Cities", "CityNameArb", "CityID", "CountryID", Me.CmbCounrty.SelectedValue, Me.LisBSearch)
        ElseIf currentLanguage = "en-Us" Then
            Clsmain.FILLCOMBOBOX6("Cities", "CityNameEng", "CityID", "CountryID", Me.CmbCounrty.SelectedValue, Me.LisBSearch)
        End If
    End Sub
    ''' <summary>
    ''' Looks up one city by both the selected country and the given city id, then copies the row
    ''' into the four text boxes. If no row matches, the boxes keep their previous text, because
    ''' nothing is cleared on an empty read.
    ''' </summary>
    Public Function ShowCountry(ByVal CityIDValue As String)
        Dim sqlCon As New SqlClient.SqlConnection
        sqlCon.ConnectionString = SqlConstring
        Try
            sqlCon.Open()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = sqlCon
            Dim drd As SqlClient.SqlDataReader
            Dim str As String = ""


            str = "select * from Cities  where CountryID = @CountryID and CityID=@CityID"
            cmd.CommandText = str
            cmd.Parameters.AddWithValue("@CountryID", Me.CmbCounrty.SelectedValue)
            cmd.Parameters.AddWithValue("@CityID", CityIDValue)
            drd = cmd.ExecuteReader
            If drd.Read Then
                TxtCodeCountry.Text = drd.Item("CityID").ToString
                TxtNameCountA.Text = drd.Item("CityNameArb").ToString
                TxtNameCountE.Text = drd.Item("CityNameEng").ToString
                TxtZipCode.Text = drd.Item("CityKey").ToString
            End If

        Catch ex As Exception
            CLEARDATA()
            ' A failure while loading always clears the boxes, but the error is shown only when an
            ' id was actually passed.
            If CityIDValue IsNot Nothing Then
                MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
            End If
        Finally
            sqlCon.Close()
        End Try

    End Function

    ''' <summary>
    ''' Maps keys to the toolbar. Enter moves focus like Tab, F2 is New, F3 is Edit, F5 is Save, F6
    ''' is Undo, F8 is Delete and Escape closes the form. Each key acts only while its button is
    ''' enabled, so the keyboard follows the same browse/edit state as the mouse.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        If keyData = Keys.F8 Then
            If BtnDelete.Enabled = True Then
                DELETERECORD()
            Else
            End If
        End If
        If keyData = Keys.F2 Then
            If BtnNew.Enabled = True Then
                NEWRECORDE()
            Else
            End If
        End If
        If keyData = Keys.F6 Then
            If BtnUndo.Enabled = True Then
                UNDORECORD()
            Else
            End If
        End If
        If keyData = Keys.F3 Then
            If BtnEdit.Enabled = True Then
                BTNEDITRECORD()
            Else
            End If
        End If
        If keyData = Keys.F5 Then
            If BtnSave.Enabled = True Then
                BTNSAVEANDUPDATERECORD()
            Else
            End If
        End If
        If keyData = Keys.Escape Then
            If BtnExit.Enabled = True Then
                Me.Close()
            Else
            End If
        End If
    End Function

    ''' <summary>
    ''' Walks the control tree depth first, children before their parent, and disables every
    ''' TextBox, ComboBox and Panel it finds. EnableTrueTextBox mirrors it with True.
    ''' </summary>
    Sub EnableFalseTextBox(ByVal root As Control)
        Dim c As Control

        For Each c In root.Controls
            EnableFalseTextBox(c)

            If TypeOf c Is TextBox Then
                CType(c, TextBox).Enabled = False
            End If
            If TypeOf c Is ComboBox Then
                CType(c, ComboBox).Enabled = False
            End If
            If TypeOf c Is Panel Then
                CType(c, Panel).Enabled = False
            End If

        Next
    End Sub

    Sub EnableTrueTextBox(ByVal root As Control)
        Dim c As Control

        For Each c In root.Controls
            EnableTrueTextBox(c)

            If TypeOf c Is TextBox Then
                CType(c, TextBox).Enabled = True
            End If
            If TypeOf c Is ComboBox Then
                CType(c, ComboBox).Enabled = True
            End If
            If TypeOf c Is Panel Then
                CType(c, Panel).Enabled = True
            End If

        Next
    End Sub

    ''' <summary>
    ''' Browse state. The search list and country combo are re-enabled after the recursive disable,
    ''' because that pass also turned the combo off. Swapping the order would leave them unusable.
    ''' </summary>
    Private Sub BTNENABLEDTRUE()
        BtnUndo.Enabled = False
        BtnSave.Enabled = False
        BtnNew.Enabled = True
        BtnEdit.Enabled = True
        BtnExit.Enabled = True
        BtnDelete.Enabled = True
        EnableFalseTextBox(Me)
        LisBSearch.Enabled = True
        CmbCounrty.Enabled = True
    End Sub
    ''' <summary>
    ''' Edit state. The search list and country combo are locked, so the loaded city cannot change
    ''' while it is being edited.
    ''' </summary>
    Private Sub BtnEnableFalse()
        BtnSave.Enabled = True
        BtnUndo.Enabled = True
        BtnNew.Enabled = False
        BtnEdit.Enabled = False
        BtnExit.Enabled = False
        BtnDelete.Enabled = False
        EnableTrueTextBox(Me)
        LisBSearch.Enabled = False
        CmbCounrty.Enabled = False
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Nothing is written unless Validations passes.
    ''' </summary>
    Private Sub BTNSAVEANDUPDATERECORD()
        If Validations() = True Then
            If X = False Then
                SAVERECORD()
            Else
                If X = True Then
                    UPDATERECORD()
                End If
            End If
        End If
    End Sub
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        BTNSAVEANDUPDATERECORD()
        

    End Sub
    ''' <summary>
    ''' Inserts a row using the code, the selected country, both names and the key text.
    ''' </summary>
    Private Sub SAVERECORD()
        Dim sqlCon As New SqlConnection
        sqlCon.ConnectionString = SqlConstring
        sqlCon.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = sqlCon
        cmd.CommandType = CommandType.Text
        Try
            cmd.Parameters.Clear()
            cmd.CommandText = "Insert into Cities  (CityID,CountryID,CityNameArb,CityNameEng,CityKey) values (@CityID,@CountryID,@CityNameArb,@CityNameEng,@CKey)"
            cmd.Parameters.Add("@CityID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CountryID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CityNameArb", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CityNameEng", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CKey", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            ' The text values go into Int parameters. A non-numeric code fails at ExecuteNonQuery
            ' and ends in the Catch message.
            cmd.Parameters(0).Value = TxtCodeCountry.Text
            cmd.Parameters(1).Value = Me.CmbCounrty.SelectedValue
            cmd.Parameters(2).Value = TxtNameCountA.Text
            cmd.Parameters(3).Value = TxtNameCountE.Text
            cmd.Parameters(4).Value = TxtZipCode.Text

            Dim i As Integer = cmd.ExecuteNonQuery

            ' The third argument is 0 here, 1 in UPDATERECORD and 2 in DELETERECORD. The call runs
            ' whether or not a row was affected.
            Clsmain.SaveAllTransfer("إضافة مدينه", 21, 0, TxtCodeCountry.Text, 0)
            If i > 0 Then
                ' On success the form closes right after CIID is set.
                CIID = TxtCodeCountry.Text
                Me.Close()
                TxtCodeCountry.ReadOnly = True
                BTNENABLEDTRUE()
                BtnNew.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        sqlCon.Close()
    End Sub
    
   
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        NEWRECORDE()
    End Sub

    ''' <summary>
    ''' Clears the boxes before filling the code, so the code from Clsmain.MaxRecord2 is not wiped.
    ''' Focus then goes to the Arabic name.
    ''' </summary>
    Private Sub NEWRECORDE()

        X = False
        TxtCodeCountry.ReadOnly = False

        CLEARDATA()

        TxtCodeCountry.Text = Clsmain.MaxRecord2("Cities", "CityID")
        BtnEnableFalse()
        TxtNameCountA.Focus()

    End Sub

    Private Sub BTNEDITRECORD()
        ' Without permission 581, a PIN dialog is shown, and a P value of 0 cancels the edit.
        If Not ClsPer.HasPermission(PermissionString, 581) Then
            Dim fm As New Classes.FrmConfimPasswordPIN
            fm.ShowDialog()
            If fm.P = 0 Then
                Exit Sub
            End If
        End If
        X = True
        BtnEnableFalse()

    End Sub
    ''' <summary>
    ''' Only the Arabic name is required. For example, a name of "  " trims to empty, shows the
    ''' message and returns False.
    ''' </summary>
    Public Function Validations() As Boolean
        Dim valid As Boolean = True

        If TxtNameCountA.Text.Trim = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtNameCountA.Focus()
            valid = False
            ' Exit Function returns the function's own value, which was never assigned, so the
            ' result is False.
            Exit Function
        End If

        Return valid
    End Function

    ''' <summary>
    ''' Returns to browse state, and the next Save is set to insert mode. The text boxes keep
    ''' whatever was typed.
    ''' </summary>
    Private Sub UNDORECORD()
        Me.BS.CancelEdit()
        X = False
        TxtCodeCountry.ReadOnly = True
        BTNENABLEDTRUE()
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        BTNEDITRECORD()

    End Sub

    Private Sub UPDATERECORD()
        Dim sqlCon As New SqlConnection
        sqlCon.ConnectionString = SqlConstring
        sqlCon.Open()
        Dim cmd As New SqlCommand
        cmd.Connection = sqlCon
        cmd.CommandType = CommandType.Text

        Try
            cmd.Parameters.Clear()

            ' Matches on CityID alone, so the city can be moved to another country by changing the
            ' combo before Edit.
            cmd.CommandText = "update   Cities  set CountryID=@CountryID,CityNameArb=@CityNameArb,CityNameEng=@CityNameEng,CityKey=@CKey  where CityID=@CityID"
            cmd.Parameters.Add("@CityID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CountryID", SqlDbType.Int).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CityNameArb", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CityNameEng", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input
            cmd.Parameters.Add("@CKey", SqlDbType.NVarChar, 50).Direction = ParameterDirection.Input

            cmd.Parameters(0).Value = TxtCodeCountry.Text
            cmd.Parameters(1).Value = Me.CmbCounrty.SelectedValue
            cmd.Parameters(2).Value = TxtNameCountA.Text
            cmd.Parameters(3).Value = TxtNameCountE.Text
            cmd.Parameters(4).Value = TxtZipCode.Text

            Dim i As Integer = cmd.ExecuteNonQuery
            Clsmain.SaveAllTransfer("تعديل مدينه", 21, 1, TxtCodeCountry.Text, 0)
            If i > 0 Then
                TxtCodeCountry.ReadOnly = True
                BTNENABLEDTRUE()
                BtnNew.Focus()
                FillCom()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
        cmd.Dispose()
        sqlCon.Close()
    End Sub

    Private Sub BtnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUndo.Click
        UNDORECORD()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DELETERECORD()
    End Sub
    ''' <summary>
    ''' An empty code shows a message. Otherwise the user must confirm, and then pass the same
    ''' permission check as Edit.
    ''' </summary>
    Private Sub DELETERECORD()
        If TxtCodeCountry.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectDeleteN"), Clsmain.GetMsg("HeaderRepN"))
        Else
            Dim s As String
            ' Button2 makes No the default, so pressing Enter does not delete.
            s = MessageBox.Show(Clsmain.GetMsg("DeleteN"), Clsmain.GetMsg("HeaderRepN"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)

            If s = vbYes Then
                ' Permission is checked only after the user confirms, so declining never opens the
                ' PIN dialog.
                If Not ClsPer.HasPermission(PermissionString, 581) Then
                    Dim fm As New Classes.FrmConfimPasswordPIN
                    fm.ShowDialog()
                    If fm.P = 0 Then
                        Exit Sub
                    End If
                End If

                Dim sqlCon As New SqlConnection
                sqlCon.ConnectionString = SqlConstring
                sqlCon.Open()
                Dim cmd As New SqlCommand
                cmd.Connection = sqlCon
                cmd.CommandType = CommandType.Text


                Try

                    cmd.CommandText = "Delete from dbo.Cities   where  CityID =@CityID"
                    cmd.Parameters.AddWithValue("@CityID", TxtCodeCountry.Text)

                    Dim i As Integer = cmd.ExecuteNonQuery()
                    Clsmain.SaveAllTransfer("حذف مدينه", 21, 2, TxtCodeCountry.Text, 0)
                    If i > 0 Then
                        CLEARDATA()
                        FillCom()
                    End If

                Catch ex As Exception
                    ' Any failure shows the generic not-deleted message instead of the exception
                    ' text.
                    MessageBox.Show(Clsmain.GetMsg("NotDeleteN"), Clsmain.GetMsg("HeaderRepN"))
                End Try
                cmd.Dispose()
                sqlCon.Close()
            Else
                Exit Sub
            End If

        End If
    End Sub
    ''' <summary>
    ''' Scans only the form's direct child controls, so text boxes nested inside containers keep
    ''' their text. On Error Resume Next skips any control that refuses the assignment.
    ''' </summary>
    Private Sub CLEARDATA()

        On Error Resume Next
        Dim cc As Control
        For Each cc In Me.Controls
            If TypeOf cc Is TextBox Then
                cc.Text = ""
            End If
        Next
    End Sub

    Private Sub TxtCodeCountry_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCodeCountry.KeyPress
        ' Allows Enter (13), Backspace (8) and characters IsNumeric accepts. For example, "7"
        ' passes and "a" is swallowed.
        If Not (Asc(e.KeyChar) = 13 OrElse Asc(e.KeyChar) = 8 OrElse IsNumeric(e.KeyChar)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub LisBSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LisBSearch.SelectedIndexChanged
        Try
            ' Errors from loading a selection are swallowed, so browsing the list never raises.
            ShowCountry(Me.LisBSearch.SelectedValue)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CmbCounrty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCounrty.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only for user choices, not for programmatic changes, so
    ''' filling the combo does not reload the list by itself.
    ''' </summary>
    Private Sub CmbCounrty_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCounrty.SelectionChangeCommitted
        FillCom()

    End Sub

    Private Sub TxtNameCountA_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNameCountA.GotFocus
        ' Switches the keyboard layout to Arabic for the Arabic name, and the English box switches
        ' it back to English.
        SetKeyboardLanguage("ar-SA")
    End Sub

    Private Sub TxtNameCountA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNameCountA.TextChanged

    End Sub

    Private Sub TxtNameCountE_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNameCountE.GotFocus
        SetKeyboardLanguage("en")
    End Sub

    Private Sub TxtNameCountE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNameCountE.TextChanged

    End Sub

End Class
