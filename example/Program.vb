''' <summary>
''' Encrypts the first argument with the second as password, then prints the result's character
''' codes, its decryption and the application path.
''' </summary>
Module Program
    Sub Main(args As String())
        Dim encrypted As String = EncryptText(args(0), args(1))
        Console.WriteLine(String.Join(" ", encrypted.Select(Function(c) Asc(c))))
        Console.WriteLine(DecryptText(encrypted, args(1)))
        Console.WriteLine(ApplicationPath())
    End Sub
End Module
