Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports System.Data
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO.Compression
Imports System.Runtime.Serialization.Formatters.Binary
Imports CrystalDecisions.CrystalReports.Engine
Imports MessagingToolkit.QRCode.Codec
Imports System.Math
Imports System.Xml.XPath.XPathExpression

Partial Public Class ClsClasses

    ''' <summary>
    ''' Loads item lists from the Items table, and lookup pairs from any table, into list controls:
    ''' either as bound lists (DataSource with DisplayMember and ValueMember) or as auto-complete
    ''' suggestion sets. Every method reads the shared SqlConstring, and the item methods also read
    ''' currentLanguage, choosing Arabic names for "ar-Sa" and English names for "en-Us". The
    ''' controls are passed as Object and reached through late binding, so any control that exposes
    ''' these properties at run time will work. Each call builds its own SqlDataAdapter, whose Fill
    ''' opens and closes the connection itself. Errors are shown in a message box, except in the
    ''' three-control SetAutoComplete, which ignores them.
    ''' </summary>
    Public Sub FillDataSetItems(ByRef CobBox As Object, ByRef CobBox1 As Object, ByVal T As String)
        Try
            Dim sSQL As String
            sSQL = ""
            ' With T "0" the columns are ID, Arabic name, English name; with T "1" the localized
            ' name comes first and ItemID fills both later positions. Any other T, or T "1" under
            ' a language other than the two checked, leaves sSQL empty, so Fill throws and the
            ' Catch reports it.
            If T = "0" Then
                sSQL = "SELECT ItemID,ItemName,ItemNameEng FROM Items"
            Else
                If T = "1" Then
                    If currentLanguage = "ar-Sa" Then
                        sSQL = "SELECT ItemName,ItemID,ItemID FROM Items"
                    ElseIf currentLanguage = "en-Us" Then
                        sSQL = "SELECT ItemNameEng,ItemID,ItemID FROM Items"
                    End If
                End If
            End If
            Dim sqlconn As New SqlConnection(SqlConstring)
            Dim da As New SqlDataAdapter(sSQL, sqlconn)
            Dim ds As New DataSet
            Dim dt As New DataTable
            da.Fill(ds, "Codes")
            ' Columns.Add with only a name creates String columns, so the copied IDs become text
            ' and the bound SelectedValue is a string, not a number.
            dt.Columns.Add(ds.Tables("codes").Columns(0).ColumnName)
            dt.Columns.Add(ds.Tables("codes").Columns(1).ColumnName)
            dt.Columns.Add(ds.Tables("codes").Columns(2).ColumnName)
            Dim row As DataRow
            Dim Row1 As DataRow
            ' Cells are copied by the query's column names, so this loop works for both column
            ' layouts without knowing which query ran.
            For Each row In ds.Tables("Codes").Rows
                Row1 = dt.NewRow()
                Row1(ds.Tables("codes").Columns(0).ColumnName) = row(ds.Tables("codes").Columns(0).ColumnName)
                Row1(ds.Tables("codes").Columns(1).ColumnName) = row(ds.Tables("codes").Columns(1).ColumnName)
                Row1(ds.Tables("codes").Columns(2).ColumnName) = row(ds.Tables("codes").Columns(2).ColumnName)
                dt.Rows.Add(Row1)
            Next

            If Not CobBox Is Nothing Then
                With CobBox
                    ' Code reads columns by position, not by name. With T "0", position 1 is
                    ' ItemName and position 2 is ItemNameEng. With T "1", both positions are
                    ' ItemID, so the list shows IDs while the value is the localized name.
                    If currentLanguage = "ar-Sa" Then
                        .DisplayMember = ds.Tables("codes").Columns(1).ColumnName
                    ElseIf currentLanguage = "en-Us" Then
                        .DisplayMember = ds.Tables("codes").Columns(2).ColumnName
                    End If
                    .ValueMember = ds.Tables("codes").Columns(0).ColumnName
                    ' DisplayMember and ValueMember are set before DataSource, so the list binds
                    ' once with its final columns. Both controls get the same DataTable instance,
                    ' so under one form's BindingContext their selections follow each other.
                    .DataSource = dt
                End With
            End If
            ' A missing first control is skipped, but a missing second control ends the method
            ' here. The first control has already been bound by this point.
            If CobBox1 Is Nothing Then Exit Sub

            With CobBox1
                If currentLanguage = "ar-Sa" Then
                    .DisplayMember = ds.Tables("codes").Columns(1).ColumnName
                ElseIf currentLanguage = "en-Us" Then
                    .DisplayMember = ds.Tables("codes").Columns(2).ColumnName
                End If
                .ValueMember = ds.Tables("codes").Columns(0).ColumnName
                .DataSource = dt
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub FillDataSetItems2(ByRef CobBox As Object, ByRef CobBox1 As Object)
        Try
            Dim sSQL As String
            ' The query is always the fixed ID, Arabic, English layout, so the positions below
            ' mean the same thing on every call.
            sSQL = "SELECT ItemID,ItemName,ItemNameEng FROM Items"
            Dim sqlconn As New SqlConnection(SqlConstring)
            Dim da As New SqlDataAdapter(sSQL, sqlconn)
            Dim ds As New DataSet
            Dim dt As New DataTable
            da.Fill(ds, "Codes")
            dt.Columns.Add(ds.Tables("codes").Columns(0).ColumnName)
            dt.Columns.Add(ds.Tables("codes").Columns(1).ColumnName)
            dt.Columns.Add(ds.Tables("codes").Columns(2).ColumnName)
            Dim row As DataRow
            Dim Row1 As DataRow
            For Each row In ds.Tables("Codes").Rows
                Row1 = dt.NewRow()
                Row1(ds.Tables("codes").Columns(0).ColumnName) = row(ds.Tables("codes").Columns(0).ColumnName)
                Row1(ds.Tables("codes").Columns(1).ColumnName) = row(ds.Tables("codes").Columns(1).ColumnName)
                Row1(ds.Tables("codes").Columns(2).ColumnName) = row(ds.Tables("codes").Columns(2).ColumnName)
                dt.Rows.Add(Row1)
            Next

            If Not CobBox Is Nothing Then
                With CobBox
                    If currentLanguage = "ar-Sa" Then
                        .DisplayMember = ds.Tables("codes").Columns(1).ColumnName
                    ElseIf currentLanguage = "en-Us" Then
                        .DisplayMember = ds.Tables("codes").Columns(2).ColumnName
                    End If
                    .ValueMember = ds.Tables("codes").Columns(0).ColumnName
                    .DataSource = dt
                End With
            End If
            If CobBox1 Is Nothing Then Exit Sub

            ' The second control is bound in reverse of the first. It displays ItemID and returns
            ' the localized name as its value, so the user can pick by code and read back the
            ' name.
            With CobBox1
                .DisplayMember = ds.Tables("codes").Columns(0).ColumnName
                ' Under a language other than the two checked, ValueMember stays unset, so
                ' SelectedValue falls back to the row itself.
                If currentLanguage = "ar-Sa" Then
                    .ValueMember = ds.Tables("codes").Columns(1).ColumnName
                ElseIf currentLanguage = "en-Us" Then
                    .ValueMember = ds.Tables("codes").Columns(2).ColumnName
                End If
                .DataSource = dt
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Sub SetAutoCompleteT(ByRef CobBox As Object, ByRef CobBox1 As Object, ByVal Ty As String)
        Try
            Dim source As New AutoCompleteStringCollection()
            Dim source1 As New AutoCompleteStringCollection()
            Dim sSQL As String
            ' Ty is inserted as raw text into the IN list. For example, "1,3" gives "TypeItems in
            ' (1,3)". An empty Ty gives "in  ()", which fails and is reported by the Catch.
            sSQL = "SELECT ItemID,ItemName,ItemNameEng FROM Items where TypeItems in  (" & Ty & ")"
            Dim sqlconn As New SqlConnection(SqlConstring)
            Dim Da As New SqlDataAdapter(sSQL, sqlconn)
            Dim ds As New DataSet
            Da.Fill(ds)
            Dim i As Integer
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' The first control is offered item IDs, the second is offered names. Both come
                ' from the same rows, so the two lists line up index for index.
                source.Add(ds.Tables(0).Rows(i)(0).ToString())
            Next
            ' This overload does not check for Nothing. A missing first control raises an error,
            ' the Catch reports it, and the second control then gets no suggestions.
            With CobBox
                .AutoCompleteMode = AutoCompleteMode.SuggestAppend
                .AutoCompleteSource = AutoCompleteSource.CustomSource
                .AutoCompleteCustomSource = source
            End With
            Dim i1 As Integer
            If currentLanguage = "ar-Sa" Then
                For i1 = 0 To ds.Tables(0).Rows.Count - 1
                    source1.Add(ds.Tables(0).Rows(i1)(1).ToString())
                Next
            ElseIf currentLanguage = "en-Us" Then
                For i1 = 0 To ds.Tables(0).Rows.Count - 1
                    source1.Add(ds.Tables(0).Rows(i1)(2).ToString())
                Next
            End If
            With CobBox1
                .AutoCompleteMode = AutoCompleteMode.SuggestAppend
                .AutoCompleteSource = AutoCompleteSource.CustomSource
                .AutoCompleteCustomSource = source1
            End With

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub SetAutoComplete(ByRef CobBox As Object, ByRef CobBox1 As Object)
        Try
            Dim source As New AutoCompleteStringCollection()
            Dim source1 As New AutoCompleteStringCollection()
            Dim sSQL As String
            sSQL = "SELECT ItemID,ItemName,ItemNameEng FROM Items"
            Dim sqlconn As New SqlConnection(SqlConstring)
            Dim Da As New SqlDataAdapter(sSQL, sqlconn)
            Dim ds As New DataSet
            Da.Fill(ds)
            Dim i As Integer

            ' Here the first control is optional. When it is Nothing, the ID list is never built,
            ' and only the name suggestions are applied.
            If Not CobBox Is Nothing Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    source.Add(ds.Tables(0).Rows(i)(0).ToString())
                Next
                With CobBox
                    .AutoCompleteMode = AutoCompleteMode.SuggestAppend
                    .AutoCompleteSource = AutoCompleteSource.CustomSource
                    .AutoCompleteCustomSource = source
                End With
            End If
            Dim i1 As Integer
            ' Under any other language, source1 stays empty, so the second control is set to
            ' custom-source auto-complete with nothing to suggest.
            If currentLanguage = "ar-Sa" Then
                For i1 = 0 To ds.Tables(0).Rows.Count - 1
                    source1.Add(ds.Tables(0).Rows(i1)(1).ToString())
                Next
            ElseIf currentLanguage = "en-Us" Then
                For i1 = 0 To ds.Tables(0).Rows.Count - 1
                    source1.Add(ds.Tables(0).Rows(i1)(2).ToString())
                Next
            End If
            With CobBox1
                .AutoCompleteMode = AutoCompleteMode.SuggestAppend
                .AutoCompleteSource = AutoCompleteSource.CustomSource
                .AutoCompleteCustomSource = source1
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub SetAutoComplete(ByRef CobBox As Object, ByRef CobBox1 As Object, ByRef CobBox2 As Object)
        Try
            Dim source As New AutoCompleteStringCollection()
            Dim source1 As New AutoCompleteStringCollection()
            Dim sSQL As String
            sSQL = "SELECT ItemID,ItemName,ItemNameEng FROM Items"
            Dim sqlconn As New SqlConnection(SqlConstring)
            Dim Da As New SqlDataAdapter(sSQL, sqlconn)
            Dim ds As New DataSet
            Da.Fill(ds)
            Dim i As Integer
            For i = 0 To ds.Tables(0).Rows.Count - 1
                source.Add(ds.Tables(0).Rows(i)(0).ToString())
            Next
            With CobBox
                .AutoCompleteMode = AutoCompleteMode.SuggestAppend
                .AutoCompleteSource = AutoCompleteSource.CustomSource
                .AutoCompleteCustomSource = source
            End With
            ' Both ID controls share one AutoCompleteStringCollection instance, so whatever is
            ' added to it later shows up in both.
            With CobBox1
                .AutoCompleteMode = AutoCompleteMode.SuggestAppend
                .AutoCompleteSource = AutoCompleteSource.CustomSource
                .AutoCompleteCustomSource = source
            End With
            Dim i1 As Integer
            If currentLanguage = "ar-Sa" Then
                For i1 = 0 To ds.Tables(0).Rows.Count - 1
                    source1.Add(ds.Tables(0).Rows(i1)(1).ToString())
                Next
            ElseIf currentLanguage = "en-Us" Then
                For i1 = 0 To ds.Tables(0).Rows.Count - 1
                    source1.Add(ds.Tables(0).Rows(i1)(2).ToString())
                Next
            End If
            ' The empty Catch below drops every error, so a failed query or a missing control
            ' leaves the controls unchanged without any message.
            With CobBox2
                .AutoCompleteMode = AutoCompleteMode.SuggestAppend
                .AutoCompleteSource = AutoCompleteSource.CustomSource
                .AutoCompleteCustomSource = source1
            End With
        Catch ex As Exception
        End Try
    End Sub
    Public Sub FILLCOMBOBOX6(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal Ord As String, ByVal COMBO As Object)
        Try
            Dim DS As New DataSet
            Dim SQL As String
            ' FIELD is shown and FIELD1 is the value. DISTINCT applies to the pair, so a display
            ' text repeats once per distinct value. Ord is appended as raw text after the filter,
            ' for example "Order By Name". An empty Ord leaves the rows unordered.
            SQL = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " WHERE  " & FIELD2 & "=@Value  " & Ord & "  "
            Dim DA As New SqlDataAdapter(SQL, SqlConstring)
            ' If(FIELD3, "") sends an empty string when FIELD3 is Nothing, so the parameter always
            ' has a value. A Nothing filter therefore matches rows whose FIELD2 equals "", not
            ' rows where it is null.
            DA.SelectCommand.Parameters.AddWithValue("@Value", If(FIELD3, ""))
            DA.Fill(DS, "TBL")
            With COMBO
                ' DataSource is assigned before the member names here, so the control briefly
                ' binds with default members and then rebinds when DisplayMember and ValueMember
                ' change.
                .DataSource = DS.Tables("TBL")
                .DisplayMember = FIELD
                .ValueMember = FIELD1
            End With
            ' Dispose runs only after a successful fill and bind. On an exception, the Catch is
            ' reached first and the adapter is left to the garbage collector.
            DA.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub FILLCOMBOBOX66(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELDNOT As String, ByVal COMBO As Object)
        Try
            Dim DS As New DataSet
            Dim SQL As String
            ' FIELDNOT is a complete condition inserted as text, for example "Active = 1". It must
            ' not be empty, because "WHERE  Order By" fails. Rows come back ordered by the value
            ' column FIELD1.
            SQL = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " WHERE  " & FIELDNOT & " Order By " & FIELD1 & "  "
            Dim DA As New SqlDataAdapter(SQL, SqlConstring)
            DA.Fill(DS, "TBL")
            With COMBO
                .DataSource = DS.Tables("TBL")
                .DisplayMember = FIELD
                .ValueMember = FIELD1
            End With
            DA.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Sub FILLCOMBOBOX8(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal FIELD4 As String, ByVal FIELD5 As String, ByVal COMBO As Object)
        Try
            Dim DS As New DataSet
            Dim SQL As String

            ' This query applies two equality filters, FIELD2 = FIELD3 and FIELD4 = FIELD5, joined
            ' by AND, and orders the rows by the value column FIELD1. For example, with FIELD2 =
            ' "Branch", FIELD3 = "2", FIELD4 = "Type" and FIELD5 = "A", only rows matching both
            ' conditions are listed.
            SQL = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " WHERE  " & FIELD2 & "=@Value and " & FIELD4 & "= @Value2  Order By  " & FIELD1 & " "
            Dim DA As New SqlDataAdapter(SQL, SqlConstring)
            DA.SelectCommand.Parameters.AddWithValue("@Value", If(FIELD3, ""))
            ' As with @Value, a Nothing FIELD5 becomes an empty string, so that filter then
            ' matches only rows where FIELD4 equals "".
            DA.SelectCommand.Parameters.AddWithValue("@Value2", If(FIELD5, ""))
            DA.Fill(DS, "TBL")
            With COMBO
                .DataSource = DS.Tables("TBL")
                .DisplayMember = FIELD
                .ValueMember = FIELD1
            End With
            DA.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
