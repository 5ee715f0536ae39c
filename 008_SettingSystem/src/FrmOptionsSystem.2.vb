' Loads the system options form. The leave-day list is filled in Arabic or English according to
' the current language, combo boxes get default selections, and settings are then loaded,
' including the HR ones from the first row of SettingSystemHR. The shared LeaveClicked flag gates
' leave changes: a click on the list sets it, closing the form clears it, and a check change calls
' LeaveInsert only while it is set.
Imports SettingSystem.ModSetting
Imports SystemInfo
Partial Public Class FrmOptionsSystem
    Inherits System.Windows.Forms.Form

    Private Sub FrmOptionsSystem_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clearing the flag means that, when the form opens again, check changes are not passed to
        ' LeaveInsert until the list is clicked again.
        LeaveClicked = 0
    End Sub

    Private Sub FrmOptionsSystem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' For any language other than these two, the leave list is left empty.
        If (currentLanguage = "ar-Sa") Then
            Clsmain.FILLCOMBOBOX4("LeaveDays", "NameDayArb", "DayID", Me.ListBoxLeave)
        ElseIf (currentLanguage = "en-Us") Then
            Clsmain.FILLCOMBOBOX4("LeaveDays", "NameDayEng", "DayID", Me.ListBoxLeave)
            flipflop()
        End If
        My.Application.ChangeUICulture(currentLanguage)

        ' These defaults are set before the load routines below, so stored settings read
        ' afterwards can replace them.
        Me.CmbTypeReport.SelectedIndex = 0
        Me.CmbType.SelectedIndex = 0
        Me.DUCalendar.SelectedIndex = 0
        Me.DULanguege.SelectedIndex = 0

        Me.CmbPrice.SelectedIndex = 2
        Me.CmbPriceTransfer.SelectedIndex = 2
        Me.CmbPriceDei.SelectedIndex = 1
        Me.CmbQtyDei.SelectedIndex = 1
        FillDataBase()
        ShowSetting()
        LoadDisplayPost()
        ShowSettingHR()

        DispayLeave()

    End Sub
    Public Function ShowSettingHR()
        Dim ConHR As New SqlClient.SqlConnection
        Try
            Dim comHR As SqlClient.SqlCommand
            ConHR.ConnectionString = ModSetting.SqlConstring
            comHR = New SqlClient.SqlCommand
            comHR.Connection = ConHR
            ConHR.Open()
            comHR.CommandText = "Select * from SettingSystemHR  "

            Dim drHR As SqlClient.SqlDataReader = comHR.ExecuteReader
            ' Only the first row is read; with no rows, the controls keep their defaults.
            If drHR.Read Then
                TxtID.Text = (drHR("ID").ToString)
                ' Val turns an empty or non-numeric value into 0, which selects the first day
                ' option.
                DUDay.SelectedIndex = Val((drHR("DayMoType").ToString))
                ' These columns are converted to indexes implicitly. A value that fails conversion
                ' raises an exception, the later fields stay unset, and the Finally block still
                ' closes the connection.
                CmbOverTime.SelectedIndex = (drHR("ChOverTime").ToString)
                CmbAbsentTime.SelectedIndex = (drHR("ChAbsent").ToString)
                CmbSettlemant.SelectedIndex = (drHR("ChkBouns").ToString)
                TxtCloOne.Text = Val((drHR("ClosePeriodOne").ToString))
                TxtCloTwo.Text = Val((drHR("ClosePeriodTwo").ToString))
                TxtOpOne.Text = Val((drHR("OpenPeriodOne").ToString))
                TxtOpTwo.Text = Val((drHR("OpenPeriodTwo").ToString))

            End If
            drHR.Close()
            ConHR.Close()
        Catch ex As Exception

        Finally
            ConHR.Close()
        End Try
    End Function

    Private Sub ListBoxLeave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxLeave.Click
        LeaveClicked = 1
    End Sub
    Private Sub ListBoxLeave_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles ListBoxLeave.ItemCheck
        ' The flag keeps check changes made before any click from reaching LeaveInsert.
        If LeaveClicked <> 0 Then
            Select Case e.NewValue
                Case CheckState.Checked
                    ' A checked item passes "0" and an unchecked one passes "1", each together
                    ' with the list's selected index.
                    LeaveInsert(ListBoxLeave.SelectedIndex, "0")
                Case CheckState.Unchecked
                    LeaveInsert(ListBoxLeave.SelectedIndex, "1")
            End Select
        End If
    End Sub

End Class
