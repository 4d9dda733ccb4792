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
                ' The first login after a start, while another program holds the vault open.
                Module1.fsInput = Nothing
                Module1.fsOutput = Nothing
                Using held As New IO.FileStream("C:\PassSave\demo-akaunt.szp", IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)
                    Assert.Null(Login("password"))
                End Using
                Assert.Equal({"Въведете парола!", "Паролата за този запис е въведена грешно!", "Паролата за този запис е въведена грешно!"}, Messages)
                Dim data As FormData = Login("password")
                Assert.Equal("Регистрация...", Messages.Last())
                Assert.Equal(0, data.ComboBox1.Items.Count)
                Assert.Equal("Всичко записи: 0", data.ToolStripStatusLabel1.Text)
                Assert.Equal("", Forms.FormLogin.txtPassLogin.Text)
                Assert.False(IO.File.Exists("C:\PassSave\Temp\demo-akaunt.szp"))
            End Sub)
    End Sub
End Class
