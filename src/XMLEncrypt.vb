Imports System
Imports System.Security.Cryptography
Imports System.Security.Cryptography.Xml
Imports System.Xml


Public Class XMLEncrypt
    Private Shared Sub Encrypt(ByVal xmlDoc As XmlDocument, ByVal elementToEncrypt As String, ByVal KeyAlg As SymmetricAlgorithm)
        ' Only the first element with this tag is used; none found leaves elem as Nothing.
        Dim elem As XmlElement = xmlDoc.GetElementsByTagName(elementToEncrypt)(0)
        Dim encryptedXml As New EncryptedXml(xmlDoc)
        Dim encryindt As Byte() = encryptedXml.EncryptData(elem, KeyAlg, False)

    End Sub
    Public Shared Sub EncryptFile(ByVal filePath As String, ByVal rootNodeName As String)
        ' Create makes a new random key and IV on every call.
        Dim alg As RijndaelManaged = RijndaelManaged.Create()
        Dim xmlDoc As New XmlDocument
        xmlDoc.Load(filePath)
        Encrypt(xmlDoc, rootNodeName, alg)
        xmlDoc.Save(filePath)

    End Sub
    Private Shared Sub Decrypt(ByVal xmlDoc As XmlDocument, ByVal Alg As SymmetricAlgorithm)
        Dim decryptedXml As New EncryptedXml(xmlDoc)
        ' Replaces each EncryptedData element in the document with its decrypted content.
        decryptedXml.DecryptDocument()

    End Sub
    Public Shared Sub DecryptFile(ByVal filePath As String)
        Dim alg As RijndaelManaged = RijndaelManaged.Create()
        Dim xmlDoc As New XmlDocument
        ' Keeps whitespace nodes so the saved file keeps the loaded layout.
        xmlDoc.PreserveWhitespace = True
        xmlDoc.Load(filePath)
        Decrypt(xmlDoc, alg)
        xmlDoc.Save(filePath)

    End Sub
    Public Shared Sub EncryptNodes(ByVal fileName As String, ByVal nodeName As String)
        Dim xmlDoc As New XmlDocument
        xmlDoc.Load(fileName)
        Dim nodes As XmlNodeList = xmlDoc.GetElementsByTagName(nodeName)
        Dim xmlNode As XmlNode
        For Each xmlNode In nodes
            Dim innerXml As String = xmlNode.InnerXml
            xmlNode.InnerXml = innerXml

        Next
        xmlDoc.Save(fileName)

    End Sub

    Public Shared Sub DecryptNodes(ByVal fileName As String)
        Dim xmlDoc As New XmlDocument
        xmlDoc.PreserveWhitespace = True
        xmlDoc.Load(fileName)
        xmlDoc.Save(fileName)
    End Sub

End Class
