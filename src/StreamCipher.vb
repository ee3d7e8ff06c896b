''' <summary>
''' Transforms data in place and returns that same array: each byte is XORed with key byte 1, the
''' previous input byte plus 3, and a keystream byte taken from a generator seeded from key bytes 0
''' and 2, which advances every second byte. keyBytes needs at least three elements.
''' </summary>
Friend Module StreamCipher

    Function Transform(ByVal keyBytes() As Byte, ByVal data() As Byte) As Byte()
        Dim key1 As Byte = keyBytes(1)
        Dim len As Integer = data.Length
        Dim key2 As Byte = CByte(((len + 11) Xor (key1 + 7)) And &HFF)
        Dim bef As UInteger = keyBytes(0) Or ((CUInt(keyBytes(2))) << 8)
        bef += CUInt(key2) << 3

        Dim key3 As UShort = 0
        For i As Integer = 0 To len - 1
            If (i And 1) = 0 Then
                bef = CUInt((CULng(bef) * 214013UL + 2531011UL) And &HFFFFFFFFUL)
                key3 = CUShort(bef >> 16)
            End If
            Dim kbyte As Byte = CByte(key3 And &HFF)
            key3 >>= 8

            Dim t As Byte = data(i)
            data(i) = CByte((t Xor key1 Xor (key2 + 3) Xor kbyte) And &HFF)
            key2 = t
        Next
        Return data
    End Function

End Module
