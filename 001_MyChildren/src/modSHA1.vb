Imports System.Security.Cryptography
Imports System.Text
''' <summary>
''' SHA-1 of a string as hex text. AA1 gives upper-case and AA2 lower-case hex of the UTF-8 bytes.
''' </summary>
Module modSHA1

    Public Function SHA1AA1Hash(ByRef strHashThis As String) As String
        Return HexOf(SHA1.Create().ComputeHash(Encoding.UTF8.GetBytes(strHashThis)), "X2")
    End Function

    Public Function SHA1AA2Hash(ByRef strHashThis As String) As String
        Return HexOf(SHA1.Create().ComputeHash(Encoding.UTF8.GetBytes(strHashThis)), "x2")
    End Function

    Friend Function HexOf(ByVal bytes() As Byte, ByVal strFormat As String) As String
        Dim sb As New StringBuilder
        For Each b As Byte In bytes
            sb.Append(b.ToString(strFormat))
        Next
        Return sb.ToString
    End Function
End Module
