Imports System.Drawing
Imports System.IO

Namespace Common.Bus
    Public Class SBConvert


        ''' <summary>
        ''' Parses vXMLString into a new XmlDocument. Any LoadXml failure, including malformed or
        ''' empty markup, is recorded in SBErr instead of being thrown. ReturnValue is then left
        ''' unassigned, so callers must check the error before using it.
        ''' </summary>
        Public Shared Function ConvertStringToXMLDocument(ByVal vXMLString As String) As SBFunctionResult(Of Xml.XmlDocument)
            Dim oResult As New SBFunctionResult(Of Xml.XmlDocument)
            Try
                Dim oDoc As New Xml.XmlDocument
                oDoc.LoadXml(vXMLString)
                oResult.ReturnValue = oDoc
            Catch ex As Exception
                oResult.SBErr.SetError(ex)
            End Try
            Return oResult
        End Function

        ''' <summary>
        ''' Decodes the bytes as UTF-8, and Nothing yields an empty string. The reverse
        ''' EncodeUTF8StringToByteArray turns Nothing into Nothing, so the two do not treat Nothing
        ''' the same way.
        ''' </summary>
        Public Shared Function EncodeByteArrayToUTF8String(ByVal voByteArray() As Byte) As String
            If Not IsNothing(voByteArray) Then
                Return System.Text.Encoding.UTF8.GetString(voByteArray)
            Else
                Return ""
            End If
        End Function

        Public Shared Function EncodeUTF8StringToByteArray(ByVal vText As String) As Byte()
            If Not IsNothing(vText) Then
                Return System.Text.Encoding.UTF8.GetBytes(vText)
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' Builds a one-column table whose column type comes from the first generic type argument
        ''' of the collection's runtime type, so voList must be a generic type such as List(Of
        ''' String). One row is added per item, in enumeration order.
        ''' </summary>
        Public Shared Function ConvertListToDatatable(ByVal voList As System.Collections.IEnumerable, ByVal vDataTableName As String, ByVal vFieldName As String) As DataTable
            Dim oDT As New DataTable(vDataTableName)
            ' For a List(Of Integer) the column gets type Integer. A non-generic collection has no
            ' generic arguments, so this index throws.
            oDT.Columns.Add(vFieldName, voList.GetType.GetGenericArguments(0))
            For Each oItem In voList
                ' Each item becomes the single value of its row, so items must be convertible to
                ' the column type.
                oDT.Rows.Add(oItem)
            Next
            Return oDT
        End Function
#Region "Ascii HEx conversion"

        ''' <summary>
        ''' Reverses ConvertStringToAscHex. When vCheckSumLenght is positive, the last that many
        ''' characters are a decimal checksum and the rest is hex text. That checksum must equal
        ''' SBCrypt.CountAsciiCodeTotalFromCode of the hex part, left-padded with zeros and cut to
        ''' its rightmost vCheckSumLenght digits; otherwise Nothing is returned.
        ''' </summary>
        Public Shared Function ConvertAscHexToString(ByVal Data As String, ByVal vCheckSumLenght As Integer) As String
            Dim fu As Boolean, sc As String
            Dim k As Char, ktemp As String
            Dim RetString As String

            RetString = ""
            If vCheckSumLenght > 0 Then
                ' Mid is 1-based, so this keeps everything before the trailing checksum digits.
                sc = Mid(Data, 1, Data.Length - vCheckSumLenght)
                If Right(Data, vCheckSumLenght) = Right(SBCrypt.CountAsciiCodeTotalFromCode(sc).ToString.PadLeft(vCheckSumLenght, "0"c), vCheckSumLenght) Then
                    fu = True
                Else
                    fu = False
                End If
            Else
                sc = Data
                fu = True
            End If
            If fu Then
                ' Consumes two hex digits per pass, so the hex part must have even length; for
                ' example "4142" yields "AB".
                Do Until sc.Length < 1
                    k = Convert.ToChar(Convert.ToUInt32(sc.Substring(0, 2), 16))
                    ktemp = k.ToString
                    ' Chr maps the parsed code through the current code page, so codes above 127
                    ' depend on the system's ANSI code page.
                    RetString = RetString & Chr(Convert.ToInt16(sc.Substring(0, 2), 16)).ToString
                    sc = sc.Substring(2, sc.Length - 2)
                Loop
            Else
                RetString = Nothing
            End If
            Return RetString

        End Function

        ''' <summary>
        ''' Encodes each character as at least two uppercase hex digits of its Asc code, then
        ''' optionally appends a checksum of the hex text, in the layout ConvertAscHexToString
        ''' reads. For example "AB" with checksum length 0 gives "4142".
        ''' </summary>
        Public Shared Function ConvertStringToAscHex(ByVal Data As String, ByVal vCheckSumLenght As Integer) As String
            Dim a As String, t As String

            t = ""
            Do Until Data.Length < 1

                a = Hex(Asc(Data.Substring(0, 1).ToString))
                Data = Data.Substring(1, Data.Length - 1)
                ' PadLeft keeps codes below 16 at two digits (a tab, code 9, becomes "09"), which
                ' the two-digit reader relies on.
                t = t & a.PadLeft(2, "0"c)

            Loop
            If vCheckSumLenght > 0 Then
                ' The checksum is taken over the hex digits, not the source text, matching the
                ' check in ConvertAscHexToString. Zero-padding followed by Right fixes it at
                ' exactly vCheckSumLenght digits.
                t = t & Right(SBCrypt.CountAsciiCodeTotalFromCode(t).ToString.PadLeft(vCheckSumLenght, "0"c), vCheckSumLenght)
            End If

            Return t

        End Function

