' Converts text to and from a compact form: Compress encodes a string as UTF-8, deflates it with
' SharpZipLib and returns Base64, and DeCompress reverses each of those steps. Only text produced
' by Compress, or text with the same deflate-plus-Base64 shape, round-trips.
Imports System
Imports System.Xml.Serialization

Imports ICSharpCode.SharpZipLib.GZip
Imports ICSharpCode.SharpZipLib.Zip.Compression.Streams
Imports System.Text
Imports System.IO


Namespace zipper
    Public Class Class1
        Public Shared Function Compress(ByVal uncompressedString As String) As String

            Dim bytData As Byte() = System.Text.Encoding.UTF8.GetBytes(uncompressedString)
            Dim ms As MemoryStream = New MemoryStream
            Dim s As Stream = New ICSharpCode.SharpZipLib.Zip.Compression.Streams.DeflaterOutputStream(ms)

            s.Write(bytData, 0, bytData.Length)
            ' Closing finishes the deflater so its final block reaches ms; reading ms before this
            ' would give truncated data.
            s.Close()

            Dim compressedData As Byte() = ms.ToArray

            Return Convert.ToBase64String(compressedData, 0, compressedData.Length)


        End Function

        Public Shared Function DeCompress(ByVal compressedString As String) As String
            Dim uncompressedString As String = ""
            Dim totalLength As Integer = 0

            Dim bytInput As Byte() = Convert.FromBase64String(compressedString)
            Dim writeData(4095) As Byte
            ' One stateful decoder is kept across reads, so a multi-byte UTF-8 character split
            ' between two 4096-byte chunks is joined and not garbled.
            Dim utf8Decoder As Decoder = System.Text.Encoding.UTF8.GetDecoder()

            Dim s2 As Stream = New ICSharpCode.SharpZipLib.Zip.Compression.Streams.InflaterInputStream(New MemoryStream(bytInput))
            While True
                ' Read returns 0 at the end of the inflated data, which ends the loop; an empty
                ' original string gives an empty result.
                Dim size As Integer = s2.Read(writeData, 0, writeData.Length)
                If size > 0 Then
                    totalLength += size
                    Dim chars(System.Text.Encoding.UTF8.GetMaxCharCount(size) - 1) As Char
                    Dim charCount As Integer = utf8Decoder.GetChars(writeData, 0, size, chars, 0)
                    uncompressedString += New String(chars, 0, charCount)
                Else
                    Exit While
                End If
            End While
            s2.Close()

            Return uncompressedString
        End Function
    End Class
End Namespace
