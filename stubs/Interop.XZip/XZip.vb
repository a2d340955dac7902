' Stand-in for the XZip COM library (XZip.dll, which the starter registers): there is no COM here,
' so packing and unpacking hand on to System.IO.Compression.
Namespace Interop.XZip
    Public Class XZipClass
        Public Sub Pack(ByVal Folder As String, ByVal ZipFile As String)
            System.IO.Compression.ZipFile.CreateFromDirectory(Folder, ZipFile)
        End Sub
        Public Sub UnPack(ByVal ZipFile As String, ByVal Folder As String)
            System.IO.Compression.ZipFile.ExtractToDirectory(ZipFile, Folder)
        End Sub
    End Class
End Namespace
