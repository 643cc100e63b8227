Imports System.IO.Compression
Imports System.Text
Imports System.Security.Cryptography
Imports System
Imports System.IO
Imports System.Data


Module AE_Secure
    ''' <summary>
    ''' Derives a 16-byte AES key from the MD5 hash of the UTF-8 password and encrypts the UTF-8
    ''' text of sData under a freshly generated IV. It writes the IV followed by the ciphertext to
    ''' sFile, replacing any earlier content. DecryptData reads back exactly this layout.
    ''' </summary>
    Public Sub EncryptData(ByVal sData As String, ByVal sPassword As String, ByVal sFile As String)

        ' Create Instance of RijndaelManaged Class
        ' Generates Random IV
        Dim ProveedorAES As New System.Security.Cryptography.RijndaelManaged
        Dim ProveedorMD5 As New System.Security.Cryptography.MD5CryptoServiceProvider
        ' MD5 always yields 16 bytes, so the key is 128 bits. DecryptData repeats the same
        ' derivation, and any difference there makes decryption fail or return garbled text.
        Dim ClaveEncriptacion() As Byte = ProveedorMD5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(sPassword))
        Dim VectorInicializacion() As Byte
        ProveedorMD5.Clear()
        ProveedorAES.Key = ClaveEncriptacion
        ProveedorAES.GenerateIV()
        VectorInicializacion = ProveedorAES.IV

        ' Create Crypto Stream that transforms a stream using the 
        ' encryption
        Dim msEncrypt As New System.IO.MemoryStream()
        ' The IV is written to the memory stream before the CryptoStream wraps it, so it lands
        ' unencrypted as the first 16 bytes. With the default PKCS7 padding, a 5-byte input gives
        ' 16 IV bytes plus one 16-byte block, 32 bytes in all.
        msEncrypt.Write(VectorInicializacion, 0, VectorInicializacion.Length)
        Dim csEncrypt As New System.Security.Cryptography.CryptoStream(msEncrypt, ProveedorAES.CreateEncryptor, System.Security.Cryptography.CryptoStreamMode.Write)

        Dim binDatos() As Byte = System.Text.Encoding.UTF8.GetBytes(sData)


        ' Write Data to the crypto stream
        csEncrypt.Write(binDatos, 0, binDatos.Length)
        ' FlushFinalBlock emits the padded last block. Calling ToArray before it would drop that
        ' block and leave the file undecryptable.
        csEncrypt.FlushFinalBlock()
        Dim binEncriptado() As Byte = msEncrypt.ToArray()

        ' Close all StreamObjects

        My.Computer.FileSystem.WriteAllBytes(sFile, binEncriptado, False)
        csEncrypt.Close()
        ProveedorAES.Clear()

    End Sub

    ''' <summary>
    ''' Reverses EncryptData: it takes the first 16 bytes of the file as the IV, derives the same
    ''' MD5 key, and decrypts the rest. A wrong password can raise a CryptographicException or
    ''' return garbled text.
    ''' </summary>
    Public Function DecryptData(ByVal sPassword As String, ByVal sFile As String) As String

        ' Create an Instance of RijndaelManaged Class
        ' and use an initialization vector of 16 bytes
        Dim ProveedorAES As New System.Security.Cryptography.RijndaelManaged
        Dim intVectorInicializacionTipo As Integer = 16

        Dim ProveedorMD5 As New System.Security.Cryptography.MD5CryptoServiceProvider
        Dim ClaveEncriptacion() As Byte = ProveedorMD5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(sPassword))
        ProveedorMD5.Clear()
        ' Hash and Create PasswordKey
        Dim EncryptData As Byte() = My.Computer.FileSystem.ReadAllBytes(sFile)
        ' Read and save Encrypted Bytes
        Dim flujolecturaMemoria As New System.IO.MemoryStream(EncryptData)
        ' Define Memory Stream
        Dim binVectorInicializacion(15) As Byte
        ' This read also moves the memory stream past the IV, so the CryptoStream created below
        ' starts at the ciphertext.
        flujolecturaMemoria.Read(binVectorInicializacion, 0, intVectorInicializacionTipo)
        ' Read Memory Stream according to the length (16)
        ProveedorAES.IV = binVectorInicializacion
        ProveedorAES.Key = ClaveEncriptacion
        ' Set Provider Initialization Vector and Key

        Dim flujoDescifrado As New System.Security.Cryptography.CryptoStream(flujolecturaMemoria, ProveedorAES.CreateDecryptor, System.Security.Cryptography.CryptoStreamMode.Read)
        ' Create Decyrpt Stream that reads from thr ecyrpted package

        Dim binTextoDesencriptado(flujolecturaMemoria.Length - intVectorInicializacionTipo) As Byte
        ' Variable Initialization
        Dim lngLimiteDescifrado As Long = flujoDescifrado.Read(binTextoDesencriptado, 0, binTextoDesencriptado.Length)
        ' Read Crypto Stream
        Return System.Text.Encoding.UTF8.GetString(binTextoDesencriptado, 0, lngLimiteDescifrado)
    End Function


    ''' <summary>
    ''' Serialises the DataSet as XML and encrypts it into fileName with a fixed IV and a key made
    ''' from the key string. Each string is padded to 16 characters with a fixed character. A key of
    ''' 17 to 23 characters gives a key length Rijndael rejects, so the call throws. Non-ASCII
    ''' characters become '?' before use.
    ''' </summary>
    Public Sub SetDataSet(ByVal fileName As String, ByVal ds As DataSet, ByVal key As String)

        Dim rdj As Rijndael = Rijndael.Create()
        ' Because the IV is constant, the same DataSet and key always produce the same file bytes.
        rdj.IV = (System.Text.Encoding.ASCII.GetBytes("qwert".PadRight(16, ChrW(&H78))))
        rdj.Key = (System.Text.Encoding.ASCII.GetBytes(key.PadRight(16, ChrW(&H78))))
        ' With zero padding, the decrypted XML can end in up to 15 zero bytes, which any reader
        ' has to tolerate or strip.
        rdj.Padding = PaddingMode.Zeros

        ' The old file is deleted first because OpenOrCreate would otherwise keep trailing bytes
        ' from a longer earlier file. File.Delete does nothing when the file is absent.
        File.Delete(fileName)

        Using fs As New FileStream(fileName, FileMode.OpenOrCreate)

            Using cryptoStream As New CryptoStream(fs, rdj.CreateEncryptor(), _
            CryptoStreamMode.Write)
                ds.WriteXml(cryptoStream)
                cryptoStream.Flush()
                fs.Flush()
                ' Closing the CryptoStream writes the final padded block. The later Using
                ' disposals repeat the close harmlessly.
                cryptoStream.Close()
                fs.Close()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Streams sSource through an AES encryptor into sTarget in BufferSize chunks, using the MD5
    ''' hash of the password as both key and IV. Exceptions inside the Try return False. The source
    ''' is opened before the Try, so a missing source throws to the caller instead.
    ''' </summary>
    Public Function EncryptFile(ByVal sSource As String, _
                                ByVal sTarget As String, _
                                ByVal sPassword As String, _
                                Optional ByVal BufferSize _
                                As Long = 4096) As Boolean
        '// This function encrypts a file and saves it to the target:

        Dim lngBytesProcessed As Long = 0

        Dim objFileIn As New FileStream(sSource, FileMode.Open)

        Dim objFileOut As FileStream = Nothing

        Try
            objFileOut = New FileStream(sTarget, FileMode.Create)

            Dim objProvider As New _
            System.Security.Cryptography.MD5CryptoServiceProvider

            Dim bytHash As Byte() = _
            objProvider.ComputeHash _
            (System.Text.Encoding.UTF8 _
            .GetBytes(sPassword))

            Dim objRijndael As New _
            System.Security.Cryptography.RijndaelManaged

            Dim objCryptoStream As New _
            CryptoStream(objFileOut, _
            objRijndael.CreateEncryptor(bytHash, bytHash), _
            CryptoStreamMode.Write)

            ' New Byte(BufferSize) creates BufferSize + 1 elements, and full chunks use only the
            ' first BufferSize of them.
            Dim bytBuffer As Byte() = New Byte((BufferSize)) {}

            Dim lngFileSize As Long = objFileIn.Length
            Dim lngBytesRead As Long

            Do

                ' Once the remaining bytes fit in one buffer, the tail is copied and the loop
                ' ends. For a 10000-byte file with a 4096 buffer, the loop copies two chunks, and
                ' at 8192 ≥ 5904 it copies the final 1808 bytes. An empty file goes straight here
                ' with zero bytes.
                If lngBytesProcessed >= lngFileSize - BufferSize Then

                    bytBuffer = New _
                    Byte(CInt(lngFileSize - lngBytesProcessed)) {}

                    lngBytesRead = objFileIn.Read _
                    (bytBuffer, 0, _
                    CInt(lngFileSize - lngBytesProcessed))

                    objCryptoStream.Write(bytBuffer, 0, _
                                          CInt(lngBytesRead))

                    Exit Do

                End If

                lngBytesRead = _
                objFileIn.Read(bytBuffer, 0, CInt(BufferSize))

                objCryptoStream.Write(bytBuffer, 0, CInt(BufferSize))
                lngBytesProcessed = lngBytesProcessed + lngBytesRead

            Loop

            objFileIn.Close()
            ' Closing the CryptoStream emits the final padded block, so the output is complete
            ' only after this call.
            objCryptoStream.Close()
            objFileOut.Close()

            Return True

        Catch

            objFileIn.Close()
            If objFileOut IsNot Nothing Then objFileOut.Close()

            Return False
        End Try

    End Function

    ''' <summary>
    ''' Mirrors EncryptFile with the same MD5 key and IV, so files produced by EncryptFile with the
    ''' same password decrypt here. Exceptions inside the Try, including a wrong password failing
    ''' the padding check, return False.
    ''' </summary>
    Public Function DecryptFile(ByVal sSource As String, _
                                ByVal sTarget As String, _
                                ByVal sPassword As String, _
                                Optional ByVal BufferSize As Long _
                                = 4096) As Boolean
        '// This function decrypts a file and saves it to the target:

        Dim lngBytesProcessed As Long = 0

        Dim objFileIn As New FileStream(sSource, FileMode.Open)
        Dim objFileOut As FileStream = Nothing


        Try
            objFileOut = New FileStream(sTarget, FileMode.Create)

            Dim objProvider As New _
            System.Security.Cryptography.MD5CryptoServiceProvider

            Dim bytHash As Byte() = _
            objProvider.ComputeHash _
            (System.Text.Encoding.UTF8 _
            .GetBytes(sPassword))

            Dim objRijndael As New _
            System.Security.Cryptography.RijndaelManaged

            ' The decryptor reads from the source file, so the loop below pulls plaintext from
            ' objCryptoStream and writes it out directly.
            Dim objCryptoStream As New _
            CryptoStream(objFileIn, _
            objRijndael.CreateDecryptor(bytHash, bytHash), _
            CryptoStreamMode.Read)

            Dim bytBuffer As Byte() = New Byte((BufferSize)) {}
            Dim lngFileSize As Long = objFileIn.Length

            Dim lngBytesRead As Long

            Do

                ' The limits come from the encrypted length, which exceeds the plaintext by the
                ' padding. The tail Read can therefore return fewer bytes than requested, and only
                ' lngBytesRead is written at this point.
                If lngBytesProcessed >= lngFileSize - BufferSize Then

                    bytBuffer = New _
                    Byte(CInt(lngFileSize - lngBytesProcessed)) {}

                    lngBytesRead = _
                    objCryptoStream.Read _
                    (bytBuffer, 0, CInt(lngFileSize - lngBytesProcessed))

                    objFileOut.Write(bytBuffer, 0, _
                    CInt(lngBytesRead))

                    Exit Do

                End If

                lngBytesRead = _
                objCryptoStream.Read(bytBuffer, 0, CInt(BufferSize))

                objFileOut.Write(bytBuffer, 0, CInt(BufferSize))
                lngBytesProcessed = lngBytesProcessed + lngBytesRead

            Loop

            ' The output file is closed before the CryptoStream, whose close reads the final block
            ' and may still throw into the Catch.
            objFileOut.Close()
            objCryptoStream.Close()
            objFileIn.Close()

            Return True

            ' Catch exceptions having to do with the file
            '// or the cryptographic transform
        Catch

            ' Close open objects even if there was an exception:

            If objFileOut IsNot Nothing Then objFileOut.Close()
            objFileIn.Close()

            Return False

        End Try
    End Function
End Module
