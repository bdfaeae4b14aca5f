''' <summary>
''' Checks EncryptionClass, whose fourth argument picks the direction: 0 encrypts the value into
''' EncryptionString and 1 decrypts it into DecryptionString, using the key and IV given.
''' </summary>
Public Class EncryptionTests
    Private Const key As String = "welvidor page key 24 chr"
    Private Const iv As String = "8 bytes!"

    <Fact>
    Public Sub EncryptedStringDecryptsBackWithTheSameKey()
        Dim sealed As String = New EncryptionClass("page title ä 标题", key, iv, 0).EncryptionString
        Assert.NotEqual("page title ä 标题", sealed)
        Assert.Equal("page title ä 标题", New EncryptionClass(sealed, key, iv, 1).DecryptionString)
    End Sub

    <Fact>
    Public Sub ModeOtherThanZeroOrOneThrowsAndBlankValueGivesEmptyStrings()
        ' Any other mode throws from the constructor.
        Assert.Throws(Of Exception)(Function() New EncryptionClass("x", key, iv, 2))
        ' A value of only spaces gives empty or Nothing results rather than throwing.
        Dim blank As New EncryptionClass("  ", key, iv, 0)
        Assert.True(String.IsNullOrEmpty(blank.EncryptionString))
        Assert.True(String.IsNullOrEmpty(blank.DecryptionString))
    End Sub
End Class
