''' <summary>
''' Turns a file or a string into a lowercase hex digest of MD5, SHA-1, SHA-256, SHA-384 or SHA-512,
''' or into a CRC-32 value in uppercase hex. Callers pick the algorithm by an integer code from 0 to
''' 5. ComputeFileHash dispatches to the per-algorithm file functions, while ComputeTextHash uses
''' inline hashers and the nested Crc32Table. The file functions open the file read-only with read
''' sharing and turn any exception into the text "Error!", while the text path turns failures into
''' an empty string. The file CRC-32 rebuilds its own signed-integer lookup table on every call,
''' whereas the text CRC-32 uses the table Crc32Table builds once.
''' </summary>
Module HashHelper

    ''' <summary>
    ''' Gets a value representing certain hash string of a file.
    ''' </summary>
    ''' <param name="Type">The hash type.</param>
    ''' <param name="FilePath">The input file .</param>
    ''' <param name="size">The number of bytes to hash; 0 or less hashes the whole file.</param>
    ''' <returns>A <see cref="String"/> value containing the hashed string of the specified file.</returns>
    Public Function ComputeFileHash(ByVal Type As Integer, ByVal FilePath As String, ByVal size As Integer) As String
        ' Codes map 0 to MD5, 1 to SHA-1, 2 to SHA-256, 3 to SHA-384, 4 to SHA-512 and 5 to
        ' CRC-32; an unknown code returns an empty string rather than "Error!". Code 5 does not
        ' pass size on, so CRC-32 always covers the whole file.
        Select Case Type
            Case 0
                Return ComputeMd5(FilePath, size)
            Case 1
                Return ComputeSha1(FilePath, size)
            Case 2
                Return ComputeSha256(FilePath, size)
            Case 3
                Return ComputeSha384(FilePath, size)
            Case 4
                Return ComputeSha512(FilePath, size)
            Case 5
                Return ComputeCrc32(FilePath)
            Case Else
                Return String.Empty
        End Select
    End Function

