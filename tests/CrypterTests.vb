''' <summary>
''' Checks that Crypter.sifrele turns a line holding Turkish letters into a single line with no line
''' feed, that sifrecoz with the same key restores it exactly, and that a different key throws a
''' CryptographicException.
''' </summary>
Public Class CrypterTests
    <Fact>
    Public Sub LineComesBackOnlyWithItsOwnKey()
        Dim c As New Crypter
        Dim satir As String = c.sifrele("Ölüm Maçı <40/250/926/650/off", "CHANNEL_FILE_KEY")
        Assert.DoesNotContain(vbLf, satir)
        Assert.Equal("Ölüm Maçı <40/250/926/650/off", c.sifrecoz(satir, "CHANNEL_FILE_KEY"))
        Assert.ThrowsAny(Of Security.Cryptography.CryptographicException)(Function() c.sifrecoz(satir, "UPDATE_FILE_KEY"))
    End Sub
End Class
