''' <summary>
''' Checks a first start. Showing the login window creates the Temp folder, selects demo-akaunt and
''' reports the default password. Decrypting the file with that password gives three lines: the file
''' name, a time/date stamp and -1.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub FirstStartCreatesTheFoldersAndTheEncryptedDemoAccount()
        Run(Sub()
                Forms.FormLogin.Show()
                Assert.True(IO.Directory.Exists("C:\PassSave\Temp"))
                Assert.Equal("demo-akaunt", Forms.FormLogin.ComboBox1.Text)
                Assert.StartsWith("Паролата по подразбиране е:", Messages.Single())
                ' The program's own decryption, with the password typed at login, into Temp (cleared first).
                IO.File.Delete("C:\PassSave\Temp\demo-akaunt.szp")
                Forms.FormLogin.txtPassLogin.Text = "password"
                Module1.Decryp()
                Dim lines() As String = IO.File.ReadAllLines("C:\PassSave\Temp\demo-akaunt.szp")
                Assert.Equal("demo-akaunt.szp", lines(0))
                Assert.Matches("^\d+:\d+/\d\d\.\d\d\.\d{4}$", lines(1))
                Assert.Equal("-1", lines(2))
            End Sub)
    End Sub
End Class
