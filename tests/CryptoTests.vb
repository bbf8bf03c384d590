''' <summary>
''' Pins down EncryptText and DecryptText with xUnit facts: a round trip, exact output codes for a
''' fixed input and password, and pass-through with an empty password.
''' </summary>
Public Class CryptoTests
    <Fact>
    Public Sub RoundTripKeepsUmlautsAndIgnoresPasswordCase()
        Dim text = "Grüße für 5 € an Öle"
        ' Decrypting with a differently cased password must still restore the non-ASCII text
        ' exactly.
        Assert.Equal(text, DecryptText(EncryptText(text, "Geheim"), "gEHEIM"))
    End Sub

    <Fact>
    Public Sub EncryptGivesTheExactCodes()
        Dim encrypted As String = EncryptText("Hallo Welt", "geheim")
        ' One expected code per character of the ten-character input, read back with Asc.
        Assert.Equal({141, 169, 177, 181, 188, 103, 156, 173, 177, 189}, encrypted.Select(Function(c) Asc(c)))
    End Sub

    <Fact>
    Public Sub EmptyPasswordLeavesTextUnchanged()
        Assert.Equal("Hallo", EncryptText("Hallo", ""))
        Assert.Equal("Hallo", DecryptText("Hallo", ""))
    End Sub
End Class
