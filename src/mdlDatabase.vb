' Shared helpers: quote escaping for SQL literals, a TLS certificate check, and URL encoding of
' text as EUC-KR bytes.
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Net.Security

Module mdlDatabase

    Public Function Db2SpecialCharacters(ByVal Expression As String) As String
        ' Doubling each quote keeps a value inside a quoted SQL literal, so O'Neil becomes
        ' O''Neil.
        Return Expression.Replace("'", "''")
    End Function

    Public Function CertificationCallback(ByVal sender As Object, ByVal Certificate As X509Certificate, ByVal Chain As X509Chain, ByVal Errors As SslPolicyErrors) As Boolean
        ' Accepts the certificate only when validation reported no policy errors at all.
        Return Errors = SslPolicyErrors.None
    End Function

    Public Function UrlEncode_EUCKR(ByVal urlText As String) As String
        On Error Resume Next

        Dim hexByte As Byte, bytes() As Byte
        Dim result As String, i As Long

        ' Empty input gives an empty byte array, UBound returns -1, and the loop leaves the result
        ' as "".
        bytes = System.Text.Encoding.GetEncoding("euc-kr").GetBytes(urlText)

        result = ""
        For i = 0 To UBound(bytes)
            hexByte = bytes(i)
            Select Case hexByte
                ' Only ASCII digits and letters pass through unchanged; a space becomes +, and
                ' every other byte, including - . _ and each EUC-KR byte, is percent-encoded.
                Case 48 To 57, 65 To 90, 97 To 122
                    result = result & Chr(hexByte)
                Case 32
                    result = result & "+"
                Case Else
                    ' Hex drops the leading zero, so byte 10 is padded to "%0A", while byte 200
                    ' gives "%C8".
                    If hexByte < 16 Then
                        result = result & "%0" & Hex(hexByte)
                    Else
                        result = result & "%" & Hex(hexByte)
                    End If
            End Select
        Next

        UrlEncode_EUCKR = result
    End Function

End Module
