Public Class LoginTests

    <Fact>
    Public Sub LoginOpensTheRecordsOnlyWithTheAccountPassword()
        Run(Sub()
                Forms.FormLogin.Show()
                ' A wrong key passes the decryption whenever its padding happens to come out valid, and that
                ' depends on the contents, which hold the minute of the first start: the test fixes them.
                IO.File.WriteAllText("C:\PassSave\Temp\demo-akaunt.szp", "demo-akaunt.szp" & vbCrLf & "12:00/15.12.2026" & vbCrLf & "-1" & vbCrLf)
                Module1.Encryp()
                Forms.FormLogin.btnNew.PerformClick()
                Assert.StartsWith("Паролата по подразбиране е:" & vbCrLf & "password", Messages.Last())
                Forms.FormLogin.CheckBox1.Checked = True
                Assert.Equal(Chr(0), Forms.FormLogin.txtPassLogin.PasswordChar)
                Messages.Clear()
                Assert.Null(Login(""))
                Assert.Null(Login("wrong"))
                Assert.Equal({"Въведете парола!", "Паролата за този запис е въведена грешно!"}, Messages)
                Dim data As FormData = Login("password")
                Assert.Equal("Регистрация...", Messages.Last())
                Assert.Equal(0, data.ComboBox1.Items.Count)
                Assert.Equal("Всичко записи: 0", data.ToolStripStatusLabel1.Text)
                Assert.Equal("", Forms.FormLogin.txtPassLogin.Text)
                Assert.False(IO.File.Exists("C:\PassSave\Temp\demo-akaunt.szp"))
            End Sub)
    End Sub
End Class