#End Region
#Region "Image Convert"

        ''' <summary>
        ''' The MemoryStream is not closed here. An Image loaded with Image.FromStream needs its
        ''' stream for the image's lifetime, so closing it would break later drawing or saving of
        ''' the image.
        ''' </summary>
        Public Shared Function ConvertByteArrayToImage(ByVal vByte As Byte()) As Image
            Dim orgImage As Image
            Dim oStream As MemoryStream
            oStream = New MemoryStream(vByte)
            orgImage = Image.FromStream(oStream)
            Return orgImage
        End Function
        ''' <summary>
        ''' Serialises the image in the given format into memory and returns the stream's full
        ''' contents. The stream is closed once copied.
        ''' </summary>
        Public Shared Function ConvertBitmapToBytearray(ByVal voImage As Image, ByVal vFormat As System.Drawing.Imaging.ImageFormat) As Byte()
            Dim bytes As Byte()
            Dim oStream As MemoryStream
            oStream = New MemoryStream
            voImage.Save(oStream, vFormat)
            bytes = oStream.ToArray()
            oStream.Close()
            oStream = Nothing
            Return bytes
        End Function
        ''' <summary>
        ''' Save leaves the returned stream positioned at its end, so a reader must set Position to
        ''' 0 first. The caller owns the stream and must dispose it.
        ''' </summary>
        Public Shared Function ConvertBitmapToMemoryStream(ByVal voImage As Image, ByVal vFormat As System.Drawing.Imaging.ImageFormat) As MemoryStream
            Dim oStream As MemoryStream
            oStream = New MemoryStream
            voImage.Save(oStream, vFormat)
            Return oStream
        End Function
#End Region
#Region "Compress"
        ''' <summary>
        ''' GZip-compresses a whole file into vDestFileName, overwriting any existing file. Success,
        ''' or the caught exception, is reported through the result rather than thrown.
        ''' </summary>
        Public Shared Function CompressFile(ByVal vSourceFileName As String, ByVal vDestFileName As String) As SBFunctionResult(Of Boolean)
            '--------------------------------------------
            'CreateDate:05.2008 
            'Description: Zip/unzip files in VB.NET 
            'Change: 10.2009   Read filestream directly from version 6.3
            'Change:06.2012 as Static Function
            '--------------------------------------------
            Dim oResult As New SBFunctionResult(Of Boolean)
            Dim f As FileStream = Nothing
            Try
                f = New FileStream(vSourceFileName, FileMode.Open)
                ' The entire source is loaded into memory, and CInt limits this to files under 2
                ' GB. A single Read call is relied on to fill the buffer.
                Dim fileData() As Byte = New Byte(CInt(f.Length) - 1) {}
                f.Read(fileData, 0, CInt(f.Length))
                f.Close()

                f = New FileStream(vDestFileName, FileMode.Create)
                ' With leaveOpen False, closing zipStream writes the gzip footer and also closes
                ' the destination stream. The later Close in Finally then has nothing left to do.
                Dim zipStream = New IO.Compression.GZipStream(f, IO.Compression.CompressionMode.Compress, False)
                zipStream.Write(fileData, 0, fileData.Length)
                zipStream.Close()
                oResult.ReturnValue = True
            Catch ex As Exception
                oResult.ReturnValue = False
                oResult.SBErr.SetError(ex)
            Finally
                ' Covers failures after a stream was opened. Depending on where the error
                ' occurred, f holds either the source or the destination stream.
                If f IsNot Nothing Then f.Close()
            End Try
            Return oResult
        End Function

        ''' <summary>
        ''' Wraps UncompressByteArrayToMemoryStream, copies the decompressed stream into an array
        ''' and releases the intermediate stream. An error from the inner call is copied into this
        ''' result's SBErr.
        ''' </summary>
        Public Shared Function UncompressByteArray(ByVal vByte As Byte()) As SBFunctionResult(Of Byte())
            Dim oResult As New SBFunctionResult(Of Byte())
            Try
                ' Because it is used in a Using block, SBFunctionResult is disposable, so the
                ' inner result is disposed once the bytes are copied.
                Using oZipRes = UncompressByteArrayToMemoryStream(vByte)
                    If Not oZipRes.HasError Then
                        ' ToArray returns the whole content regardless of the stream's Position,
                        ' which the inner call leaves at the end.
                        oResult.ReturnValue = oZipRes.ReturnValue.ToArray
                        oZipRes.ReturnValue.Close()
                        oZipRes.ReturnValue.Dispose()
                        oZipRes.ReturnValue = Nothing
                    Else
                        oResult.SBErr.SetError(oZipRes.SBErr)
                    End If
                End Using
            Catch ex As Exception
                oResult.SBErr.SetError(ex)
            End Try
            Return oResult
        End Function

        ''' <summary>
        ''' Decompresses a single gzip member held in vByte into a new MemoryStream. The output
        ''' buffer is sized once from the gzip trailer rather than grown while reading.
        ''' </summary>
        Public Shared Function UncompressByteArrayToMemoryStream(ByVal vByte As Byte()) As SBFunctionResult(Of MemoryStream)
            Dim oResult As New SBFunctionResult(Of MemoryStream)
            Try
                Using memstream As New MemoryStream(vByte)
                    Using zipstream = New IO.Compression.GZipStream(memstream, System.IO.Compression.CompressionMode.Decompress)
                        Dim buffer As Byte() = New Byte(3) {}
                        ' The last four bytes of a gzip stream hold the uncompressed length modulo
                        ' 2^32 in little-endian order. For example, a 1000-byte original ends with
                        ' E8 03 00 00, giving Size 1000.
                        Dim p = CInt(memstream.Length - 4)
                        memstream.Position = p
                        memstream.Read(buffer, 0, 4)
                        ' Rewinding is required because the GZipStream reads from this same
                        ' underlying stream and has not consumed anything yet.
                        memstream.Position = 0

                        Dim Size = System.BitConverter.ToInt32(buffer, 0)
                        ' The array has Size + 101 elements, so each 100-byte read request still
                        ' fits while offset stays at or below Size.
                        Dim bytes(Size + 100) As Byte
                        Dim offset As Integer = 0
                        While True
                            Dim count As Integer = zipstream.Read(bytes, offset, 100)
                            If count = 0 Then
                                Exit While
                            End If
                            offset += count
                        End While
                        zipstream.Close()
                        memstream.Close()
                        Dim oResultStream As New MemoryStream()
                        ' Only the first Size bytes are copied. The returned stream's Position is
                        ' left at its end, so readers must rewind or use ToArray.
                        oResultStream.Write(bytes, 0, Size)
                        oResultStream.Flush()
                        oResult.ReturnValue = oResultStream
                        oResultStream = Nothing
                    End Using
                End Using
            Catch ex As Exception
                oResult.SBErr.SetError(ex)
            End Try
            Return oResult
        End Function

        ''' <summary>
        ''' Uses the same trailer-based decompression as UncompressByteArrayToMemoryStream, but
        ''' reads a gzip file and writes the result to vDestFileName, replacing any existing file.
        ''' </summary>
        Public Shared Function UncomporessFile(ByVal vSourceFileName As String, ByVal vDestFileName As String) As SBFunctionResult(Of Boolean)
            'Change 06.2012 as Static Function
            Dim oResult As New SBFunctionResult(Of Boolean)
            Dim f As FileStream = Nothing
            Try
                f = New FileStream(vSourceFileName, FileMode.Open)
                Dim zipstream = New IO.Compression.GZipStream(f, System.IO.Compression.CompressionMode.Decompress)

                Dim buffer As Byte() = New Byte(3) {}
                Dim p = CInt(f.Length - 4)
                f.Position = p
                f.Read(buffer, 0, 4)
                f.Position = 0

                Dim Size = System.BitConverter.ToInt32(buffer, 0)
                Dim bytes(Size + 100) As Byte

                Dim offset As Integer = 0
                While True
                    Dim count As Integer = zipstream.Read(bytes, offset, 100)
                    If count = 0 Then
                        Exit While
                    End If
                    offset += count
                End While
                ' Closing the GZipStream also closes the source FileStream, which is why f can be
                ' reused for the destination.
                zipstream.Close()

                f = New FileStream(vDestFileName, FileMode.Create)
                f.Write(bytes, 0, Size)
                f.Flush()
                f.Close()

                oResult.ReturnValue = True
            Catch ex As Exception
                oResult.ReturnValue = False
                oResult.SBErr.SetError(ex)
            Finally
                ' f refers to whichever stream was opened last, so only that one is closed here.
                If f IsNot Nothing Then f.Close()
            End Try
            Return oResult
        End Function

        ''' <summary>
        ''' Writes the array to vFileName, creating or truncating the file. Errors, including a
        ''' Nothing array, are reported in SBErr with ReturnValue False.
        ''' </summary>
        Public Shared Function WriteByteArrayToFile(ByVal vByteArray As Byte(), ByVal vFileName As String) As SBFunctionResult(Of Boolean)
            Dim oResult As New SBFunctionResult(Of Boolean)
            Dim oStream As System.IO.FileStream = Nothing
            Try
                oStream = New System.IO.FileStream(vFileName, System.IO.FileMode.Create)
                oStream.Write(vByteArray, 0, vByteArray.Length)
                oStream.Flush()
                oStream.Close()
                oResult.ReturnValue = True
            Catch ex As Exception
                oResult.ReturnValue = False
                oResult.SBErr.SetError(ex)
            Finally
                If oStream IsNot Nothing Then oStream.Dispose()
            End Try
            Return oResult
        End Function


        ''' <summary>
        ''' Writes the stream's full content, independent of its Position. The file is opened before
        ''' Try and there is no Catch, so open or write failures propagate as exceptions instead of
        ''' being reported in SBErr.
        ''' </summary>
        Public Shared Function WriteMemoryStreamToFile(ByVal voStream As MemoryStream, ByVal vFileName As String) As SBFunctionResult(Of Boolean)
            Dim oResult As New SBFunctionResult(Of Boolean)
            Dim oStream As New System.IO.FileStream(vFileName, System.IO.FileMode.Create)
            Try
                Dim bytes() As Byte = voStream.ToArray
                oStream.Write(bytes, 0, bytes.Length)
                oStream.Flush()
                oStream.Close()
                oResult.ReturnValue = True
            Finally
                oStream.Dispose()
            End Try
            Return oResult
        End Function


        ''' <summary>
        ''' GZip-compresses an array in memory into a complete gzip stream that UncompressByteArray
        ''' can read back.
        ''' </summary>
        Public Shared Function CompressByteArray(ByVal vByteArray As Byte()) As SBFunctionResult(Of Byte())
            Dim oResult As New SBFunctionResult(Of Byte())

            Try
                Dim oMemoryStream As New System.IO.MemoryStream

                Dim zipStream = New IO.Compression.GZipStream(oMemoryStream, IO.Compression.CompressionMode.Compress, False)
                zipStream.Write(vByteArray, 0, vByteArray.Length)
                ' Closing the GZipStream flushes the final block and the footer; calling ToArray
                ' before this would return an incomplete stream. ToArray still works after the
                ' MemoryStream itself has been closed.
                zipStream.Close()

                oResult.ReturnValue = oMemoryStream.ToArray
                oMemoryStream.Dispose()
                oMemoryStream = Nothing

                zipStream.Dispose()

            Catch ex As Exception
                oResult.SBErr.SetError(ex)
            End Try
            Return oResult
        End Function

#End Region

    End Class


End Namespace
