Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports Xunit

''' <summary>
''' 007's FrmMainReport as a form of 001 hands it a print: its preview (which asks before printing) and its
''' direct print (Perview 1).
''' </summary>
Public Class MainReportTests

    ''' <summary>
    ''' Searches nested controls too, and Single throws if the name matches no control or more than
    ''' one, so a renamed or duplicated control fails the test at once instead of being silently
    ''' skipped.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal Owner As Control, ByVal Name As String) As T
        Return CType(Owner.Controls.Find(Name, True).Single(), T)
    End Function

    ''' <summary>The viewers open (Mono keeps a form closed in its Load among the open forms, disposed).</summary>
    Private Shared Function Viewers() As List(Of Reports.FrmMainReport)
        ' Forms that were disposed while still listed are filtered out, so a viewer that closed
        ' during its Load is not counted as open.
        Return Application.OpenForms.OfType(Of Reports.FrmMainReport).Where(Function(v) Not v.IsDisposed).ToList()
    End Function

    Private Shared Function Document(ByVal Viewer As Reports.FrmMainReport) As ReportDocument
        ' Reads the viewer's non-public instance field named Report by reflection; if that field
        ' is renamed, GetField returns Nothing and the call throws before any assertion runs.
        Return CType(GetType(Reports.FrmMainReport).GetField("Report", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Viewer), ReportDocument)
    End Function

    Private Shared Function Parameter(ByVal Doc As ReportDocument, ByVal Name As String) As Object
        ' Expects exactly one discrete current value; Single throws if the parameter has no value
        ' or has several values.
        Return Doc.DataDefinition.ParameterFields(Name).CurrentValues.Cast(Of CrystalDecisions.Shared.ParameterDiscreteValue).Single().Value
    End Function

    ''' <summary>Two balanced journal entries of branch 1 in February 2024.</summary>
    Private Shared Function LoginWithTwoEntries() As String
        ' Each entry balances in its header and its lines: entry 1 moves 500 from 3101 to 1101,
        ' and entry 2 moves 70 from 1101 to 5101, so the debit total over both is 500 + 70 = 570.
        Dim Con = TestSession.Login()
        Using Cn As New SqlConnection(Con)
            Cn.Open()
            Call New SqlCommand("INSERT INTO MoveGaid (MoveID, MoveCode, BranchID, DateGr, MoveGaidType, Done, UserID, DebitGaid, CreditGaid, FinancialID) VALUES " &
                                "(1, 1, 1, '2024/02/10', 1, 0, 1000, 500, 500, 1), (2, 2, 1, '2024/02/12', 1, 0, 1000, 70, 70, 1)", Cn).ExecuteNonQuery()
            ' The detail rows link to their headers through MovementID, which matches MoveID 1 and
            ' 2 above; both dates fall inside the range that OpenEntriesOfFebruary later filters
            ' on.
            Call New SqlCommand("INSERT INTO MoveGaidDetails (MovementID, AccID, DocNo, DateGr, Details, DebitLocal, CreditLocal, GaneralType) VALUES " &
                                "(1, '1101', '1', '2024/02/10', N'Capital paid in', 500, 0, 16), (1, '3101', '1', '2024/02/10', N'Capital paid in', 0, 500, 16), " &
                                "(2, '5101', '2', '2024/02/12', N'Stationery', 70, 0, 16), (2, '1101', '2', '2024/02/12', N'Stationery', 0, 70, 16)", Cn).ExecuteNonQuery()
        End Using
        Return Con
    End Function

    ''' <summary>
    ''' Shows the form and pumps messages before typing the dates, so the form's load work has
    ''' finished and will not overwrite them; BtnShow then fills the list that both print buttons
    ''' read.
    ''' </summary>
    Private Shared Function OpenEntriesOfFebruary() As Accounting.FrmReportOfMovementsGaid
        Dim F As New Accounting.FrmReportOfMovementsGaid
        F.Show()
        Application.DoEvents()
        Find(Of Control)(F, "DTFrom").Text = "2024/02/01"
        Find(Of Control)(F, "DTTo").Text = "2024/02/29"
        Find(Of Button)(F, "BtnShow").PerformClick()
        Return F
    End Function

    <Fact>
    Public Sub PreviewHoldsTheListShownAndItsTitleAndPrintsOnlyWhenAsked()
        LoginWithTwoEntries()
        Dim F = OpenEntriesOfFebruary()

        ' The single confirmation box is answered No, which should leave the viewer open without
        ' printing; PrintedCopies and Visible below check exactly that.
        Using Boxes As New MessageBoxes(DialogResult.No)
            Find(Of Button)(F, "BtnPrint").PerformClick()
            Application.DoEvents()
            Assert.Single(Boxes.Texts)
        End Using
        Dim Viewer = Viewers().Single()
        Dim Doc = Document(Viewer)
        Assert.EndsWith("ReportOfDetialsMovementEntryEng.rpt", Doc.FileName)
        Dim Data = CType(Doc.DataSource, DataSet)
        ' The two entries, then the separator and the total rows the list adds.
        Dim Rows = Data.Tables("ViewGaidEntry").Rows
        ' Two entry rows plus two added rows. Rows(3) is the total row, so its debit is 500 + 70 =
        ' 570.
        Assert.Equal(4, Rows.Count)
        Assert.Equal({1, 2}, {Rows(0)("MoveCode"), Rows(1)("MoveCode")}.Select(Function(v) CInt(v)).ToArray())
        Assert.Equal(570.0, CDbl(Rows(3)("DebitGaid")))
        ' The company header the viewer adds: the company and branch names joined.
        Assert.Equal("The Company / Main branch", Data.Tables("ViewCompanyData").Rows(0)("CINameEng"))
        Assert.Equal("Report Of Journal Entry From Date : 2024/02/01 To Date : 2024/02/29", Parameter(Doc, "Per1"))
        Assert.Equal("admin", Parameter(Doc, "User"))
        Assert.Equal(0, Doc.PrintedCopies)
        Assert.True(Viewer.Visible)
        ' The viewer is closed here so that the Viewers() check after the second click sees only a
        ' viewer the Yes answer might have left open.
        Viewer.Close()

        ' Answering yes prints the report once and closes the viewer.
        Dim Printed = PrintLines(Sub()
                                     Using Boxes As New MessageBoxes(DialogResult.Yes)
                                         Find(Of Button)(F, "BtnPrint").PerformClick()
                                         Application.DoEvents()
                                     End Using
                                 End Sub)
        Assert.Contains("printed 1 copy of 'ReportOfDetialsMovementEntryEng.rpt'", Printed.Single())
        Assert.Empty(Viewers())
        F.Close()
    End Sub

    ''' <summary>Records what the Crystal stand-in reports as printed.</summary>
    Private Class PrintLog
        Inherits TraceListener
        ''' <summary>
        ''' Only WriteLine calls are collected; Write is ignored, so print records are expected to
        ''' arrive as whole lines.
        ''' </summary>
        Public ReadOnly Lines As New List(Of String)
        Public Overrides Sub Write(message As String)
        End Sub
        Public Overrides Sub WriteLine(message As String)
            Lines.Add(message)
        End Sub
    End Class

    ''' <summary>The prints the stand-in records while Act runs.</summary>
    Private Shared Function PrintLines(ByVal Act As Action) As List(Of String)
        Dim Log As New PrintLog
        ' The listener is removed in Finally, so an Act that throws does not leave it attached to
        ' collect trace output from later tests.
        Trace.Listeners.Add(Log)
        Try
            Act()
        Finally
            Trace.Listeners.Remove(Log)
        End Try
        ' Other trace output written while Act runs is dropped; only lines with the print prefix
        ' are returned.
        Return Log.Lines.Where(Function(l) l.StartsWith("Crystal Reports stand-in: printed")).ToList()
    End Function

    <Fact>
    Public Sub PrintingEachEntryPrintsAtOnceWithTheEntrysLines()
        LoginWithTwoEntries()
        Dim F = OpenEntriesOfFebruary()
        Dim Printed = PrintLines(Sub()
                                     Using Boxes As New MessageBoxes(DialogResult.Yes)
                                         ' The multi-print button prints without asking, so no box
                                         ' may appear, yet Yes is still supplied so that an
                                         ' unexpected prompt would not block the test.
                                         Find(Of Button)(F, "BtnPrintMult").PerformClick()
                                         Application.DoEvents()
                                         Assert.Empty(Boxes.Texts)
                                     End Using
                                 End Sub)
        ' One direct print per listed entry: two entries give two prints of the entry layout.
        Assert.Equal(2, Printed.Where(Function(l) l.Contains("printed 1 copy of 'MovementGaidEng.rpt'")).Count())
        Assert.Empty(Viewers())
        ' The viewer ran the entry's query: the last print holds the two lines of entry 2.
        Dim Lines = Reports.ModReports.DSB.Tables("ViewMovementsEntry").Rows
        Assert.Equal(2, Lines.Count)
        ' Lines keep their insertion order: entry 2's debit line on 5101 first, then its credit
        ' line on 1101.
        Assert.Equal({"5101", "1101"}, {Lines(0)("AccID"), Lines(1)("AccID")}.Select(Function(v) CStr(v)).ToArray())
        Assert.Equal(2, CInt(Lines(0)("MoveCode")))
        F.Close()
    End Sub
End Class
