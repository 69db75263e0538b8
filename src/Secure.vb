' The program's registration check: security codes for an installation and the keys made for them.
Module Secure

    ' A fresh security code for this installation.
    Public Function GetCode() As String
        Return Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
    End Function

    ' True when key (its period letter, then the check part) was made for the security code.
    Public Function DecryptKey(ByVal code As String, ByVal key As String) As Boolean
        If code = "" Then Return False
        Using hmac As New HMACSHA256(Encoding.ASCII.GetBytes(code))
            Dim check As String = BitConverter.ToString(hmac.ComputeHash(Encoding.ASCII.GetBytes(key.Substring(0, 1))))
            Return key.Substring(1) = check.Replace("-", "").Substring(0, 24)
        End Using
    End Function
End Module
