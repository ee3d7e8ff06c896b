Imports System.IO

Module FileHasher
    Public CachedHash As String
    Public CachedPath As String

    ''' <summary>
    ''' This function will be used to return the md5 checksum of a file.
    ''' </summary>
    ''' <param name="filePath">The file (With full path) that the checksum will be compute</param>
    ''' <returns>The md5 checksum</returns>
    Public Function ComputeMd5Hex(ByVal filePath As String) As String
        Dim bytesToCheck As Byte()
        Dim md5Obj As New System.Security.Cryptography.MD5CryptoServiceProvider
        Dim strResult, hexByte As String
        strResult = String.Empty
        hexByte = String.Empty
        ' FileShare.ReadWrite lets the file be hashed while other processes have it open for
        ' writing. A missing file throws here.
        Try
            Using streamFile As New FileStream(filePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                md5Obj.ComputeHash(streamFile)
                streamFile.Close()
            End Using
            bytesToCheck = md5Obj.Hash
        Finally
            md5Obj.Clear()
        End Try
        Dim i As Integer
        For i = 0 To bytesToCheck.Length - 1
            hexByte = Hex(bytesToCheck(i))
            ' Hex gives bytes below 16 as a single character and uses uppercase letters.
            If Len(hexByte) = 1 Then
                hexByte = StringTable2.chy(643547201) & hexByte
            End If
            strResult += hexByte
        Next
        ComputeMd5Hex = strResult
    End Function
End Module
