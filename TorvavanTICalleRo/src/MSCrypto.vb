' Encrypts or decrypts one file in place with Rijndael or TripleDES, using a key derived from a
' password plus a salt kept in a separate salt/IV file. The constructor picks the algorithm and
' sizes the key, salt and IV buffers. CreateSaltIVFile writes a random salt followed by a fresh
' IV. EncryptFile and DecryptFile read that file back, derive the key, transform the source into a
' temporary file and copy the result over the source. Password, SaltIVFile and SourceFileName must
' be set before either transform, and the salt/IV file must have been made for the same algorithm
' so its byte lengths match.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Threading.Thread 'para WaitForExclusiveAccess

Public Class MSCrypto

#Region " Propiedades privadas "

    Private strPassword As String = ""
    Private strSaltIVFile As String = ""
    Private strSourceFile As String = ""
    Private crpSym As SymmetricAlgorithm
    Private abytKey As Byte()
    Private abytIV As Byte()
    Private abytSalt As Byte()
    ''' <summary>
    ''' Every instance uses this same fixed path in the user's temp folder for transform output,
    ''' which SwapFiles copies over the source and then deletes.
    ''' </summary>
    Private lsArchivoTemp As String = Path.GetTempPath + "Temp.dat"

#End Region

#Region " Propiedades del objeto"

    Public Enum Tipo_Cifrado As Byte
        Rijndael = 1
        TripleDES = 2

    End Enum

#End Region

#Region " Propiedades "

    Public Property Password() As String
        Get
            Return Me.strPassword
        End Get
        Set(ByVal Value As String)
            Me.strPassword = Value
        End Set
    End Property

    Public Property SaltIVFile() As String
        Get
            Return Me.strSaltIVFile
        End Get
        Set(ByVal Value As String)
            ' The setter accepts only an existing file, so a salt/IV file must be created before
            ' it is assigned; CreateSaltIVFile sets the field directly instead.
            If File.Exists(Value) _
                       Then
                           Me.strSaltIVFile = Value
            Else
                Throw New _
                    FileNotFoundException(
                    "El archivo SaltIV.dat para el tipo de cifrado/desifrado no se encontró. Antes de cifrar o descifrar debe de existir este archivo.")
            End If
        End Set
    End Property

    Public Property SourceFileName() As String
        Get
            Return Me.strSourceFile
        End Get
        Set(ByVal Value As String)
            If File.Exists(Value) _
                       Then
                           Me.strSourceFile = Value
            Else
                Throw New FileNotFoundException(Value & " no existe.")
            End If
        End Set
    End Property

#End Region

#Region " Constructor "

    Public Sub _
        New(ByVal strCryptoName As Tipo_Cifrado)

        Dim lstrAlgName As String

        ' A value outside the enum leaves lstrAlgName as Nothing. ReDimByteArrays runs after
        ' Create because it sizes buffers from the concrete type that Create returned.
        Select Case strCryptoName
            Case Tipo_Cifrado.Rijndael _
                : lstrAlgName = "Rijndael"
            Case Tipo_Cifrado.TripleDES _
                : lstrAlgName = "TripleDES"

        End Select
        crpSym = SymmetricAlgorithm.Create(lstrAlgName)

        ReDimByteArrays()
    End Sub

#End Region

