' Lets the user back up the application database to a chosen folder and restore it from a chosen
' backup file. On load, the form mirrors its layout for "en-Us" and fills the backup path from the
' "SettingSystem"/"BackupPath" setting. A backup first passes Validations, which creates a missing
' folder, and then hands the path to a modal FrmProgressBackup window. A restore needs a non-empty
' file path and then runs one SQL batch that takes the database offline, restores it and brings it
' back online.
#Region "declaration"
Imports DPUruNet
Imports DPUruNet.Constants
Imports DPUruNet.CompareResult
Imports System.Drawing.Imaging
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common

#End Region
Partial Public Class FrmBackupRestor
    ''' <summary>
    ''' Supplies localized message text through GetMsg and stored settings through GetEnter2.
    ''' </summary>
    Private Clsmain As New Classes.ClsClasses
    Private j As Integer
#Region "Form Load"
    Private Sub FrmBackupRestor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only "en-Us" mirrors the controls. "ar-Sa" and any other value keep the designer layout.
        If currentLanguage = "ar-Sa" Then
        ElseIf currentLanguage = "en-Us" Then
            flipflop()
        Else
        End If
        TxtPathBackup.Text = Clsmain.GetEnter2("SettingSystem", "BackupPath")

    End Sub

#End Region
    ''' <summary>
    ''' Enter is turned into a Tab keystroke, so pressing it moves focus to the next control. Escape
    ''' closes the form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' When the key is pressed see if it is a carriage return, if it is, send a tab
        If keyData = System.Windows.Forms.Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
        ' this will take care of escape
        If keyData = Keys.Escape Then
            Me.Close()
        End If
    End Function

    Sub flipflop()
        For Each top As Control In Me.Controls
            If TypeOf top Is GroupBox Then
                For Each element As Control In top.Controls
                    ' Mirrors each control horizontally inside its group box: new left = box width
                    ' - (left + width). For example, a box 400 wide with a control at left 20 and
                    ' width 100 moves the control to left 280. Only direct children of group boxes
                    ' move; controls placed directly on the form stay where they are.
                    element.Location = New Point(Val(top.Width - (element.Left + element.Width)), element.Top)
                Next
            End If
        Next

    End Sub
    ''' <summary>
    ''' Makes sure the path ends with "\", writes the result back to TxtPathBackup and returns it.
    ''' "D:\Bak" becomes "D:\Bak\", and "D:\Bak\" stays unchanged. An empty string makes Substring
    ''' throw, so the Catch leaves the text box as it was.
    ''' </summary>
    Function BackupBath(ByVal BaNa As String)
        Try
            Dim Bac As String
            Dim RoR As String
            Bac = BaNa
            RoR = Bac.Substring(Bac.Length - 1) ' RoR מכיל את התו האחרון (מחרוזת)
            If RoR = "\" Then
                BackupBath = BaNa
            Else
                BackupBath = BaNa & "\"
            End If
            TxtPathBackup.Text = BackupBath
        Catch ex As Exception
        End Try
    End Function
#Region "Back & Restore"

    ''' <summary>
    ''' The path is sent as a parameter, while DBName is joined into the SQL text. SET OFFLINE WITH
    ''' ROLLBACK IMMEDIATE ends other sessions so RESTORE can replace the database. The 300-second
    ''' timeout covers long restores.
    ''' </summary>
    Public Sub BtnRestoreBackup()
        Try
            Dim SqlConnection1 As New SqlConnection
            SqlConnection1.ConnectionString = SqlConstring
            SqlConnection1.Open()
            Dim Affected As Int32
            Dim cmd As New SqlCommand
            cmd.Connection = SqlConnection1
            cmd.CommandType = CommandType.Text
            cmd.CommandTimeout = 300

            Try
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Path", TxtPathRestore.Text)
                cmd.CommandText = "ALTER DATABASE " & DBName & " SET OFFLINE WITH ROLLBACK IMMEDIATE RESTORE DATABASE " & DBName & " FROM  DISK = @Path WITH  FILE = 1,  NOUNLOAD,  STATS = 10 ALTER DATABASE " & DBName & " SET ONLINE "
                Affected = cmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
                ' If the batch fails partway, the database can be left offline. This second
                ' command tries to bring it back online so the application can still reach it.
                Try
                    cmd.CommandText = "ALTER DATABASE " & DBName & " SET ONLINE "
                    cmd.ExecuteNonQuery()
                Catch ex2 As Exception
                    MessageBox.Show(ex2.Message, Clsmain.GetMsg("HeaderRepN"))
                End Try
            End Try
            cmd.Dispose()
            SqlConnection1.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Sub
