Imports System.Security
Imports System
Imports System.Text
Imports System.Web
Imports System.IO
Imports System.Windows.Forms
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports System.EnterpriseServices


''' <summary>
''' Encrypts and decrypts text with TripleDES, keeping the key, IV and the latest results as
''' instance state. SetEncryptionKey turns two strings into a 24-byte key and an 8-byte IV through
''' ISO-8859-1, and the four-argument constructor calls it before running one encryption or
''' decryption. SymmetricEncryptionString encodes text as UTF-8, encrypts it and stores the
''' ciphertext in EncryptionString as an ISO-8859-1 string. SymmetricDecryptionString reverses each
''' of those steps and stores the plaintext in DecryptionString, which only works with the same key
''' and IV bytes that produced the ciphertext.
''' </summary>
Public Class EncryptionClass
    ''' <summary>
    ''' Backing field for CheckEncryptionKey; after SetEncryptionKey it always holds 24 bytes, the
    ''' TripleDES 192-bit key size.
    ''' </summary>
    Private bitVariableKey As Byte()
    ''' <summary>
    ''' Backing field for CheckEncryptionIV; after SetEncryptionKey it holds 8 bytes, matching the
    ''' TripleDES 64-bit block size.
    ''' </summary>
    Private bitVariableIV As Byte()

    Private strKeyProperty As String
    Private strIVProperty As String
    ''' <summary>
    ''' Holds the last ciphertext as a string with one character per encrypted byte.
    ''' </summary>
    Private strEncryptionStringProperty As String
    ''' <summary>
    ''' Holds the last plaintext recovered by SymmetricDecryptionString.
    ''' </summary>
    Private strDecryptionStringProperty As String
    Private strValueProperty As String

#Region "Constructor New"

    '=                                               =
    '=  Function Name:   New                         =
    '=                                               =
    '=  Purpose:                                     =
    '=           Constructor                         =
    '=                                               =
    '================================================================================
    '= VARIABLE NAME                 | DESCRIPTION                                  =
    '================================================================================
    '= strKeyProperty                | key for SymmetricEncryption                  =
    '= strIVProperty                 | initialization vector for SymmetricEncryption =
    '================================================================================

    Public Sub New()
        ' Runs the same padding and truncation as any other key, producing 24 key bytes and 8 IV
        ' bytes.
        SetEncryptionKey("YOUR_ENCRYPTION_KEY", "YOUR_ENCRYPTION_IV")
        ' Clearing both right after setting them means an instance built this way has no key or IV
        ' until SetEncryptionKey runs again or the caller passes its own byte arrays.
        CheckEncryptionKey = Nothing
        CheckEncryptionIV = Nothing

        ' Starting both results as empty strings lets callers read them before any operation
        ' without getting Nothing.
        strEncryptionStringProperty = String.Empty
        strDecryptionStringProperty = String.Empty
    End Sub

    ''parameters '计算方式  0 加密 1 解密
    Public Sub New(ByVal pStrValue As String, ByVal pKey As String, ByVal pIV As String, ByVal pInt As Integer)
        ' The key and IV are fixed to their required sizes before any work, so both operation
        ' paths below use the same bytes.
        SetEncryptionKey(pKey, pIV)

        ' Blank or whitespace-only input returns early and leaves both result properties as
        ' Nothing, since this constructor never sets them; a Nothing value throws here when Trim
        ' is called.
        If pStrValue.Trim.Length = 0 Then
            Return
        End If

        ' The result goes to EncryptionString for 0 or DecryptionString for 1; the key and IV stay
        ' set even when a different value throws.
        Select Case pInt
            Case 0
                SymmetricEncryptionString(pStrValue, CheckEncryptionKey, CheckEncryptionIV)
            Case 1
                SymmetricDecryptionString(pStrValue, CheckEncryptionKey, CheckEncryptionIV)
            Case Else
                Throw New Exception("The value of pInt's parameter must be  0 or 1.")
        End Select
    End Sub

#End Region

#Region "Function SymmetricKeyEncryption"

    '=                                               =
    '=  Function Name:   SymmetricEncryptionString =
    '=                                               =
    '=  Purpose:                                     =
    '=           SymmetricKeyEncryption              =
    '=           Symmetric key class(es) are used    =
    '=           to encrypt a String and Decrypt.    =
    '=    example:                                   =
    '=           EncryptionClass.SymmetricEncryption
    '=                                               =
    '================================================================================
    '= VARIABLE NAME                 | DESCRIPTION                                  =
    '================================================================================
    '= strKeyCheckProperty           | key for SymmetricEncryption                  =
    '= strIVCheckProperty            | initialization vector for SymmetricEncryption =
    '================================================================================

    Public Function SymmetricEncryptionString(ByVal pStrValue As String, ByVal pKey As Byte(), ByVal pIV As Byte()) As Boolean
        ' Receives the UTF-8 bytes of the plaintext.
        Dim bitResult As Byte() = Nothing
        Dim bitEncryption As Byte()

        ' Collects the ciphertext written through the CryptoStream below.
        Using objMs As MemoryStream = New MemoryStream()
            'Function Name    ： Create()
            '.netFrameworkVersion ： 1.1
            '.net Version     ： 1.0 , 1.1 ，2.0
            '
            Using objTDES As SymmetricAlgorithm = TripleDES.Create()
                'Function Name    ： CreateEncryptor()
                '.netFrameworkVersion ： 1.1
                '.net Version     ： 1.0 , 1.1 ，2.0
                '
                Using objCs As CryptoStream = New CryptoStream(objMs, objTDES.CreateEncryptor(pKey, pIV), CryptoStreamMode.Write)

                    ' UTF-8 lets any Unicode text round-trip; for example "é" becomes 2 bytes
                    ' before encryption.
                    bitResult = System.Text.Encoding.UTF8.GetBytes(pStrValue)
                    ' Only full 8-byte blocks are written here; the last padded block is emitted
                    ' when objCs is disposed at the end of its Using.
                    objCs.Write(bitResult, 0, bitResult.Length)
                End Using
            End Using
            ' Read after the CryptoStream has been disposed, so the final block is present; with
            ' the default PKCS7 padding, 5 plaintext bytes give 8 ciphertext bytes and 8 give 16.
            ' ToArray still works even though the MemoryStream was closed with the CryptoStream.
            bitEncryption = objMs.ToArray()
        End Using

        ' ISO-8859-1 maps every byte 0 to 255 to exactly one character, so the string converts
        ' back to the identical bytes in SymmetricDecryptionString.
        EncryptionString = System.Text.Encoding.GetEncoding("iso-8859-1").GetString(bitEncryption)

        ' Returns True on every normal exit; bad key or IV sizes surface as exceptions thrown from
        ' CreateEncryptor.
        Return True
    End Function

#End Region

#Region "Function SymmetricDecryptionString"

    '=                                                          =
    '=  Function Name:   SymmetricDecryptionString             =
    '=                                                          =
    '=  Purpose:                                                =
    '=           Symmetric key class(es) are used               =
    '=           to encrypt a String and Decrypt a Secret data. =
    '=      example:                                            =
    '=           EncryptionClass.SymmetricDecryption            =
    '=                                                          =
    '================================================================================
    '= VARIABLE NAME                 | DESCRIPTION                                  =
    '================================================================================
    '= strKeyCheckProperty           | key for SymmetricEncryption                  =
    '= strIVCheckProperty            | initialization vector for SymmetricEncryption =
    '================================================================================

    Public Function SymmetricDecryptionString(ByVal pStrValue As String, ByVal pKey As Byte(), ByVal pIV As Byte()) As Boolean
        Dim bitByteEncryptionString As Byte()

        ' Reverses the ISO-8859-1 mapping used on output; characters above U+00FF, which
        ' EncryptionString never contains, become "?" and spoil the ciphertext.
        bitByteEncryptionString = System.Text.Encoding.GetEncoding("iso-8859-1").GetBytes(pStrValue)

        ' The stream is read from position zero, so decryption covers the whole ciphertext.
        Using objMs As MemoryStream = New MemoryStream(bitByteEncryptionString)
            'Function Name    ： Create()
            '.netFrameworkVersion ： 1.1
            '.net Version     ： 1.0 , 1.1 ，2.0
            '
            Using objTDES As SymmetricAlgorithm = TripleDES.Create()
                'Function Name    ： CreateDecryptor()
                '.netFrameworkVersion ： 1.1
                '.net Version     ： 1.0 , 1.1 ，2.0
                '
                Using objCs As CryptoStream = New CryptoStream(objMs, objTDES.CreateDecryptor(pKey, pIV), CryptoStreamMode.Read)
                    ' UTF-8 matches the encoding used when encrypting, so multi-byte characters
                    ' are rebuilt correctly.
                    Using srOut As StreamReader = New StreamReader(objCs, System.Text.Encoding.UTF8)
                        ' ReadToEnd drains every block; a wrong key or IV, or altered ciphertext,
                        ' normally ends in a CryptographicException on the padding check instead
                        ' of returning text.
                        DecryptionString = srOut.ReadToEnd()
                    End Using
                End Using
            End Using
        End Using

        Return True
    End Function

#End Region

#Region "Function SetEncryptionKey"

    '=                                                          =
    '=  Function Name:   SetEncryptionKey                      =
    '=                                                          =
    '=  Purpose:                                                =
    '=           This independent size of passwords           =
    '=           Primary store (in SymmetricEncryption)         =
    '=      example:                                            =
    '=           EncryptionClass.SetEncryptionKey("Key", "IV")  =
    '=                                                          =
    '================================================================================
    '= VARIABLE NAME                 | DESCRIPTION                                  =
    '================================================================================
    '= strKeyCheckProperty           | key for SymmetricEncryption                  =
    '= strIVCheckProperty            | initialization vector for SymmetricEncryption =
    '= bitStrKey                     | KeyCheckProperty of byte array               =
    '= bitStrIV                      | IVCheckProperty of byte array                =
    '================================================================================

    Public Function SetEncryptionKey(ByVal pStrKey As String, ByVal pStrIV As String) As Boolean
        Dim bitStrKey As Byte()
        Dim bitStrIV As Byte()

        ' Gives one byte per character; characters above U+00FF become "?".
        bitStrKey = System.Text.Encoding.GetEncoding("iso-8859-1").GetBytes(pStrKey)
        bitStrIV = System.Text.Encoding.GetEncoding("iso-8859-1").GetBytes(pStrIV)

        ' Resizing to upper bound 23 gives exactly 24 bytes: a 3-character key keeps its 3 bytes
        ' plus 21 zero bytes, and a 30-character key keeps only its first 24.
        ReDim Preserve bitStrKey(23)
        ' Upper bound 7 fixes the IV at 8 bytes, padding with zeros or truncating just as for the
        ' key.
        ReDim Preserve bitStrIV(7)

        ' Both operation methods receive these arrays from the constructor, so later calls reuse
        ' them.
        CheckEncryptionKey = bitStrKey
        CheckEncryptionIV = bitStrIV

        Return True
    End Function

#End Region

#Region "Property CheckEncryptionKey"

    ''' <summary>
    ''' Accepts any array unchanged; direct assignment skips the resizing in SetEncryptionKey, so
    ''' the caller must supply a length TripleDES accepts.
    ''' </summary>
    Public Property CheckEncryptionKey() As Byte()
        Get
            Return bitVariableKey
        End Get
        Set(ByVal Value As Byte())
            bitVariableKey = Value
        End Set
    End Property

    Public Property CheckEncryptionIV() As Byte()
        Get
            Return bitVariableIV
        End Get
        Set(ByVal Value As Byte())
            bitVariableIV = Value
        End Set
    End Property

    ''' <summary>
    ''' Can be passed unchanged to SymmetricDecryptionString, since it is meant to be turned back
    ''' into bytes through ISO-8859-1.
    ''' </summary>
    Public Property EncryptionString() As String
        Get
            Return strEncryptionStringProperty
        End Get
        Set(ByVal Value As String)
            strEncryptionStringProperty = Value
        End Set
    End Property

    Public Property DecryptionString() As String
        Get
            Return strDecryptionStringProperty
        End Get
        Set(ByVal Value As String)
            strDecryptionStringProperty = Value
        End Set
    End Property
#End Region
End Class
