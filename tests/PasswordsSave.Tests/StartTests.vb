Public Class StartTests

    <Fact>
    Public Sub FirstStartCreatesTheFoldersAndTheEncryptedDemoAccount()
        Run(Sub()
                Forms.FormLogin.Show()
                Assert.True(IO.Directory.Exists("C:\PassSave\Temp"))
                Assert.Equal("demo-akaunt", Forms.FormLogin.ComboBox1.Text)
                Assert.StartsWith("Паролата по подразбиране е:", Messages.Single())
                Dim rijndael As New Security.Cryptography.RijndaelManaged
                Dim plain As New IO.MemoryStream
                Using crypto As New Security.Cryptography.CryptoStream(plain, rijndael.CreateDecryptor(Module1.CreateKey("password"), Module1.CreateIV("password")), Security.Cryptography.CryptoStreamMode.Write)
                    Dim sealed() As Byte = IO.File.ReadAllBytes("C:\PassSave\demo-akaunt.szp")
                    crypto.Write(sealed, 0, sealed.Length)
                End Using
                Dim lines() As String = Text.Encoding.UTF8.GetString(plain.ToArray()).Split({vbCrLf, vbLf}, StringSplitOptions.None)
                Assert.Equal("demo-akaunt.szp", lines(0))
                Assert.Matches("^\d+:\d+/\d\d\.\d\d\.\d{4}$", lines(1))
                Assert.Equal("-1", lines(2))
            End Sub)
    End Sub
End Class
