Imports GarsaLix.LiveUpdate

Public Class UpdaterTests
    <Fact>
    Public Sub GetHashIsBase64OfMd5()
        ' MD5("abc") = 900150983cd24fb0d6963f7d28e17f72
        Assert.Equal("kAFQmDzST7DWlj99KOF/cg==", Updater.GetHash(System.Text.Encoding.ASCII.GetBytes("abc")))
    End Sub
End Class