#End Region
#Region "Valids Saves"
    ''' <summary>
    ''' Returns False only when the path is empty. Otherwise it creates the folder if needed, so the
    ''' backup always targets an existing directory.
    ''' </summary>
    Function Validations() As Boolean
        Validations = True
        If TxtPathBackup.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectTxtNameN"), Clsmain.GetMsg("HeaderRepN"))
            TxtPathBackup.Focus()

            Validations = False
            Exit Function
        Else
            If System.IO.Directory.Exists(TxtPathBackup.Text) = False Then
                System.IO.Directory.CreateDirectory(TxtPathBackup.Text)
            Else
            End If

        End If
    End Function
    ''' <summary>
    ''' Checks only that a path was entered. Any problem with the file itself surfaces as the SQL
    ''' error shown by BtnRestoreBackup.
    ''' </summary>
    Function Validations1() As Boolean
        Validations1 = True
        If TxtPathRestore.Text = "" Then
            MessageBox.Show(Clsmain.GetMsg("SelectTxtNameRestorN"), Clsmain.GetMsg("HeaderRepN"))
            TxtPathRestore.Focus()

            Validations1 = False
            Exit Function
        Else

        End If
    End Function


#End Region

    Private Sub BtnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBackup.Click
        If Validations() = True Then
            Backup()
        End If

    End Sub
    Sub Backup()

        Try
            Dim ff As New FrmProgressBackup
            ' Both properties are set before ShowDialog because the progress window runs modally
            ' and reads them while this form waits.
            ff.TR = "_"

            ff.PathBackup = TxtPathBackup.Text
            ff.ShowDialog()
        Catch ex As Exception
            ' Any failure while opening the progress window is reported to the user.
            MessageBox.Show(ex.Message, Clsmain.GetMsg("HeaderRepN"))
        End Try
    End Sub

    ''' <summary>
    ''' Handles btnbrowseRestor, so the chosen file fills the restore path, not the backup path.
    ''' </summary>
    Private Sub BtnSelectBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbrowseRestor.Click

        Try
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                TxtPathRestore.Text = OpenFileDialog1.FileName
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRestore.Click
        If Validations1() = True Then
            BtnRestoreBackup()
        End If
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()

    End Sub

    Private Sub btnbrowseBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbrowseBackup.Click
        Try
            Dim fbd As New FolderBrowserDialog
            With fbd
                .RootFolder = Environment.SpecialFolder.Desktop
                ' If the dialog is cancelled, the text box keeps its old value, but BackupBath
                ' below still adds a trailing backslash to it.
                .SelectedPath = "c:\windows"
                .Description = Clsmain.GetMsg("SelectfolderN")
                If .ShowDialog = DialogResult.OK Then
                    TxtPathBackup.Text = .SelectedPath
                End If
            End With
            BackupBath(TxtPathBackup.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtPathBackup_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPathBackup.KeyPress
        ' Accepts only Backspace (code 8) and suppresses every other typed character. The path can
        ' therefore only be chosen through the folder dialog or loaded from settings, though
        ' Backspace can clear it so that Validations rejects it.
        If Asc(e.KeyChar) = 8 Then
            e.Handled = False
        Else

            e.Handled = True
        End If
    End Sub

    Private Sub TxtPathBackup_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPathBackup.TextChanged

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub
End Class