#Region " Métodos públicos "

    ''' <summary>
    ''' Salt and IV are written back to back with no length or separator. OpenSaltIVFileAndSetKeyIV
    ''' reads them in the same order and at the same lengths, for example 16 + 16 = 32 bytes for
    ''' Rijndael and 12 + 8 = 20 bytes for TripleDES. The derived key stays only in abytKey and is
    ''' not assigned to the algorithm here.
    ''' </summary>
    Public Function CreateSaltIVFile(ByVal strSaveToPath As String) _
        As Boolean

        ReDimByteArrays()

        ' OpenOrCreate does not truncate, so an older, longer file keeps its tail bytes; the
        ' reader ignores them because it reads only the leading salt and IV.
        Dim lFilStream As New FileStream(strSaveToPath, FileMode.OpenOrCreate, FileAccess.Write)
        Dim prdKey As PasswordDeriveBytes
        Dim drgNumber As RandomNumberGenerator = RandomNumberGenerator.Create()

        drgNumber.GetBytes(abytSalt)

        prdKey = New PasswordDeriveBytes(strPassword, abytSalt)
        abytKey = prdKey.GetBytes(abytKey.Length)

        ' GenerateIV fills crpSym.IV with random bytes of the block size, 16 for Rijndael and 8
        ' for TripleDES, matching the lengths ReDimByteArrays chose.
        crpSym.GenerateIV()
        abytIV = crpSym.IV

        Try
            lFilStream.Write(abytSalt, 0, abytSalt.Length)
            lFilStream.Write(abytIV, 0, abytIV.Length)
            strSaltIVFile = strSaveToPath
            Return True
        Catch x As Exception
            ' The rethrow carries only the message text; the original exception type and stack are
            ' not kept.
            Throw New Exception(x.Message)
        Finally
            lFilStream.Close()
        End Try
    End Function

    ''' <summary>
    ''' Any failure from File.Delete is reported as FileNotFoundException. A file that is already
    ''' gone does not throw, because File.Delete ignores missing files.
    ''' </summary>
    Public Function ErraserSaltIVFile() As Boolean
        Try
            File.Delete(strSaltIVFile)
            Return True
        Catch ioEx As Exception
            Throw _
                New FileNotFoundException(strSaltIVFile & " el archivo no existe")
        End Try
    End Function

    Public Sub DecryptFile()

        Dim FilStream1 As FileStream
        Dim FilStream2 As FileStream
        Dim CrpStream As CryptoStream
        Dim StrReader As StreamReader
        Dim StrWriter As StreamWriter

        ' Key and IV are reloaded only when a password is set; with an empty password the
        ' algorithm keeps whatever key and IV it already holds.
        If strPassword <> "" _
            Then
            OpenSaltIVFileAndSetKeyIV()
        End If


        FilStream1 = New FileStream(strSourceFile, FileMode.Open, _
                                    FileAccess.Read)
        FilStream2 = New FileStream(lsArchivoTemp, FileMode.Create, _
                                    FileAccess.Write)
        CrpStream = New CryptoStream(FilStream1, crpSym.CreateDecryptor(), _
                                     CryptoStreamMode.Read)
        StrWriter = New StreamWriter(FilStream2)
        StrReader = New StreamReader(CrpStream)
        Try
            ' Decrypted bytes are streamed straight to the temp file. A wrong password or a
            ' mismatched salt/IV file usually surfaces here as a padding CryptographicException.
            CrpStream.CopyTo(FilStream2)
        Catch Ex As CryptographicException

            Throw _
                New _
                    CryptographicException()
        Finally
            ' Closing the writer also closes FilStream2, and closing the CryptoStream closes
            ' FilStream1, so both files are released before SwapFiles.
            StrWriter.Close()
            CrpStream.Close()
        End Try
        ' True makes SwapFiles wait until the source can be opened exclusively before overwriting
        ' it.
        SwapFiles(True)

    End Sub

    Public Sub EncryptFile()

        Dim FilStream1 As FileStream
        Dim FilStream2 As FileStream
        Dim CrpStream As CryptoStream
        Dim abytBuffer As [Byte]()

        If strPassword <> "" _
            Then
            OpenSaltIVFileAndSetKeyIV()
        End If


        FilStream1 = New FileStream(strSourceFile, FileMode.Open, _
                                    FileAccess.Read)
        ' ReDim takes the upper bound, so Length - 1 gives exactly Length bytes; for an empty file
        ' this is ReDim(-1), a zero-length array. CInt limits the source to about 2 GB.
        ReDim abytBuffer(CInt(FilStream1.Length - 1))
        FilStream1.Read(abytBuffer, 0, CInt(FilStream1.Length))
        FilStream1.Close()
        FilStream2 = New FileStream(lsArchivoTemp, FileMode.Create, FileAccess.Write)
        FilStream2.SetLength(0)
        CrpStream = New CryptoStream(FilStream2, crpSym.CreateEncryptor(), _
                                     CryptoStreamMode.Write)
        CrpStream.Write(abytBuffer, 0, abytBuffer.Length)
        ' Writes the last block with the default PKCS7 padding. For example, a 100-byte file
        ' becomes 112 bytes under Rijndael and 104 under TripleDES.
        CrpStream.FlushFinalBlock()
        CrpStream.Close()

        SwapFiles(False)
    End Sub

#End Region

#Region " Métodos privados "

