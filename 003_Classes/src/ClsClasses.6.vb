Imports System.Data.SqlClient

Partial Public Class ClsClasses
    ''' <summary>
    ''' Shared by every instance and locked around each draw because a Random object is not safe to
    ''' use from several threads at once.
    ''' </summary>
    Private Shared ReadOnly RenameRandom As New Random
    ''' <summary>
    ''' Builds a replacement file name from a random nine-digit number plus the original extension,
    ''' e.g. "photo.jpg" becomes something like "482913077.jpg"; a name with no dot gets digits
    ''' only.
    ''' </summary>
    Public Function getRandomRename(ByVal s As String) As String
        Dim out As Double
        Dim ext As String = ""
        Dim fn As Integer
        Dim end1 As Integer
        ' The extension is taken from the last dot, so "a.tar.gz" keeps only ".gz"; the slice
        ' length s.Length - end1 runs from the dot to the end, e.g. "photo.jpg" gives end1 = 5, fn
        ' = 4, ext = ".jpg".
        end1 = s.LastIndexOf(".")
        If end1 >= 0 Then
            fn = s.Length - end1
            ext = s.Substring(end1, fn)
        End If

        Randomize()
        SyncLock RenameRandom
            ' Next's upper bound is exclusive, so the value lies from 111111111 to 999999998 and
            ' always has nine digits, which keeps the generated names a fixed length.
            out = RenameRandom.Next(111111111, 999999999)
        End SyncLock
        Return out & ext
    End Function

#Region "LoadTreeCostCenter"
    ''' <summary>
    ''' Returns CostRID followed by the MDCode of every cost centre below it, comma-separated, and
    ''' also writes the same text back through Childs; "-1" is returned when nothing could be
    ''' collected.
    ''' </summary>
    Public Function LoadTreeCostCenter(ByVal CostRID As String, ByRef Childs As String)

        ' Reloads Tb1 with all cost-centre rows of the current branch; the helpers below only read
        ' Tb1, so this must run before any of them.
        Ad1 = New SqlDataAdapter("select MDCode,MDCodeID,PerNo from MainData where MFrmValue=5 and MBranchID=" & BranchID & "", SqlConstring)
        cmd1 = New SqlCommandBuilder(Ad1)
        Tb1.Clear()
        Ad1.Fill(Tb1)
        AddParrentNodeCostCenter(CostRID, Childs)
        ' Childs is set to CostRID as the first step of the walk, so it is empty here only when
        ' CostRID itself was empty.
        If Childs = "" Then
            Childs = -1
        End If
        Return Childs
    End Function
    ''' <summary>
    ''' Starts the list with CostID and stops there when it has no children; otherwise it appends
    ''' the first child and hands off to the recursive walk, e.g. with 11 and 12 under 10 and 13
    ''' under 11 the result is "10,11,11,13,12". Any exception is swallowed, leaving whatever was
    ''' built so far.
    ''' </summary>
    Private Sub AddParrentNodeCostCenter(ByVal CostID As String, ByRef Childs As String)
        ' add parrent
        Try
            Childs = "" & CostID & ""
            ' PerNo holds the parent's code, so filtering on it finds the direct children; CostID
            ' goes into the filter unquoted and must therefore be numeric text.
            Dim strFilter As String = "PerNo=" & CostID & ""
            Dim foundRows() As DataRow = Tb1.Select(strFilter)
            If foundRows.Length > 0 Then
                Childs = Childs & "," & foundRows(0).Item("MDCode").ToString.Trim & ""
            Else
                Exit Sub
            End If
            ' add childs
            PopulateTreeViewCosteCenter(CostID, Childs)
        Catch ex As Exception
        End Try

    End Sub
    Private Function GetChildsCostCenter(ByVal ParrentID As String) As DataRow()
        Dim strFilter As String = "PerNo=" & ParrentID & ""
        Dim foundRows() As DataRow
        foundRows = Tb1.Select(strFilter)
        Return foundRows
    End Function
    ''' <summary>
    ''' Depth-first walk: each child is appended and then its own children are appended before the
    ''' next sibling. It relies on the PerNo links forming a tree; a row that points back to one of
    ''' its ancestors would recurse without end.
    ''' </summary>
    Private Sub PopulateTreeViewCosteCenter(ByVal ParrentID As String, ByRef Childs As String)
        Dim Get_Item As DataRow()
        Get_Item = GetChildsCostCenter(ParrentID)
        Dim ParrentID0 As String
        For Each CostCenter As DataRow In Get_Item
            Childs = Childs & "," & CostCenter("MDCode").ToString.Trim & ""
            ParrentID0 = "" & CostCenter("MDCode").ToString.Trim & ""
            PopulateTreeViewCosteCenter(ParrentID0, Childs)
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Returns True when at least one MainDataDefault row with form value 4 and value number
    ''' FrmValueR is marked PostAuto; on any error it closes the connection and rethrows the
    ''' original exception.
    ''' </summary>
    Public Function GetPostDoc(ByVal FrmValueR As String) As Boolean
        Dim con As New SqlConnection
        Dim com As New SqlClient.SqlCommand
        Try
            Dim Flag As Boolean
            Flag = False
            con.ConnectionString = SqlConstring
            com.Connection = con
            If con.State = ConnectionState.Closed Then con.Open()
            com.CommandText = "SELECT Count(*) as N FROM MainDataDefault WHERE  PostAuto='True' and MDDFrmValue=4 and MDDValueNo= " & FrmValueR & ""
            Dim dr As SqlDataReader
            dr = com.ExecuteReader
            If dr.Read Then
                ' Val reads the leading number of the count text, so "3" gives 3; a reader with no
                ' row leaves Flag False.
                If Val(dr("N").ToString) > 0 Then
                    Flag = True
                Else
                    Flag = False
                End If
            End If
            com.Dispose()
            dr.Close()
            con.Close()
            Return Flag
        Catch ex As Exception
            com.Dispose()
            con.Close()
            Throw
        End Try
    End Function

    ''' <summary>
    ''' True only when AccNo exactly equals one entry of the comma-separated list, e.g. "7" in
    ''' "12,7,30" is found but "3" is not. Entries are compared as they stand, so a space after a
    ''' comma keeps that entry from matching, and an empty AccNo never matches.
    ''' </summary>
    Public Function GetBalanceAcc(ByVal AccNo As String, ByVal PermissionStringAcc As String) As Boolean
        Dim SplitString() As String = PermissionStringAcc.Split(",")
        Dim I As Integer
        Dim flag As Boolean = False
        For I = 0 To SplitString.Length - 1
            If AccNo <> "" Then
                If AccNo = SplitString(I) Then
                    flag = True
                    Exit For
                End If
            End If
        Next
        Return flag
    End Function
    ''' <summary>
    ''' Fills two combos from one query of distinct item pairs whose type is in Ty and that have a
    ''' Quantity row in branch FIELD2; Ty is inserted as raw SQL and must already be a
    ''' comma-separated list such as "1,3".
    ''' </summary>
    Public Sub FILLCOMBOBOXNEW6OnlyP(ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal COMBO As Object, ByVal COMBO1 As Object, ByVal Ty As String)
        Try
            Dim A As SqlDataAdapter
            Dim DS As New DataSet
            Dim SQLSTRING As String
            SQLSTRING = "SELECT DISTINCT " & FIELD & "," & FIELD1 & _
            " FROM Items " & _
         " where TypeItems in  (" & Ty & ") and ItemID in (Select ItemID from Quantity where BranchID=" & FIELD2 & ") "
            A = New SqlDataAdapter(SQLSTRING, SqlConstring)
            A.Fill(DS, "TBL")
            ' Both combos take the same DataTable, so within one form's binding context they share
            ' a position: COMBO shows FIELD and COMBO1 shows FIELD1 for the same row.
            COMBO.DataSource = DS.Tables("TBL")
            COMBO.DisplayMember = FIELD
            COMBO.ValueMember = FIELD1
            COMBO1.DataSource = DS.Tables("TBL")
            COMBO1.DisplayMember = FIELD1
            COMBO1.ValueMember = FIELD1
            A.Dispose()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Without permission 133 the list is cut down to the row whose ID equals the maximum of
    ''' FIELD1, or to the rows whose ItemID equals InvNo when one is given; with 133 every row is
    ''' listed. TABLE must have an ID column for the Order By. Errors are swallowed and the combo is
    ''' left as it was.
    ''' </summary>
    Public Sub FILLCOMBOBOXORDERUSER4(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal COMBO As Object, ByVal InvNo As String, ByVal PermissionStringR As String)
        Try
            Dim A As SqlDataAdapter
            Dim DS As New DataSet
            Dim SQLSTRING As String
            Dim WhereStr As String = ""
            Dim WhereStr1 As String = ""
            If ClsPer.HasPermission(PermissionStringR, 133) = False Then
                If InvNo = "" Then
                    WhereStr1 = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " Where ID in (Select Max(" & FIELD1 & ") FROM " & TABLE & ") Order By ID"
                Else
                    WhereStr1 = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " Where ItemID=@InvNo Order By ID"
                End If
            Else
                WhereStr1 = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " Order By ID"
            End If

            SQLSTRING = WhereStr1
            A = New SqlDataAdapter(SQLSTRING, SqlConstring)
            ' The parameter is added only when InvNo has text, which matches the only query that
            ' uses @InvNo; in the unrestricted query an added parameter is simply unused.
            If InvNo <> "" Then A.SelectCommand.Parameters.AddWithValue("@InvNo", InvNo)
            A.Fill(DS, "TBL")
            COMBO.DisplayMember = FIELD
            COMBO.ValueMember = FIELD1
            COMBO.DataSource = DS.Tables("TBL")
            A.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Lists FIELD/FIELD1 pairs where FIELD2 equals FIELD3, limited to the logged-in user's rows
    ''' unless permission 134 is held. Without permission 133 it narrows further to the row matching
    ''' InvNo, or, when InvNo is empty, to the row with the highest FIELD1 under the same filter.
    ''' </summary>
    Public Sub FILLCOMBOBOXUSER6(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal COMBO As Object, ByVal InvNo As String, ByVal PermissionStringR As String)
        Try
            Dim A As SqlDataAdapter
            Dim DS As New DataSet
            Dim SQLSTRING As String
            Dim WhereStr1 As String = ""
            Dim WhereStr As String = ""
            If ClsPer.HasPermission(PermissionStringR, 133) = False Then
                If Not (InvNo = "") Then
                    WhereStr = " And  " & FIELD & "=@InvNo"
                Else
                    If ClsPer.HasPermission(PermissionStringR, 134) = True Then
                        ' Example: FIELD2 = "BranchID", FIELD3 = "2", permission 134 held and
                        ' InvNo empty gives only the row with the largest FIELD1 in branch 2.
                        WhereStr = " And " & FIELD1 & " in (Select Max(" & FIELD1 & ") FROM " & TABLE & " WHERE  " & FIELD2 & "=@FIELD3) "
                    Else
                        WhereStr = " And " & FIELD1 & " in (Select Max(" & FIELD1 & ") FROM " & TABLE & " WHERE  " & FIELD2 & "=@FIELD3 and UserID=" & UserLoginID & ") "
                    End If
                End If
            End If
            If ClsPer.HasPermission(PermissionStringR, 134) = True Then
                WhereStr1 = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " WHERE  " & FIELD2 & "=@FIELD3 " & WhereStr & " order by " & FIELD1 & " "
            Else
                WhereStr1 = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " WHERE  " & FIELD2 & "=@FIELD3 and UserID=" & UserLoginID & " " & WhereStr & " order by " & FIELD1 & " "
            End If


            SQLSTRING = WhereStr1
            A = New SqlDataAdapter(SQLSTRING, SqlConstring)
            ' If() turns Nothing into an empty string so the parameter is always given a value
            ' when the query runs.
            A.SelectCommand.Parameters.AddWithValue("@FIELD3", If(FIELD3, ""))
            If InvNo <> "" Then A.SelectCommand.Parameters.AddWithValue("@InvNo", InvNo)
            A.Fill(DS, "TBL")
            COMBO.DisplayMember = FIELD
            COMBO.ValueMember = FIELD1
            COMBO.DataSource = DS.Tables("TBL")
            A.Dispose()
        Catch ex As Exception
            ' Unlike some of the other fill routines, failures here are shown to the user in a
            ' message box rather than passed up or ignored.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same as FILLCOMBOBOXUSER6 with one extra condition, FIELD4 = FIELD5, applied both to the
    ''' list and to the maximum lookup.
    ''' </summary>
    Public Sub FILLCOMBOBOXUSER8(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal FIELD4 As String, ByVal FIELD5 As String, ByVal COMBO As Object, ByVal InvNo As String, ByVal PermissionStringR As String)
        Try
            Dim A As SqlDataAdapter
            Dim DS As New DataSet
            Dim SQLSTRING As String
            Dim WhereStr1 As String = ""
            Dim WhereStr As String = ""
            If ClsPer.HasPermission(PermissionStringR, 133) = False Then
                If Not (InvNo = "") Then
                    WhereStr = " And  " & FIELD & "=@InvNo"
                Else
                    If ClsPer.HasPermission(PermissionStringR, 134) = True Then
                        ' FIELD5 is pasted in as SQL text rather than passed as a parameter, so it
                        ' must already be a valid SQL value such as 5 or 'X'.
                        WhereStr = " And " & FIELD1 & " in (Select Max(" & FIELD1 & ") FROM " & TABLE & " WHERE  " & FIELD2 & "=@FIELD3 and " & FIELD4 & "= " & FIELD5 & ") "
                    Else
                        WhereStr = " And " & FIELD1 & " in (Select Max(" & FIELD1 & ") FROM " & TABLE & " WHERE  " & FIELD2 & "=@FIELD3 and " & FIELD4 & "= " & FIELD5 & " and UserID=" & UserLoginID & ") "
                    End If
                End If
            End If
            If ClsPer.HasPermission(PermissionStringR, 134) = True Then
                WhereStr1 = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " WHERE  " & FIELD2 & "=@FIELD3 and " & FIELD4 & "= " & FIELD5 & " " & WhereStr & " Order By  " & FIELD1 & " "
            Else
                WhereStr1 = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " WHERE  " & FIELD2 & "=@FIELD3 and " & FIELD4 & "= " & FIELD5 & " and UserID=" & UserLoginID & " " & WhereStr & " Order By  " & FIELD1 & " "
            End If

            SQLSTRING = WhereStr1
            A = New SqlDataAdapter(SQLSTRING, SqlConstring)
            A.SelectCommand.Parameters.AddWithValue("@FIELD3", If(FIELD3, ""))
            If InvNo <> "" Then A.SelectCommand.Parameters.AddWithValue("@InvNo", InvNo)
            A.Fill(DS, "TBL")
            COMBO.DisplayMember = FIELD
            COMBO.ValueMember = FIELD1
            COMBO.DataSource = DS.Tables("TBL")
            A.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Voucher variant of FILLCOMBOBOXUSER8 that keeps only vouchers with at most one detail row,
    ''' zero included.
    ''' </summary>
    Public Sub FILLCOMBOBOXVOUVHAERSUSER8(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal FIELD4 As String, ByVal FIELD5 As String, ByVal COMBO As Object, ByVal InvNo As String, ByVal PermissionStringR As String)
        Try
            Dim A As SqlDataAdapter
            Dim DS As New DataSet
            Dim SQLSTRING As String
            Dim WhereStr1 As String = ""
            Dim WhereStr As String = ""
            If ClsPer.HasPermission(PermissionStringR, 133) = False Then
                If Not (InvNo = "") Then
                    WhereStr = " And  " & FIELD & "=@InvNo"
                Else
                    If ClsPer.HasPermission(PermissionStringR, 134) = True Then
                        WhereStr = " And " & FIELD1 & " in (Select Max(" & FIELD1 & ") FROM " & TABLE & " WHERE  " & FIELD2 & "=@FIELD3 and " & FIELD4 & "= " & FIELD5 & ") "
                    Else
                        WhereStr = " And " & FIELD1 & " in (Select Max(" & FIELD1 & ") FROM " & TABLE & " WHERE  " & FIELD2 & "=@FIELD3 and " & FIELD4 & "= " & FIELD5 & " and UserID=" & UserLoginID & ") "
                    End If
                End If
            End If
            If ClsPer.HasPermission(PermissionStringR, 134) = True Then
                ' The correlated count names AllVouchers.VoucherID, so TABLE has to be
                ' AllVouchers. The maximum lookup in WhereStr does not apply this count, so when
                ' the newest voucher has two or more detail rows the restricted list comes back
                ' empty.
                WhereStr1 = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " WHERE  " & FIELD2 & "=@FIELD3 and " & FIELD4 & "= " & FIELD5 & " and (select COUNT(*) from AllVouchersDetails where AllVouchersDetails.VoucherID=AllVouchers.VoucherID)<=1 " & WhereStr & " order by " & FIELD1 & " "
            Else
                WhereStr1 = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " WHERE  " & FIELD2 & "=@FIELD3 and " & FIELD4 & "= " & FIELD5 & " and (select COUNT(*) from AllVouchersDetails where AllVouchersDetails.VoucherID=AllVouchers.VoucherID)<=1 and UserID=" & UserLoginID & " " & WhereStr & " order by " & FIELD1 & " "
            End If

            SQLSTRING = WhereStr1
            A = New SqlDataAdapter(SQLSTRING, SqlConstring)
            A.SelectCommand.Parameters.AddWithValue("@FIELD3", If(FIELD3, ""))
            If InvNo <> "" Then A.SelectCommand.Parameters.AddWithValue("@InvNo", InvNo)
            A.Fill(DS, "TBL")
            COMBO.DisplayMember = FIELD
            COMBO.ValueMember = FIELD1
            COMBO.DataSource = DS.Tables("TBL")
            A.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Unrestricted form of the voucher list: no permission or user filter, and any error is
    ''' ignored, leaving the combo unchanged.
    ''' </summary>
    Public Sub FILLCOMBOBOXVOUVHAERS8(ByVal TABLE As String, ByVal FIELD As String, ByVal FIELD1 As String, ByVal FIELD2 As String, ByVal FIELD3 As String, ByVal FIELD4 As String, ByVal FIELD5 As String, ByVal COMBO As Object)
        Try
            Dim A As SqlDataAdapter
            Dim DS As New DataSet
            Dim SQLSTRING As String
            SQLSTRING = "SELECT DISTINCT " & FIELD & "," & FIELD1 & " FROM " & TABLE & " WHERE  " & FIELD2 & "=@FIELD3 and " & FIELD4 & "= " & FIELD5 & " and (select COUNT(*) from AllVouchersDetails where AllVouchersDetails.VoucherID=AllVouchers.VoucherID)<=1 order by " & FIELD1 & " "
            A = New SqlDataAdapter(SQLSTRING, SqlConstring)
            A.SelectCommand.Parameters.AddWithValue("@FIELD3", If(FIELD3, ""))
            A.Fill(DS, "TBL")
            COMBO.DisplayMember = FIELD
            COMBO.ValueMember = FIELD1
            COMBO.DataSource = DS.Tables("TBL")
            A.Dispose()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Maps a price-type code to the Items price column to read, e.g. "2" gives "UnitPriceAverage";
    ''' codes outside 0 to 4 return Nothing.
    ''' </summary>
    Public Function GetPrice(ByVal Ty As String)
        ' Ty is a String compared with numbers, so it is converted to a number first; text that is
        ' not numeric raises an InvalidCastException.
        If Ty = 0 Then
            GetPrice = "UnitSalesPrice"
        ElseIf Ty = 1 Then
            GetPrice = "UnitPriceCost"
        ElseIf Ty = 2 Then
            GetPrice = "UnitPriceAverage"
        ElseIf Ty = 3 Then
            GetPrice = "UnitMinSalesPrice"
        ElseIf Ty = 4 Then
            GetPrice = "UnitWholePrice"
        End If
    End Function
End Class
