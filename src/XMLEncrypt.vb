Imports System
Imports System.Security.Cryptography
Imports System.Security.Cryptography.Xml
Imports System.Xml


Public Class XMLEncrypt
    ''' <summary>
    ''' One 256-bit key for every call, made once for the life of the program, so that what one call
    ''' encrypts another can decrypt. EncryptedData names it by keyName.
    ''' </summary>
    Private Shared ReadOnly key As New RijndaelManaged
    Private Const keyName As String = "welvidor"

    ''' <summary>
    ''' Replaces elem, or only its content, with an EncryptedData of the cipher bytes that names the
    ''' key.
    ''' </summary>
    Private Shared Sub ReplaceEncrypted(ByVal elem As XmlElement, ByVal cipher As Byte(), ByVal content As Boolean)
        Dim data As New EncryptedData
        data.Type = If(content, EncryptedXml.XmlEncElementContentUrl, EncryptedXml.XmlEncElementUrl)
        data.EncryptionMethod = New EncryptionMethod(EncryptedXml.XmlEncAES256Url)
        data.KeyInfo = New KeyInfo
        data.KeyInfo.AddClause(New KeyInfoName(keyName))
        data.CipherData.CipherValue = cipher
        EncryptedXml.ReplaceElement(elem, data, content)
    End Sub

    Private Shared Sub Encrypt(ByVal xmlDoc As XmlDocument, ByVal elementToEncrypt As String, ByVal KeyAlg As SymmetricAlgorithm)
        ' Only the first element with this tag is used; none found leaves elem as Nothing.
        Dim elem As XmlElement = xmlDoc.GetElementsByTagName(elementToEncrypt)(0)
        Dim encryptedXml As New EncryptedXml(xmlDoc)
        Dim encryptedElement As Byte() = encryptedXml.EncryptData(elem, KeyAlg, False)
        ReplaceEncrypted(elem, encryptedElement, False)

    End Sub
    Public Shared Sub EncryptFile(ByVal filePath As String, ByVal rootNodeName As String)
        Dim xmlDoc As New XmlDocument
        xmlDoc.Load(filePath)
        Encrypt(xmlDoc, rootNodeName, key)
        xmlDoc.Save(filePath)

    End Sub
    Private Shared Sub Decrypt(ByVal xmlDoc As XmlDocument, ByVal Alg As SymmetricAlgorithm)
        Dim decryptedXml As New EncryptedXml(xmlDoc)
        decryptedXml.AddKeyNameMapping(keyName, Alg)
        ' Replaces each EncryptedData element in the document with its decrypted content.
        decryptedXml.DecryptDocument()

    End Sub
    Public Shared Sub DecryptFile(ByVal filePath As String)
        Dim xmlDoc As New XmlDocument
        ' Keeps whitespace nodes so the saved file keeps the loaded layout.
        xmlDoc.PreserveWhitespace = True
        xmlDoc.Load(filePath)
        Decrypt(xmlDoc, key)
        xmlDoc.Save(filePath)

    End Sub
    Public Shared Sub EncryptNodes(ByVal fileName As String, ByVal nodeName As String)
        Dim xmlDoc As New XmlDocument
        ' Keeps the layout, so the saved file adds no whitespace to the content that is encrypted.
        xmlDoc.PreserveWhitespace = True
        xmlDoc.Load(fileName)
        Dim nodes As XmlNodeList = xmlDoc.GetElementsByTagName(nodeName)
        Dim xmlNode As XmlNode
        Dim encryptor As New EncryptedXml(xmlDoc)
        ' Backwards by index, as the live list may not be enumerated while the document changes.
        For i As Integer = nodes.Count - 1 To 0 Step -1
            xmlNode = nodes(i)
            ReplaceEncrypted(xmlNode, encryptor.EncryptData(xmlNode, key, True), True)
        Next
        xmlDoc.Save(fileName)

    End Sub

    Public Shared Sub DecryptNodes(ByVal fileName As String)
        Dim xmlDoc As New XmlDocument
        xmlDoc.PreserveWhitespace = True
        xmlDoc.Load(fileName)
        Decrypt(xmlDoc, key)
        xmlDoc.Save(fileName)
    End Sub

End Class
