Imports System.IO
Imports System.Xml

Public Class XmlEncryptTests
    ''' <summary>
    ''' Both tests start from this document and must get it back exactly; "bob" and "secret" are the
    ''' texts they check for.
    ''' </summary>
    Private Const original As String = "<config><user>bob</user><pass>secret</pass></config>"

    ''' <summary>
    ''' Path.GetTempFileName creates an empty, uniquely named file, which is then filled with the
    ''' original document so each test works on its own copy.
    ''' </summary>
    Private Shared Function NewFile() As String
        Dim name As String = Path.GetTempFileName()
        File.WriteAllText(name, original)
        Return name
    End Function

    ''' <summary>
    ''' Returns the markup of the loaded file, so the round-trip check compares the parsed document
    ''' rather than the raw text.
    ''' </summary>
    Private Shared Function Reloaded(ByVal name As String) As String
        Dim doc As New XmlDocument
        doc.Load(name)
        Return doc.OuterXml
    End Function

    <Fact>
    Public Sub EncryptFileHidesTheElementAndDecryptFileRestoresIt()
        Dim name As String = NewFile()
        XMLEncrypt.EncryptFile(name, "pass")
        ' EncryptFile with "pass" must hide that element's text but leave the sibling user text
        ' readable.
        Assert.DoesNotContain("secret", File.ReadAllText(name))
        Assert.Contains("bob", File.ReadAllText(name))
        XMLEncrypt.DecryptFile(name)
        Assert.Equal(original, Reloaded(name))
        File.Delete(name)
    End Sub

    <Fact>
    Public Sub EncryptNodesHidesTheContentAndDecryptNodesRestoresIt()
        Dim name As String = NewFile()
        XMLEncrypt.EncryptNodes(name, "user")
        Assert.DoesNotContain("bob", File.ReadAllText(name))
        ' EncryptNodes keeps the user tag itself visible and hides only its content.
        Assert.Contains("<user>", File.ReadAllText(name))
        XMLEncrypt.DecryptNodes(name)
        Assert.Equal(original, Reloaded(name))
        File.Delete(name)
    End Sub
End Class
