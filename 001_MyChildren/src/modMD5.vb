Imports System.Security.Cryptography
Imports System.Text
''' <summary>
''' MD5 of a string as hex text. The AA variants hash the UTF-8 bytes, the AB variants the
''' Unicode (UTF-16) bytes; 1 gives upper-case and 2 lower-case hex.
''' </summary>
Module modMD5

    Public Function MD5AA1Hash(ByRef strHashThis As String) As String
        Return modSHA1.HexOf(MD5.Create().ComputeHash(Encoding.UTF8.GetBytes(strHashThis)), "X2")
    End Function

    Public Function MD5AA2Hash(ByRef strHashThis As String) As String
        Return modSHA1.HexOf(MD5.Create().ComputeHash(Encoding.UTF8.GetBytes(strHashThis)), "x2")
    End Function

    Public Function MD5AB1Hash(ByRef strHashThis As String) As String
        Return modSHA1.HexOf(MD5.Create().ComputeHash(Encoding.Unicode.GetBytes(strHashThis)), "X2")
    End Function

    Public Function MD5AB2Hash(ByRef strHashThis As String) As String
        Return modSHA1.HexOf(MD5.Create().ComputeHash(Encoding.Unicode.GetBytes(strHashThis)), "x2")
    End Function
End Module
