Imports Classes
Imports Xunit

''' <summary>
''' The rules of 003's shared class that the other parts rest on.
''' </summary>
Public Class RulesTests
    ''' <summary>
    ''' xUnit builds a new RulesTests for each test, so every test works with its own ClsClasses.
    ''' </summary>
    Private ReadOnly Cls As New ClsClasses

    <Fact>
    Public Sub PermissionIsOneCharacterANumberCountedFromOne()
        Dim Per As New ClsPermissions
        ' Positions count from 1. In "101" positions 1 and 3 hold '1' and grant, and position 2
        ' holds '0'. Position 4 lies past the end and is refused rather than throwing, as is any
        ' position of an empty string.
        Assert.True(Per.HasPermission("101", 1))
        Assert.False(Per.HasPermission("101", 2))
        Assert.True(Per.HasPermission("101", 3))
        Assert.False(Per.HasPermission("101", 4))
        Assert.False(Per.HasPermission("", 1))
    End Sub

    <Fact>
    Public Sub AmountInWords()
        ' The fraction is read as hundredths, so .5 becomes fifty halala. A whole amount drops the
        ' fraction part, and the English text opens with "Only".
        Assert.Equal("Only One Hundred Twenty Five Riyal and Fifty Halala", Cls.tafketEng(125.5, "Riyal", "Halala"))
        Assert.Equal("Only Two Thousand Riyal", Cls.tafketEng(2000, "Riyal", "Halala"))
        ' The Arabic text is wrapped between "فقط" and "لا غير", with units spoken before tens
        ' (five and twenty).
        Assert.Equal("فقط ألفان و خمسة و عشرون ريال و خمسون هللة لا غير", Cls.tafketArb(2025.5, "ريال", "هللة"))
        Assert.Equal("فقط ثلاثة آلاف ريال لا غير", Cls.tafketArb(3000, "ريال", "هللة"))
    End Sub

    <Fact>
    Public Sub CalendarConversion()
        Assert.Equal("2024/03/11", Cls.ConvertDateCalendar(New Date(2024, 3, 11), "Gregorian", "en-US"))
        Dim Hijri = Cls.ConvertDateCalendar(New Date(2024, 3, 11), "Hijri", "en-US")
        ' The expected Hijri day may be any of three dates, since Hijri conversions of one
        ' Gregorian day can differ by a day or two.
        Assert.Matches("^1445/(08/30|09/0[12])$", Hijri)
    End Sub

    <Fact>
    Public Sub HijriMonthNameOfADate()
        ' currentLanguage is shared module state that picks the language of the month name, so it
        ' is set before the calls.
        ModClasses.currentLanguage = "en-Us"
        Assert.Equal("Rajab", Cls.GetMonthHig(New Date(2024, 1, 25)))
        Assert.Equal("Ramadan", Cls.GetMonthHig(New Date(2024, 3, 20)))
    End Sub

    <Fact>
    Public Sub SettingsRoundTrip()
        ' A fresh GUID in the application name makes sure nothing is stored under it yet, so the
        ' first read must give "".
        Dim App As String = "ClassesTests" & Guid.NewGuid().ToString("N")
        Assert.Equal("", Cls.GetRegValue(App, "printreport"))
        Cls.SetCommCurrentUserVar(App, "printreport", "Printer A")
        Assert.Equal("Printer A", Cls.GetRegValue(App, "printreport"))
    End Sub

    <Fact>
    Public Sub StoredPasswordsDecryptToWhatWasEncrypted()
        Dim Stored As String = Encr_Descr_Class.Encrypt("كلمة 123")
        Assert.NotEqual("كلمة 123", Stored)
        Assert.Equal("كلمة 123", Encr_Descr_Class.Decrypt(Stored))
        ' A value encrypted ahead of time must still decrypt, so passwords stored by earlier runs
        ' stay readable.
        Assert.Equal("123", Encr_Descr_Class.Decrypt("1cnzWdpZMsa+vIcZ6uGODg=="))
    End Sub

    <Fact>
    Public Sub NextOrderNumberThatCannotBeCountedIsNotHidden()
        ' An order number typed as text: the next number cannot be counted, and the user is told.
        Dim Con = TestSession.Login()
        ' 'A6' makes the text column non-numeric, so no next number can be counted from its
        ' maximum.
        TestSession.Scalar(Con, "insert into LeaveOrder (LeaveOrderNo, EmployeeCode) values (N'5', N'1'), (N'A6', N'1')")
        Using Boxes As New MessageBoxes(DialogResult.OK)
            Cls.MaxRecordC2("LeaveOrder", "LeaveOrderNo")
            Assert.Single(Boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub InvoiceQrCodeHoldsTheTlvFields()
        Dim Q As New TLV
        Dim Bytes = Convert.FromBase64String(Q.toTlvBase64("Shop", "300000000000003", "2024-01-01T10:00:00Z", 115, 15))
        Dim Expected As New List(Of Byte)
        ' Each field is a one-byte tag counted from 1, then a one-byte UTF-8 length, then the
        ' bytes. The amounts 115 and 15 must be written with two decimals.
        For Each F In {"Shop", "300000000000003", "2024-01-01T10:00:00Z", "115.00", "15.00"}.Select(Function(v, i) New With {.Tag = CByte(i + 1), .V = Text.Encoding.UTF8.GetBytes(v)})
            Expected.Add(F.Tag) : Expected.Add(CByte(F.V.Length)) : Expected.AddRange(F.V)
        Next
        Assert.Equal(Expected.ToArray(), Bytes)
        Dim Png = Q.toQrCode("Shop", "300000000000003", "2024-01-01T10:00:00Z", 115, 15)
        ' The QR image must be a PNG, whose signature starts with these four bytes.
        Assert.Equal(New Byte() {&H89, &H50, &H4E, &H47}, Png.Take(4).ToArray())
    End Sub
End Class
