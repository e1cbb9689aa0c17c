Imports System.IO
Imports System.Security.Cryptography
Imports System.IO.Compression

Public Class SEZ_CRIPTOZIP

    ''' <summary>
    ''' Sixteen key bytes shared by every method below, filled by K_CHOSEN; each public method calls
    ''' K_CHOSEN first so this array is set before it is used as the TripleDES key or summed by
    ''' STR_ENCRIPT and STR_DECRIPT.
    ''' </summary>
    Private Shared m_key(15) As Byte 'chiave
    ''' <summary>
    ''' Eight bytes, one TripleDES block; EncryptData and DecryptData both assign this same array,
    ''' which is what lets a string encrypted by one be decrypted by the other.
    ''' </summary>
    Private Shared m_iv() As Byte = _
            {65, 110, 68, 26, 69, 178, 200, 219}

    ''' <summary>
    ''' One provider instance shared by both TripleDES methods; its Key and IV are assigned again at
    ''' the start of every call rather than once.
    ''' </summary>
    Private Shared m_tripledes As New TripleDESCryptoServiceProvider

    ''' <summary>
    ''' Takes the character at each of sixteen fixed offsets in the _TRY resource text, stores its
    ''' Asc code in m_key and returns the same characters as a string; callers here ignore the
    ''' return value and rely only on the side effect on m_key. The resource must hold at least 4040
    ''' characters, because the largest offset is 4039, or indexing throws.
    ''' </summary>
    Private Shared Function K_CHOSEN() As String
        'INIZIALIZE AND RILASCIA CHIAVE CRIPT
        Dim SMPL As Char() = My.Resources._TRY.ToCharArray
        Dim ose As String = ""
        Dim ose_host(15) As Char
        Dim KEY_CRIPT() As Integer = {3647, 1825, 22, 4039, 1563, 6, 203, 368, 1832, 3421, 2100, 390, 480, 712, 2722, 1977}
        For n = 0 To 15
            m_key(n) = Asc(SMPL(KEY_CRIPT(n)))
            ose_host(n) = SMPL(KEY_CRIPT(n))
        Next
        For Each if_any As Char In ose_host
            ose &= if_any
        Next
        Return ose
    End Function

    ''' <summary>
    ''' Turns the text into UTF-16 bytes, encrypts them with TripleDES using the provider's default
    ''' CBC mode and PKCS7 padding, and returns Base64; for example "A" gives 2 bytes, padded to one
    ''' 8-byte block, which prints as 12 Base64 characters.
    ''' </summary>
    Public Shared Function EncryptData(ByVal plaintext As String) _
    As String
        ' Convert the plaintext string to a byte array. 
        K_CHOSEN()
        m_tripledes.Key = m_key
        m_tripledes.IV = m_iv

        Dim plaintextBytes() As Byte = _
            System.Text.Encoding.Unicode.GetBytes(plaintext)

        ' Create the stream.
        Dim ms As New System.IO.MemoryStream
        ' Create the encoder to write to the stream. 
        Dim encStream As New CryptoStream(ms,
           m_tripledes.CreateEncryptor(),
           System.Security.Cryptography.CryptoStreamMode.Write)

        ' Use the crypto stream to write the byte array to the stream.
        encStream.Write(plaintextBytes, 0, plaintextBytes.Length)
        ' Writes the padded last block into ms; without this, ms.ToArray would lack the final
        ' block and the result could not be decrypted.
        encStream.FlushFinalBlock()

        ' Convert the encrypted stream to a printable string. 
        Return Convert.ToBase64String(ms.ToArray)
    End Function
    ''' <summary>
    ''' Reverses EncryptData: Base64 to bytes, TripleDES decrypt with the same key and IV, then
    ''' UTF-16 to text. Invalid Base64 throws FormatException and a wrong length or padding throws
    ''' CryptographicException at FlushFinalBlock; neither is caught here.
    ''' </summary>
    Public Shared Function DecryptData(ByVal encryptedtext As String) _
    As String
        ' Convert the encrypted text string to a byte array. 
        K_CHOSEN()
        m_tripledes.Key = m_key
        m_tripledes.IV = m_iv

        Dim encryptedBytes() As Byte = _
            Convert.FromBase64String(encryptedtext)

        ' Create the stream.
        Dim ms As New System.IO.MemoryStream
        ' Create the decoder to write to the stream. 
        Dim decStream As New CryptoStream(ms,
            m_tripledes.CreateDecryptor(),
            System.Security.Cryptography.CryptoStreamMode.Write)

        ' Use the crypto stream to write the byte array to the stream.
        decStream.Write(encryptedBytes, 0, encryptedBytes.Length)
        ' Decrypts the last block and strips its padding, so ms holds exactly the original UTF-16
        ' bytes.
        decStream.FlushFinalBlock()
        ' Convert the plaintext stream to a string. 
        Return System.Text.Encoding.Unicode.GetString(ms.ToArray)
    End Function

    ''' <summary>
    ''' Character cipher: with S the sum of the sixteen key bytes, character c at position n becomes
    ''' the number S + 10*Asc(c) + n, written as four digits, split into two digit pairs with the
    ''' low pair first, each pair shifted by 64 into a character. Output is twice the input length.
    ''' Example with S = 1000: "A" at n = 0 gives 1650, pairs "50" and "16", characters Chr(114) and
    ''' Chr(80), so "rP".
    ''' </summary>
    Public Shared Function STR_ENCRIPT(ByVal Stringa As String) As String
        K_CHOSEN()
        Dim Str_Ritorno As String = ""
        Dim K As Integer
        ' An empty input is replaced by one null character, so the result is two characters rather
        ' than an empty string.
        If Stringa = "" Then Stringa = vbNullChar
        Dim Lunghezza As Integer = Stringa.Length
        Str_Ritorno = ""
        Dim Stringa_Codici() As Char = Stringa.ToArray
        Dim Key_Found As Long = 0
        For n = 0 To 15
            ' DoEvents lets the window keep processing messages while these loops run.
            Application.DoEvents()
            Key_Found += m_key(n)
        Next
        Dim Cifra_Codice(Lunghezza) As Long
        Dim Cifra_Str(Lunghezza) As String
        For n = 0 To Lunghezza - 1
            ' The round trip holds only while this value stays at or below 9999; above that,
            ' Format gives five digits and Left/Right keep only the outer two pairs.
            Cifra_Codice(n) = Key_Found + 10 * Asc(Stringa_Codici(n)) + n
            Cifra_Str(n) = Format(Cifra_Codice(n), "0000")
        Next
        Dim J As Integer = 0
        Dim SalvaStr(2 * Lunghezza) As String
        For K = 0 To Lunghezza - 1
            Application.DoEvents()
            ' The high pair goes to the odd slot and the low pair to the even slot before it,
            ' which is the order STR_DECRIPT undoes.
            SalvaStr(J + 1) = Left(Cifra_Str(K), 2)
            SalvaStr(J) = Right(Cifra_Str(K), 2)
            J = J + 2
        Next K
        Dim Str_Cifrata(2 * Lunghezza) As Char
        For Z = 0 To 2 * Len(Stringa) - 1
            Application.DoEvents()
            ' Each pair 00–99 becomes a character with code 64–163.
            Str_Cifrata(Z) = Chr(Val(SalvaStr(Z)) + 64)
            Str_Ritorno = Str_Ritorno & Str_Cifrata(Z)
        Next Z
        STR_ENCRIPT = Str_Ritorno
    End Function

    ''' <summary>
    ''' Reverses STR_ENCRIPT: each character minus 64 gives a two-digit pair, pairs at J+1 and J are
    ''' rejoined into the four-digit number, and (number - S - K) / 10 is the original code. Example
    ''' with S = 1000: "rP" gives "50" and "16", rejoined "1650", (1650 - 1000 - 0) / 10 = 65, so
    ''' "A".
    ''' </summary>
    Public Shared Function STR_DECRIPT(ByVal Stringa As String) As String
        K_CHOSEN()
        Dim Str_Ritorno As String = ""
        Dim Str_Chiaro() As Char = Stringa.ToArray
        Dim Key_Found As Long = 0
        Dim Lunghezza As Integer = Stringa.Length
        Dim CodStr(Lunghezza) As String
        For n = 0 To 15
            Application.DoEvents()
            Key_Found += m_key(n)
        Next

        ' With an even input length L, these arrays have L/2 + 1 slots and the loop below stops at
        ' L/2 - 1, producing exactly L/2 characters.
        Dim Dec_Codice((Lunghezza / 2)) As Long
        Dim SalvaStr((Lunghezza / 2)) As String
        Dim J As Integer = 0
        Dim Str_Cifrata((Lunghezza / 2)) As Char

        Try
            For Z = 0 To Lunghezza - 1
                CodStr(Z) = Format(Asc(Str_Chiaro(Z)) - 64, "00")
                Application.DoEvents()
            Next Z

            For K = 0 To SalvaStr.GetUpperBound(0) - 1
                SalvaStr(K) = CodStr(J + 1) & CodStr(J)
                ' A wrong key or altered text yields a negative or out-of-range code, and Chr then
                ' throws, which the Catch below handles.
                Dec_Codice(K) = (Val(SalvaStr(K)) - Key_Found - K) / 10
                Str_Cifrata(K) = Chr(Dec_Codice(K))
                Str_Ritorno = Str_Ritorno & Str_Cifrata(K)
                J = J + 2
                Application.DoEvents()
            Next K
            STR_DECRIPT = Str_Ritorno
        Catch ex As Exception
            ' After the message the function returns Nothing, since STR_DECRIPT is assigned only
            ' on success; STR_DECRIPT_Z then passes Nothing to FromBase64String, which throws.
            MessageBox.Show("Errore durante la decifratura: File corrotto o Key non corrispondente.")
        End Try
    End Function

    ''' <summary>
    ''' Deflates the UTF-16 bytes of the text and returns Base64 of a 4-byte header holding the
    ''' uncompressed byte count followed by the compressed data; "abc" gives 6 bytes, so the header
    ''' is the Int32 value 6 in BitConverter byte order.
    ''' </summary>
    Public Shared Function STR_COMPRESS(ByVal String_CMP As String) As String
        Dim fileByteArray() As Byte = System.Text.Encoding.Unicode.GetBytes(String_CMP)

        Dim outputStream As New System.IO.MemoryStream

        ' leaveOpen True keeps outputStream usable after the Using block disposes the compressor,
        ' and that disposal is what flushes the final deflate block into it.
        Using compressionStream As New System.IO.Compression.DeflateStream(outputStream, _
        IO.Compression.CompressionMode.Compress, True)

            ' write compressed data to the output stream... 
            compressionStream.Write(fileByteArray, 0, fileByteArray.Length)
        End Using
        ' Rewinds the stream, which sits at its end after writing, so the Read below starts at the
        ' first compressed byte.
        outputStream.Position = 0

        Dim endOutputStream As New MemoryStream
        Dim output(CInt(outputStream.Length - 1)) As Byte
        outputStream.Read(output, 0, output.Length)
        Dim total(output.Length + 3) As Byte

        Buffer.BlockCopy(output, 0, total, 4, output.Length)
        ' The header goes into bytes 0–3, ahead of the data copied at offset 4 on the line above.
        Buffer.BlockCopy(BitConverter.GetBytes(fileByteArray.Length), 0, total, 0, 4)
        Return System.Convert.ToBase64String(total)
    End Function
    ''' <summary>
    ''' Reads the byte count from the first four bytes, inflates the rest into a buffer of exactly
    ''' that size and decodes it as UTF-16; a header of 0, as STR_COMPRESS writes for an empty
    ''' string, gives an empty buffer and returns "".
    ''' </summary>
    Public Shared Function STR_UNCOMPRESS(ByVal String_UnCMP As String) As String

        Dim fileByteArray() As Byte = System.Convert.FromBase64String(String_UnCMP)

        Using outputStream As New MemoryStream
            Dim originalLength As Int32 = System.BitConverter.ToInt32(fileByteArray, 0)
            outputStream.Write(fileByteArray, 4, fileByteArray.Length - 4)
            Dim final(originalLength - 1) As Byte
            outputStream.Position = 0
            Using decompressStream As New System.IO.Compression.DeflateStream(outputStream, _
                System.IO.Compression.CompressionMode.Decompress)

                ' One Read may return fewer bytes than asked: read until the buffer is full.
                Dim Letti As Integer = 0, Blocco As Integer = 1
                ' The loop also stops when Read returns 0 at end of stream; any bytes not filled
                ' by then stay zero in the result.
                While Letti < final.Length AndAlso Blocco > 0
                    Blocco = decompressStream.Read(final, Letti, final.Length - Letti) : Letti += Blocco
                End While
                Return System.Text.Encoding.Unicode.GetString(final, 0, final.Length)

            End Using
        End Using
    End Function
    ''' <summary>
    ''' Same header-plus-deflate layout as STR_COMPRESS, but the Base64 text is then passed through
    ''' STR_ENCRIPT, so the result is twice as long as that Base64 text.
    ''' </summary>
    Public Shared Function STR_ENCRIPT_Z(ByVal String_Zip As String) As String
        Dim fileByteArray() As Byte = System.Text.Encoding.Unicode.GetBytes(String_Zip)

        Dim outputStream As New System.IO.MemoryStream

        Using compressionStream As New System.IO.Compression.DeflateStream(outputStream, _
        IO.Compression.CompressionMode.Compress, True)

            ' write compressed data to the output stream... 
            compressionStream.Write(fileByteArray, 0, fileByteArray.Length)
        End Using
        outputStream.Position = 0

        Dim endOutputStream As New MemoryStream
        Dim output(CInt(outputStream.Length - 1)) As Byte
        outputStream.Read(output, 0, output.Length)
        Dim total(output.Length + 3) As Byte

        Buffer.BlockCopy(output, 0, total, 4, output.Length)
        Buffer.BlockCopy(BitConverter.GetBytes(fileByteArray.Length), 0, total, 0, 4)
        Return SEZ_CRIPTOZIP.STR_ENCRIPT(System.Convert.ToBase64String(total))
    End Function
    ''' <summary>
    ''' Undoes STR_ENCRIPT_Z: STR_DECRIPT must first return the exact Base64 text, whose first four
    ''' decoded bytes give the buffer size for inflating.
    ''' </summary>
    Public Shared Function STR_DECRIPT_Z(ByVal String_UnZip As String) As String

        Dim fileByteArray() As Byte = System.Convert.FromBase64String(SEZ_CRIPTOZIP.STR_DECRIPT(String_UnZip))

        Using outputStream As New MemoryStream
            Dim originalLength As Int32 = System.BitConverter.ToInt32(fileByteArray, 0)
            outputStream.Write(fileByteArray, 4, fileByteArray.Length - 4)
            Dim final(originalLength - 1) As Byte
            outputStream.Position = 0
            Using decompressStream As New System.IO.Compression.DeflateStream(outputStream, _
                System.IO.Compression.CompressionMode.Decompress)

                ' One Read may return fewer bytes than asked: read until the buffer is full.
                Dim Letti As Integer = 0, Blocco As Integer = 1
                While Letti < final.Length AndAlso Blocco > 0
                    Blocco = decompressStream.Read(final, Letti, final.Length - Letti) : Letti += Blocco
                End While
                Return System.Text.Encoding.Unicode.GetString(final, 0, final.Length)

            End Using
        End Using
    End Function


End Class
