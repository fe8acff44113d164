' Transforms a buffer in place with a keyed byte stream and returns that same array, so the
' caller's data is overwritten. A linear congruential generator is seeded from key bytes 0 and 2
' plus a value derived from the length, and each step yields two keystream bytes, low byte first.
' Each result byte is also XORed with key byte 1 and the previous input byte plus 3, so the key
' needs at least three bytes.
Option Explicit On
Imports System.IO, System.Security.AccessControl

''' <summary>
''' Classe permettant de crypter et décrypter de manière symétrique
''' </summary>
''' <remarks></remarks>
Friend Module ByteTransformer

    Public Function Transform(ByVal codeByte As Byte(), ByVal chiffreByte As Byte()) As Byte()
        Dim cle1 As Byte = codeByte(1)
        Dim clearLength As Integer = chiffreByte.Length
        Dim numRounds As Byte = CByte(((clearLength + 11) Xor (cle1 + 7)) And &HFF)
        Dim seed As UInteger = (CUInt(codeByte(0)) Or (CUInt(codeByte(2)) << 8)) + (CUInt(numRounds) << 3)
        Dim prevRandomByte As UShort = 0

        Dim prevCipherByte As Byte = numRounds

        For index As Integer = 0 To clearLength - 1
            If (index And 1) = 0 Then
                seed = CUInt((CULng(seed) * 214013UL + 2531011UL) And &HFFFFFFFFUL)
                prevRandomByte = CUShort(seed >> 16)
            End If

            Dim randomByte As Byte = CByte(prevRandomByte And &HFF)
            prevRandomByte >>= 8

            Dim nextCipherByte As Byte = chiffreByte(index)
            ' prevCipherByte + 3 is an Integer, so 255 becomes 258, and the final And &HFF brings
            ' the result back into a byte.
            chiffreByte(index) = CByte((nextCipherByte Xor cle1 Xor (prevCipherByte + 3) Xor randomByte) And &HFF)
            prevCipherByte = nextCipherByte
        Next index

        Return chiffreByte

    End Function

End Module
