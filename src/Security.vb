''' <summary>
''' Hashes whole numbers for the registry, and finds the number back from its hash.
''' </summary>
Public Class Security

    ''' <summary>
    ''' The MD5 of the value's decimal text, written as 32 uppercase hexadecimal digits.
    ''' </summary>
    Function Hash(ByVal value As String) As String
        Dim md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
        Dim digest As Byte() = md5.ComputeHash(System.Text.Encoding.ASCII.GetBytes(value))
        md5.Dispose()
        Return BitConverter.ToString(digest).Replace("-", "")
    End Function

    ''' <summary>
    ''' Returns the decimal text of the whole number from min to max whose hash is value, or
    ''' Nothing when none is.
    ''' </summary>
    Function UnHash(ByVal value As String, ByVal min As Integer, ByVal max As Integer) As String
        For number As Integer = min To max
            If Hash(number) = value Then Return CStr(number)
        Next
        Return Nothing
    End Function

End Class
