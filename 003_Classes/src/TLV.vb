Imports System.Text
Imports QRCoder
''' <summary>
''' The QR code of a simplified tax invoice: the TLV fields (1 seller, 2 VAT number, 3 time,
''' 4 total with VAT, 5 VAT), Base64 encoded, drawn as a PNG image.
''' </summary>
Public Class TLV
    Private Shared Sub AddField(ByVal Bytes As List(Of Byte), ByVal Tag As Byte, ByVal Value As String)
        Dim Data As Byte() = Encoding.UTF8.GetBytes(If(Value, ""))
        Bytes.Add(Tag)
        Bytes.Add(CByte(Data.Length))
        Bytes.AddRange(Data)
    End Sub

    ''' <summary>
    ''' The Base64 text of the invoice's TLV fields.
    ''' </summary>
    Friend Function toTlvBase64(ByVal Seller As String, ByVal VatNo As String, ByVal TimeStamp As String, ByVal Total As Double, ByVal Vat As Double) As String
        Dim Bytes As New List(Of Byte)
        AddField(Bytes, 1, Seller)
        AddField(Bytes, 2, VatNo)
        AddField(Bytes, 3, TimeStamp)
        AddField(Bytes, 4, Total.ToString("0.00", Globalization.CultureInfo.InvariantCulture))
        AddField(Bytes, 5, Vat.ToString("0.00", Globalization.CultureInfo.InvariantCulture))
        Return Convert.ToBase64String(Bytes.ToArray())
    End Function

    ''' <summary>
    ''' The PNG bytes of the QR code that holds the invoice's TLV fields.
    ''' </summary>
    Public Function toQrCode(ByVal Seller As String, ByVal VatNo As String, ByVal TimeStamp As String, ByVal Total As Double, ByVal Vat As Double) As Byte()
        Using Generator As New QRCodeGenerator()
            Using Data As QRCodeData = Generator.CreateQrCode(toTlvBase64(Seller, VatNo, TimeStamp, Total, Vat), QRCodeGenerator.ECCLevel.M)
                Using Code As New PngByteQRCode(Data)
                    Return Code.GetGraphic(5)
                End Using
            End Using
        End Using
    End Function
End Class