#Region " File Hash "

    ''' <summary>
    ''' Computes a SHA1 hash from a file.
    ''' </summary>
    ''' <param name="Input">String The input file.</param>
    ''' <returns>String.</returns>
    Public Function ComputeSha1(ByVal [Input] As String, ByVal size As Integer) As String
        Dim sb As String = String.Empty
        Dim hash() As Byte = Nothing

        Try
            ' FileShare.Read lets other readers keep the file open; a missing or locked file
            ' throws here and ends in the catch.
            Using fs As New IO.FileStream([Input], IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                Using cr As New System.Security.Cryptography.SHA1Managed()
                    ' A positive size hashes only the first size bytes. For example, a size of
                    ' 1024 hashes bytes 0 to 1023 of the file, or all of a shorter file.
                    If size > 0 Then
                        ' The array bound is size, so it holds size + 1 bytes; only the first size
                        ' bytes are filled and hashed.
                        Dim mBuffer(size) As Byte
                        size = fs.Read(mBuffer, 0, size)
                        hash = cr.ComputeHash(mBuffer, 0, size)
                    Else
                        ' Without a positive size the hasher reads the stream in blocks to its
                        ' end, so the file is not loaded whole into memory.
                        hash = cr.ComputeHash(fs)
                    End If
                End Using
            End Using
            ' Each byte becomes two zero-padded lowercase hex digits, so SHA-1's 20 bytes give 40
            ' characters; a byte 0x0A becomes "0a".
            For b As Byte = 0 To hash.Length - 1
                sb &= String.Format("{0:x2}", hash(b))
            Next
            Return sb
        Catch
            ' Any failure, such as a missing file or denied access, yields this marker instead of
            ' an exception.
            Return "Error!"
        End Try
    End Function

    ''' <summary>
    ''' Computes a SHA256 hash from a file.
    ''' </summary>
    ''' <param name="Input">String The input file.</param>
    ''' <returns>String.</returns>
    Public Function ComputeSha256(ByVal [Input] As String, ByVal size As Integer) As String
        Dim sb As String = String.Empty
        Dim hash() As Byte = Nothing

        Try
            Using fs As New IO.FileStream([Input], IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                ' Same steps as ComputeSha1 with only the algorithm changed; SHA-256 gives 32
                ' bytes, so 64 hex characters.
                Using cr As New System.Security.Cryptography.SHA256Managed()
                    If size > 0 Then
                        Dim mBuffer(size) As Byte
                        size = fs.Read(mBuffer, 0, size)
                        hash = cr.ComputeHash(mBuffer, 0, size)
                    Else
                        hash = cr.ComputeHash(fs)
                    End If
                End Using
            End Using
            For b As Byte = 0 To hash.Length - 1
                sb &= String.Format("{0:x2}", hash(b))
            Next
            Return sb
        Catch
            Return "Error!"
        End Try
    End Function

    ''' <summary>
    ''' Computes a SHA512 hash from a file.
    ''' </summary>
    ''' <param name="Input">String The input file.</param>
    ''' <returns>String.</returns>
    Public Function ComputeSha512(ByVal [Input] As String, ByVal size As Integer) As String
        Dim sb As String = String.Empty
        Dim hash() As Byte = Nothing

        Try
            Using fs As New IO.FileStream([Input], IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                ' SHA-512 gives 64 bytes, so the result has 128 hex characters.
                Using cr As New System.Security.Cryptography.SHA512Managed()
                    If size > 0 Then
                        Dim mBuffer(size) As Byte
                        size = fs.Read(mBuffer, 0, size)
                        hash = cr.ComputeHash(mBuffer, 0, size)
                    Else
                        hash = cr.ComputeHash(fs)
                    End If
                End Using
            End Using
            For b As Byte = 0 To hash.Length - 1
                sb &= String.Format("{0:x2}", hash(b))
            Next
            Return sb
        Catch
            Return "Error!"
        End Try
    End Function

    ''' <summary>
    ''' Computes a SHA384 hash from a file.
    ''' </summary>
    ''' <param name="Input">String The input file.</param>
    ''' <returns>String.</returns>
    Public Function ComputeSha384(ByVal [Input] As String, ByVal size As Integer) As String
        Dim sb As String = String.Empty
        Dim hash() As Byte = Nothing

        Try
            Using fs As New IO.FileStream([Input], IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                ' SHA-384 gives 48 bytes, so the result has 96 hex characters.
                Using cr As New System.Security.Cryptography.SHA384Managed()
                    If size > 0 Then
                        Dim mBuffer(size) As Byte
                        size = fs.Read(mBuffer, 0, size)
                        hash = cr.ComputeHash(mBuffer, 0, size)
                    Else
                        hash = cr.ComputeHash(fs)
                    End If
                End Using
            End Using
            For b As Byte = 0 To hash.Length - 1
                sb &= String.Format("{0:x2}", hash(b))
            Next
            Return sb
        Catch
            Return "Error!"
        End Try
    End Function

    ''' <summary>
    ''' Computes a MD5 hash from a file.
    ''' </summary>
    ''' <param name="Input">String The input file.</param>
    ''' <returns>String.</returns>
    Public Function ComputeMd5(ByVal [Input] As String, ByVal size As Integer) As String
        Dim sb As String = String.Empty
        Dim hash() As Byte = Nothing

        Try
            Using fs As New IO.FileStream([Input], IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
                ' The hasher is disposed by hand before the stream closes instead of through a
                ' Using block.
                Dim cr As System.Security.Cryptography.MD5 =
                System.Security.Cryptography.MD5.Create()
                If size > 0 Then
                    Dim mBuffer(size) As Byte
                    size = fs.Read(mBuffer, 0, size)
                    hash = cr.ComputeHash(mBuffer, 0, size)
                Else
                    hash = cr.ComputeHash(fs)
                End If

                cr.Dispose()
            End Using

            ' MD5's 16 bytes give 32 hex characters.
            For b As Byte = 0 To hash.Length - 1
                sb &= String.Format("{0:x2}", hash(b))
            Next

            Return sb
        Catch
            Return "Error!"
        End Try
    End Function

    ''' <summary>
    ''' Computes a CRC32 hash from a file.
    ''' </summary>
    ''' <param name="Input">String The input file.</param>
    ''' <returns>String.</returns>
    Public Function ComputeCrc32([Input] As String) As String

        Dim crcText As String = String.Empty

        Try
            ' The last argument sets an 8192-byte stream buffer; the file is read below in chunks
            ' of up to 4096 bytes.
            Using fs As New IO.FileStream([Input], IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read, 8192)
                ' As an Integer this literal is -1, so every bit of the CRC register starts set,
                ' as CRC-32 requires.
                Dim crc As Integer = &HFFFFFFFF
                Dim bytesRead As Integer

                Dim length As Integer = &H1000
                ' The bound makes 4097 elements; each Read asks for at most length bytes, so the
                ' last element is never filled.
                Dim buffer(length) As Byte

                ' The first chunk is read before the table is built; the loop further down reads
                ' the rest.
                bytesRead = fs.Read(buffer, 0, length)

                ' Holds the CRC of each byte value; entries 0 to 255 are filled and the extra
                ' element stays zero.
                Dim table(256) As Integer
                ' This is the bit-reversed CRC-32 polynomial; as an Integer literal it is
                ' negative, which the shifts below must work around.
                Dim poly As Integer = &HEDB88320

                For i As Integer = 0 To 255

                    Dim entry As Integer = i

                    ' Eight passes shift every bit of the byte out, xoring in the polynomial
                    ' whenever the bit leaving was 1.
                    For a As Integer = 8 To 1 Step -1

                        If ((entry And &H1) <> 0) Then
                            ' Integer has no unsigned shift, so this emulates one: clearing bit 0
                            ' makes the division by 2 exact, and the mask clears the sign bit. For
                            ' -2 (&HFFFFFFFE), -2 \ 2 is -1, and -1 And &H7FFFFFFF gives
                            ' &H7FFFFFFF, the same as a logical shift.
                            entry = ((entry And &HFFFFFFFE) \ 2) And &H7FFFFFFF
                            entry = entry Xor poly
                        Else
                            entry = ((entry And &HFFFFFFFE) \ 2) And &H7FFFFFFF
                        End If

                    Next a

                    table(i) = entry

                Next

                ' Each chunk updates the running CRC one byte at a time; a Read returning 0 at end
                ' of file stops the loop.
                Do While bytesRead > 0

                    For i As Integer = 0 To (bytesRead - 1)
                        ' The low byte of the register xored with the data byte picks the table
                        ' entry, always in 0 to 255.
                        Dim index As Integer = (crc And &HFF) Xor buffer(i)
                        ' The same emulated logical shift, here by 8 bits: clearing the low byte
                        ' makes the division by 256 exact, and the mask drops the sign-extended
                        ' top byte.
                        crc = ((crc And &HFFFFFF00) \ &H100) And &HFFFFFF
                        crc = crc Xor table(index)
                    Next

                    bytesRead = fs.Read(buffer, 0, length)

                Loop

                ' The final inversion completes CRC-32. Hex prints uppercase without leading
                ' zeros, so an empty file, whose register is still -1, gives "0", and a CRC below
                ' &H10000000 gives fewer than eight digits.
                crcText = Hex(Not crc)

            End Using

            Return crcText

        Catch
            Return "Error!"
        End Try

    End Function

#End Region

#Region " Text Hash "

    ''' <summary>
    ''' Gets a value representing certain hash string of a text.
    ''' </summary>
    ''' <param name="InputText">The input text.</param>
    ''' <param name="Type"></param>
    ''' <returns>A <see cref="String"/> value containing the hashed string of the specified text.</returns>
    Public Function ComputeTextHash(ByVal InputText As String, ByVal Type As Integer) As String

        Try
            Dim result() As Byte = Nothing
            ' Codes match ComputeFileHash. Cases 0 to 4 encode the text with Encoding.Default,
            ' while CRC-32 uses UTF-8, so non-ASCII text can be hashed from different bytes
            ' depending on the code.
            Select Case Type
                Case 0
                    Dim Hasher As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create
                    result = Hasher.ComputeHash(Text.Encoding.Default.GetBytes(InputText))
                    Hasher.Dispose()
                Case 1
                    Dim Hasher As System.Security.Cryptography.SHA1 = System.Security.Cryptography.SHA1.Create
                    result = Hasher.ComputeHash(Text.Encoding.Default.GetBytes(InputText))
                    Hasher.Dispose()
                Case 2
                    Dim Hasher As System.Security.Cryptography.SHA256 = System.Security.Cryptography.SHA256.Create
                    result = Hasher.ComputeHash(Text.Encoding.Default.GetBytes(InputText))
                    Hasher.Dispose()
                Case 3
                    Dim Hasher As System.Security.Cryptography.SHA384 = System.Security.Cryptography.SHA384.Create
                    result = Hasher.ComputeHash(Text.Encoding.Default.GetBytes(InputText))
                    Hasher.Dispose()
                Case 4
                    Dim Hasher As System.Security.Cryptography.SHA512 = System.Security.Cryptography.SHA512.Create
                    result = Hasher.ComputeHash(Text.Encoding.Default.GetBytes(InputText))
                    Hasher.Dispose()
                Case 5
                    ' Returns at once in uppercase hex with at least two digits; for empty text
                    ' Compute returns 0, giving "00".
                    Return String.Format("{0:X2}", Crc32Table.Compute(System.Text.Encoding.UTF8.GetBytes(InputText)))
            End Select
            ' For an unknown code, result is still Nothing, so reading its Length throws and the
            ' catch returns an empty string.
            Dim Builder As New System.Text.StringBuilder
            For i As Integer = 0 To result.Length - 1
                Builder.Append(result(i).ToString("x2"))
            Next
            Return Builder.ToString()
        Catch
            Return String.Empty
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Holds the CRC-32 lookup table for byte arrays, built with unsigned types so that plain
    ''' shifts work.
    ''' </summary>
    Public NotInheritable Class Crc32Table
        Private Shared ReadOnly table As UInt32()

        ''' <summary>
        ''' The shared constructor runs once before the first Compute, so the table is full before
        ''' any use.
        ''' </summary>
        Shared Sub New()

            Dim poly As UInt32 = &HEDB88320UI

            table = New UInt32(255) {}

            Dim entry As UInt32 = 0

            ' Builds the same table as the file CRC, here with a true unsigned shift; entry 0
            ' stays 0.
            For i As UInt32 = 0 To CUInt(table.Length - 1)
                entry = i
                For j = 8 To 1 Step -1
                    If (entry And 1) = 1 Then
                        entry = (entry >> 1) Xor poly
                    Else
                        entry >>= 1
                    End If
                Next
                table(CInt(i)) = entry
            Next

        End Sub

        Public Shared Function [Compute](ByVal bytes As Byte()) As UInt32

            ' The register starts with all bits set. Each byte is xored into its low byte to pick
            ' an entry, then the register shifts right by 8 and is xored with that entry.
            Dim crc = &HFFFFFFFFUI
            For i = 0 To bytes.Length - 1
                Dim index As Integer = CInt((crc And &HFF) Xor bytes(i))
                crc = crc >> 8
                crc = crc Xor table(index)
            Next

            ' Inverting gives the standard CRC-32; with no bytes the register stays &HFFFFFFFF, so
            ' the result is 0.
            Return Not crc

        End Function

    End Class

End Module