#Region " Miembro compartido "

    ''' <summary>
    ''' Because the same password and stored salt go through PasswordDeriveBytes again, this
    ''' reproduces the key CreateSaltIVFile derived. Together with the stored IV, this lets a later
    ''' call decrypt what an earlier one encrypted.
    ''' </summary>
    <DebuggerStepThrough()> _
    Private Sub OpenSaltIVFileAndSetKeyIV()

        Dim FilStream As FileStream
        Dim DeriveBytes As PasswordDeriveBytes
        ReDimByteArrays()

        FilStream = New FileStream(strSaltIVFile, FileMode.Open, _
                                   FileAccess.Read)
        FilStream.Read(abytSalt, 0, abytSalt.Length)
        FilStream.Read(abytIV, 0, abytIV.Length)
        FilStream.Close()

        DeriveBytes = New PasswordDeriveBytes(strPassword, abytSalt)
        abytKey = DeriveBytes.GetBytes(abytKey.Length)

        ' The weak-key test runs only when the exact runtime type is
        ' TripleDESCryptoServiceProvider, the type returned for the name TripleDES.
        If crpSym.GetType _
        Is GetType(TripleDESCryptoServiceProvider) _
            Then
            Dim tmpTdes As TripleDES = CType(crpSym, TripleDES)
            If TripleDES.IsWeakKey(abytKey) _
                Then
                Throw _
                    New Exception(
                    "The current key is listed as a Weak Key. You should generate a different key before proceeding further.")
            End If
        End If

        crpSym.Key = abytKey
        crpSym.IV = abytIV
    End Sub



    ''' <summary>
    ''' VB ReDim uses upper bounds, so Rijndael gets a 32-byte (256-bit) key, 16-byte salt and
    ''' 16-byte IV. Any other type gets a 24-byte (192-bit) key, 12-byte salt and 8-byte IV. The
    ''' Debug output only lists the legal key sizes and changes nothing.
    ''' </summary>
    <DebuggerStepThrough()> _
    Private Sub ReDimByteArrays()

        Dim kSizes As KeySizes

        Debug.WriteLine(crpSym.GetType().ToString() & _
                              " legal key sizes in bits:")

        For Each kSizes In crpSym.LegalKeySizes
            With kSizes
                Debug.WriteLine("Max=" & (.MaxSize) & " bits (" & _
                                      (.MaxSize / 8) & " bytes)")
                Debug.WriteLine("Min=" & (.MinSize) & " bits (" & _
                                      (.MinSize / 8) & " bytes)")
                Debug.WriteLine("Skip=" & (.SkipSize) & " bits (" _
                                      & (.SkipSize / 8) & " bytes)")
            End With
        Next

        ' This assumes the same key size is used for all the
        ' symmetric algorithms. There are obvious tests for
        ' actually determining the key size validity while using 
        ' a loop structure.
        If crpSym.GetType _
        Is GetType(RijndaelManaged) _
            Then
            ReDim abytKey(31)
            ReDim abytSalt(15)
            ReDim abytIV(15)

        Else
            ReDim abytKey(23)
            ReDim abytSalt(11)
            ReDim abytIV(7)
        End If
    End Sub

    <DebuggerStepThrough()> _
    Private Sub SwapFiles(ByVal UseFileAccessWait As [Boolean])
        If UseFileAccessWait _
            Then
            WaitForExclusiveAccess(strSourceFile)
        End If
        ' The copy overwrites the source before the temp file is removed; if the copy throws, the
        ' temp file is left behind.
        File.Copy(lsArchivoTemp, strSourceFile, True)
        File.Delete(lsArchivoTemp)

    End Sub

    ''' <summary>
    ''' Polls every 300 ms until the file opens for writing with no sharing. Only an IOException
    ''' counts as busy, so a missing file makes this loop forever; an inaccessible file throws.
    ''' </summary>
    <DebuggerStepThrough()> _
    Private Sub WaitForExclusiveAccess(ByVal fullPath As String)

        While True
            Try
                Dim tmpStream As _
                        New FileStream(fullPath, _
                                       FileMode.Append, FileAccess.Write, _
                                       FileShare.None)
                tmpStream.Close()
            Catch sharingViolationException As IOException
                Sleep(300)
                Continue While
            End Try

            Exit While
        End While
    End Sub

#End Region

#End Region

End Class
