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
        Dim Where As String = " from " & Table & " where " & NameColumn & " like 'Lookup %'"
        Using Boxes As New MessageBoxes(DialogResult.Yes)
            Dim F As Form = Nothing
            Dim Ctl = Function(Name As String) F.Controls.Find(Name, True)(0)
            Dim Click = Sub(Name As String)
                            CType(Ctl(Name), Button).PerformClick() : Application.DoEvents()
                        End Sub
            Dim Reopen = Sub()
                             If F Is Nothing OrElse F.IsDisposed OrElse Not F.Visible Then F = Open() : F.Show() : Application.DoEvents()
                         End Sub
            Dim Fill = Sub(Name As String)
                           For Each Box In NameBoxes : Ctl(Box).Text = Name : Next
                       End Sub
            Dim Pick = Sub(Name As String)
                           Reopen()
                           CType(Ctl("LisBSearch"), ListBox).SelectedValue = Scalar(Con, "select " & Key & " from " & Table & " where " & NameColumn & " = '" & Name & "'")
                           Application.DoEvents()
                       End Sub
            For Each Name In {"Lookup A", "Lookup B"}
                Reopen() : Click("BtnNew") : Fill(Name) : Click("BtnSave")
            Next
            Assert.Equal(2, CInt(Scalar(Con, "select count(*)" & Where)))
            Assert.Empty(Boxes.Texts)

            Pick("Lookup A") : Click("BtnEdit") : Fill("Lookup A2") : Click("BtnSave")
            Assert.Equal("Lookup A2", Scalar(Con, "select min(" & NameColumn & ")" & Where))
            Pick("Lookup B") : Click("BtnDelete")
            Assert.Equal(1, CInt(Scalar(Con, "select count(*)" & Where)))

            Dim Rows = Scalar(Con, "select count(*) from " & Table), Shown = Boxes.Texts.Count
            Reopen() : Click("BtnNew") : Fill("") : Click("BtnSave")
            Assert.Equal(Shown + 1, Boxes.Texts.Count)
            Assert.Equal(Rows, Scalar(Con, "select count(*) from " & Table))
            F.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Countries()
        SaveEditDelete(TestSession.Login(), Function() New FrmCountries, "Country", "CountryID", "CConNameEng", {"TxtNameCountA", "TxtNameCountE"})
    End Sub
    <Fact>
    Public Sub Branches()
        SaveEditDelete(TestSession.Login(), Function() New FrmBranches, "BranchsAndWarehouse", "BWCode", "BWBrWaNameEng", {"TxtBranchNameArb", "TxtBranchNameEng"})
    End Sub

    <Fact>
    Public Sub BanksCash()
        SaveEditDelete(TestSession.Login(), Function() New FrmBanksCash, "MainData", "MDCode", "MNameEng", {"TxtCashArb", "TxtCashEng"})
    End Sub

    <Fact>
    Public Sub GroupsAsset()
        SaveEditDelete(TestSession.Login(), Function() New FrmGroupsAsset, "MainData", "MDCode", "MNameEng", {"TxtUnitArb", "TxtUnitEng"})
    End Sub

    <Fact>
    Public Sub Citys()
        SaveEditDelete(TestSession.Login(), Function() New FrmCitys, "Cities", "CityID", "CityNameEng", {"TxtNameCountA", "TxtNameCountE"})
    End Sub

    <Fact>
    Public Sub Department()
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
