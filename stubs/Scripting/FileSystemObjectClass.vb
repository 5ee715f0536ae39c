' Stands in for COM's Scripting.FileSystemObjectClass (the Microsoft Scripting Runtime interop type).
' Only CopyFile, which 002 FrmBranches calls to copy a chosen logo or stamp image into the program's
' Images folder: it copies the file.
Namespace Scripting

    Public Class FileSystemObjectClass

        ''' <summary>
        ''' Copies Source to Destination. A Destination that ends with a path separator, or names an
        ''' existing folder, receives the file under its own name. OverWriteFiles False fails on an
        ''' existing target, as the scripting runtime does.
        ''' </summary>
        Public Sub CopyFile(ByVal Source As String, ByVal Destination As String, Optional ByVal OverWriteFiles As Boolean = True)
            Dim Target As String = Destination
            If Destination.EndsWith("\") OrElse Destination.EndsWith("/") OrElse IO.Directory.Exists(Destination) Then
                ' The name is taken after the last separator of either kind, because the forms build
                ' their paths with backslashes.
                Dim Name As String = Source.Substring(Source.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
                If Destination.EndsWith("\") OrElse Destination.EndsWith("/") Then
                    Target = Destination & Name
                Else
                    Target = IO.Path.Combine(Destination, Name)
                End If
            End If
            IO.File.Copy(Source, Target, OverWriteFiles)
        End Sub
    End Class
End Namespace
