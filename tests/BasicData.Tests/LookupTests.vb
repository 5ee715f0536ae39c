Imports BasicData
Imports Xunit

''' <summary>
''' The lookup forms of 002, each opened as the main window does: each saves two records, edits
''' the first, deletes the second and refuses a record with an empty name.
''' </summary>
Public Class LookupTests

    ''' <summary>
    ''' Drives one lookup form as a user does. Open opens the form (again, when a save closed it);
    ''' the names go into each box of NameBoxes.
    ''' </summary>
    Private Sub SaveEditDelete(Con As String, Open As Func(Of Form), Table As String, Key As String, NameColumn As String, NameBoxes As String())
        ' Only names starting with "Lookup " match, so the counts below ignore rows already in the
        ' table, and "Lookup A2" still matches after the edit.
        Dim Where As String = " from " & Table & " where " & NameColumn & " like 'Lookup %'"
        ' The boxes are created with Yes, so a question the form asks, such as before a delete, is
        ' answered Yes. Boxes.Texts is read below to count the messages shown.
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As Form = Nothing
            ' The lambdas read F when they run, not when they are made, so after Reopen swaps in a
            ' new form they find controls on the new one. Find searches child containers too, and
            ' indexing (0) throws if no control has the name.
            Dim Ctl = Function(Name As String) F.Controls.Find(Name, True)(0)
            Dim Click = Sub(Name As String)
                            ' DoEvents lets the effects of the click, such as a closed form or a
                            ' refreshed list, finish before the next step looks at them.
                            CType(Ctl(Name), Button).PerformClick() : Application.DoEvents()
                        End Sub
            Dim Reopen = Sub()
                             ' A save can close the lookup form, so a new one is opened only when
                             ' there is none, or it is disposed or hidden.
                             If F Is Nothing OrElse F.IsDisposed OrElse Not F.Visible Then F = Open() : F.Show() : Application.DoEvents()
                         End Sub
            Dim Fill = Sub(Name As String)
                           ' The same name goes into every box, so whichever name column the table
                           ' is filtered on holds it.
                           For Each Box In NameBoxes : Ctl(Box).Text = Name : Next
                       End Sub
            Dim Pick = Sub(Name As String)
                           Reopen()
                           ' The key is looked up by exact name, and setting SelectedValue selects
                           ' that record in the search list.
                           CType(Ctl("LisBSearch"), ListBox).SelectedValue = Scalar(Con, "select " & Key & " from " & Table & " where " & NameColumn & " = '" & Name & "'")
                           Application.DoEvents()
                       End Sub
            For Each Name In {"Lookup A", "Lookup B"}
                ' Reopen comes first on each pass because the previous save may have closed the
                ' form.
                Reopen() : Click("BtnNew") : Fill(Name) : Click("BtnSave")
            Next
            ' Two matching rows and no message show that both saves went through without a
            ' complaint.
            Assert.Equal(2, CInt(Scalar(Con, "select count(*)" & Where)))
            Assert.Empty(Boxes.Texts)

            Pick("Lookup A") : Click("BtnEdit") : Fill("Lookup A2") : Click("BtnSave")
            ' "Lookup A2" sorts before "Lookup B". If the edit had added a row beside "Lookup A",
            ' the minimum would still be "Lookup A", so this proves the row was renamed.
            Assert.Equal("Lookup A2", Scalar(Con, "select min(" & NameColumn & ")" & Where))
            Pick("Lookup B") : Click("BtnDelete")
            ' The count drops from 2 to 1 only if "Lookup B" was deleted.
            Assert.Equal(1, CInt(Scalar(Con, "select count(*)" & Where)))

            ' Rows counts the whole table, not just the test names, so any insert at all would
            ' show up.
            Dim Rows = Scalar(Con, "select count(*) from " & Table), Shown = Boxes.Texts.Count
            Reopen() : Click("BtnNew") : Fill("") : Click("BtnSave")
            ' The empty name must raise exactly one more message and leave the row count
            ' unchanged.
            Assert.Equal(Shown + 1, Boxes.Texts.Count)
            Assert.Equal(Rows, Scalar(Con, "select count(*) from " & Table))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Countries()
        ' Login returns the connection string that Scalar and Run open. The key and name columns
        ' differ per table, so each fact passes them in.
        SaveEditDelete(TestSession.Login(), Function() New FrmCountries, "Country", "CountryID", "CConNameEng", {"TxtNameCountA", "TxtNameCountE"})
    End Sub
    <Fact>
    Public Sub Branches()
        SaveEditDelete(TestSession.Login(), Function() New FrmBranches, "BranchsAndWarehouse", "BWCode", "BWBrWaNameEng", {"TxtBranchNameArb", "TxtBranchNameEng"})
    End Sub

    Private Sub Run(Con As String, Sql As String, Value As Object)
        Using cn As New Data.SqlClient.SqlConnection(Con)
            cn.Open()
            Dim cmd As New Data.SqlClient.SqlCommand(Sql, cn)
            ' The same @P0 may appear more than once in Sql and takes this one value each time.
            ' AddWithValue picks the SQL type from Value, for example text for a String and binary
            ' for a Byte().
            cmd.Parameters.AddWithValue("@P0", Value)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub BranchesKeepPermissionLocks()
        Dim Con = TestSession.Login()
        ' The user may print branches but not add, edit or delete them (97-99).
        Dim Per = CStr(Scalar(Con, "select PermssisonString from UserDataPermission where UserID=1000 and BranchID=1"))
        ' Characters at zero-based indexes 96, 97 and 98 become "0" and the rest of the string is
        ' kept, so the print flag after them is left as it was.
        Run(Con, "update UserDataPermission set PermssisonString=@P0 where UserID=1000 and BranchID=1", Per.Substring(0, 96) & "000" & Per.Substring(99))
        Dim F As New FrmBranches : F.Show() : Application.DoEvents()
        Assert.Equal({False, False, False, True}, {F.BtnNew.Enabled, F.BtnEdit.Enabled, F.BtnDelete.Enabled, F.BtnPrint.Enabled})
        F.Close()
    End Sub

    <Fact>
    Public Sub BranchEditKeepsLogoAndStamp()
        Dim Con = TestSession.Login()
        ' Both image columns of branch 1 get the same three bytes, so a save that cleared either
        ' one would show as null below.
        Run(Con, "update BranchsAndWarehouse set BWImage=@P0, BWImageStamp=@P0 where BWCode=1", New Byte() {1, 2, 3})
        Using Boxes As New MessageBoxes()
            ' New, then Undo, then the main branch is renamed without choosing images.
            Dim F As New FrmBranches : F.Show() : Application.DoEvents()
            ' New followed by Undo before picking a record is the path this test covers.
            F.BtnNew.PerformClick() : F.BtnUndo.PerformClick()
            F.LisBSearch.SelectedValue = 1 : Application.DoEvents()
            F.BtnEdit.PerformClick() : F.TxtBranchNameEng.Text = "Head office" : F.BtnSave.PerformClick() : Application.DoEvents()
            Assert.Empty(Boxes.Texts)
            Assert.Equal("Head office", Scalar(Con, "select BWBrWaNameEng from BranchsAndWarehouse where BWCode=1"))
            ' The count is 1 only if both images are still set after a save that chose no image.
            Assert.Equal(1, CInt(Scalar(Con, "select count(*) from BranchsAndWarehouse where BWCode=1 and BWImage is not null and BWImageStamp is not null")))
            F.Close()
        End Using
    End Sub

    ''' <summary>
    ''' New, then Undo, then Edit of the first record: the key box stays locked, so the edit
    ''' saves onto the record shown.
    ''' </summary>
    <Fact>
    Public Sub KeyLockedAfterUndo()
        Dim Con = TestSession.Login()
        ' Both forms are searched with the same control names. F.Name is the assertion message, so
        ' a failure names the form.
        For Each F As Form In {New FrmCountries, New FrmCitys}
            F.Show() : Application.DoEvents()
            Dim Click = Sub(Name As String) CType(F.Controls.Find(Name, True)(0), Button).PerformClick()
            Click("BtnNew") : Click("BtnUndo")
            ' This selects the record whose key is 1.
            CType(F.Controls.Find("LisBSearch", True)(0), ListBox).SelectedValue = 1 : Application.DoEvents()
            Click("BtnEdit")
            Assert.True(CType(F.Controls.Find("TxtCodeCountry", True)(0), TextBox).ReadOnly, F.Name)
            F.Close()
        Next
    End Sub

    <Fact>
    Public Sub BanksCash()
        ' Banks and funds share the MainData table with asset groups below. The "Lookup %" filter
        ' and the whole-table count therefore cover the rows of both forms.
        SaveEditDelete(TestSession.Login(), Function() New FrmBanksCash, "MainData", "MDCode", "MNameEng", {"TxtCashArb", "TxtCashEng"})
    End Sub

    <Fact>
    Public Sub GroupsAsset()
        SaveEditDelete(TestSession.Login(), Function() New FrmGroupsAsset, "MainData", "MDCode", "MNameEng", {"TxtUnitArb", "TxtUnitEng"})
    End Sub

    <Fact>
    Public Sub GroupsAssetEditOfAFoundGroup()
        Dim Con = TestSession.Login()
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As New FrmGroupsAsset : F.Show() : Application.DoEvents()
            For Each Name In {"Group A", "Group B"}
                F.BtnNew.PerformClick() : F.TxtUnitArb.Text = Name : F.TxtUnitEng.Text = Name : F.BtnSave.PerformClick() : Application.DoEvents()
            Next
            ' Found by name, the second group is edited twice; the first group stays as it was.
            F.TxtSearch.Text = "Group B" : Application.DoEvents()
            ' The second edit must still land on "Group B", which was found through the search box
            ' rather than picked from the list.
            For Each Name In {"Group B2", "Group B3"}
                F.BtnEdit.PerformClick() : F.TxtUnitArb.Text = Name : F.TxtUnitEng.Text = Name : F.BtnSave.PerformClick() : Application.DoEvents()
            Next
            Assert.Empty(Boxes.Texts)
            ' Each pattern looks up one group among rows with MFrmValue 11. The expected pair
            ' shows the first group unchanged and the second renamed twice.
            Assert.Equal({"Group A", "Group B3"}, {"Group A%", "Group B%"}.Select(Function(n) Convert.ToString(Scalar(Con, "select MNameEng from MainData where MFrmValue=11 and MNameEng like '" & n & "'"))))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Citys()
        SaveEditDelete(TestSession.Login(), Function() New FrmCitys, "Cities", "CityID", "CityNameEng", {"TxtNameCountA", "TxtNameCountE"})
    End Sub

    <Fact>
    Public Sub Department()
        ' Departments follow the same save, edit, delete and empty-name path as the other lookups.
        SaveEditDelete(TestSession.Login(), Function() New FrmDepartment, "Departments", "DepartmentID", "DepartmentNameE", {"TxtNameArb", "TxtNameEng"})
    End Sub

    <Fact>
    Public Sub JobsNoEmp()
        SaveEditDelete(TestSession.Login(), Function() New FrmJobsNoEmp, "Job", "JobID", "JobNameE", {"TxtNameArb", "TxtNameEng"})
    End Sub

    <Fact>
    Public Sub EmpStatus()
        SaveEditDelete(TestSession.Login(), Function() New FrmEmpStatus, "EmpStatus", "StTypeID", "StTypeNameE", {"TxtNameArb", "TxtNameEng"})
    End Sub

    <Fact>
    Public Sub Professions()
        SaveEditDelete(TestSession.Login(), Function() New FrmProfessions, "Professions", "IDProfessions", "NameProfessionsE", {"TxtNameArb", "TxtNameEng"})
    End Sub

    <Fact>
    Public Sub Qualification()
        SaveEditDelete(TestSession.Login(), Function() New FrmQualification, "Qualifications", "QualificationID", "QualificationNameE", {"TxtNameArb", "TxtNameEng"})
    End Sub
End Class
