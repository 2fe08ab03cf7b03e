Namespace Passwordstate

    Public Class Crypto

        ''' <summary>
        ''' XORs each character of Value with the character of Key at the same place, the key
        ''' repeated, and writes each result as two hexadecimal digits, so it stands in a URL as it
        ''' is. For example Key "9119" and Value "12" give "0803".
        ''' </summary>
        Public Shared Function XOREncryption(ByVal Key As String, ByVal Value As String) As String
            Dim result As New System.Text.StringBuilder
            For i As Integer = 0 To Value.Length - 1
                result.Append((AscW(Value(i)) Xor AscW(Key(i Mod Key.Length))).ToString("X2"))
            Next
            Return result.ToString()
        End Function

    End Class

End Namespace
