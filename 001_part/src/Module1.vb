Module Module1
    Public Function Testtxt(ByVal txt As String) As Boolean
        If Trim(txt) = "" Then Return False
        Return True
    End Function

    ' A password is kept as "salt:hash", a random salt and its PBKDF2 hash in Base64 (45 characters).
    ' Given a kept one, the password is hashed with that one's salt.
    Public Function HashPassword(ByVal password As String, Optional ByVal kept As String = "") As String
        Using kdf As Rfc2898DeriveBytes = If(kept = "", New Rfc2898DeriveBytes(password, 8, 10000),
                                             New Rfc2898DeriveBytes(password, Convert.FromBase64String(kept.Substring(0, 12)), 10000))
            Return Convert.ToBase64String(kdf.Salt) & ":" & Convert.ToBase64String(kdf.GetBytes(24))
        End Using
    End Function

    ' A password kept plain, as in a database from before and the built-in admin/admin, still matches.
    Public Function PasswordMatches(ByVal kept As String, ByVal password As String) As Boolean
        If kept = password Then Return True
        Return kept.Length = 45 AndAlso kept(12) = ":"c AndAlso HashPassword(password, kept) = kept
    End Function
End Module
