''' <summary>
''' Shifts each character code by the code of a cycling, upper-cased password character, adding in
''' EncryptText and subtracting in DecryptText modulo 256, so decrypting with the same password
''' undoes encrypting; an empty password returns the text unchanged.
''' </summary>
Module Crypto
    Public Function EncryptText(ByVal strText As String, ByVal strPwd As String) As Object
        Dim i As Integer
        Dim j As Integer
        Dim strBuff As String

        strPwd = UCase(strPwd)
        If Len(strPwd) <> 0 Then

            For i = 1 To Len(strText)
                j = Asc(Mid(strText, i, 1))
                ' The index is i Mod length plus one, so with password "AB" the characters use B,
                ' A, B, A in turn.
                j = j + Asc(Mid(strPwd, i Mod Len(strPwd) + 1, 1))
                strBuff = strBuff & Chr(j And &HFF)

            Next
        Else
            strBuff = strText
        End If

        EncryptText = strBuff
    End Function

    Public Function DecryptText(ByVal strText As String, ByVal strPwd As String) As Object
        Dim i As Integer
        Dim j As Integer
        Dim strBuff As String

        strPwd = UCase(strPwd)
        If Len(strPwd) <> 0 Then
            For i = 1 To Len(strText)
                j = Asc(Mid(strText, i, 1))
                ' A negative difference wraps into 0 to 255 through the And &HFF mask.
                j = j - Asc(Mid(strPwd, i Mod Len(strPwd) + 1, 1))
                strBuff = strBuff & Chr(j And &HFF)
            Next
        Else
            strBuff = strText
        End If
        DecryptText = strBuff
    End Function

End Module
