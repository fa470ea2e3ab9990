Imports System.IO
Imports System.Text
Imports System.Security.Cryptography

Public Class Md5Hash

    'Hachage du MDP
    Public Function Md5FromString(ByVal Source As String) As String

        ' Returns the MD5 digest of Source as lowercase hexadecimal text.
        Dim data As Byte()
        Dim sBuilder As New StringBuilder()
        Dim i As Integer

        ' Empty text is rejected the same way as Nothing, with an ArgumentNullException.
        If System.String.IsNullOrEmpty(Source) Then
            Throw New System.ArgumentNullException
        End If

        ' The bytes come from the system's default code page, so non-ASCII text can hash
        ' differently on machines with other settings.
        data = Encoding.Default.GetBytes(Source)
        Dim md5Hasher As MD5 = MD5.Create()
        data = md5Hasher.ComputeHash(data)

        ' Each of the 16 digest bytes becomes two hex digits, so the result has 32 characters,
        ' e.g. byte 10 gives "0a".
        For i = 0 To data.Length - 1
            sBuilder.Append(data(i).ToString("x2"))
        Next i
        Return sBuilder.ToString()

    End Function

End Class
