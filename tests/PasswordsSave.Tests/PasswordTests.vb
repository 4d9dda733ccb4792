''' <summary>
''' Tests the password change and registration dialogs through the running program's windows. Each
''' modal dialog is driven by steps given to Answer before the click that opens it. Outcomes are
''' read from the message boxes that Run collects and from logging in again.
''' </summary>
Public Class PasswordTests

    Private Sub ChangePassword(ByVal data As FormData, ByVal current As String, ByVal newPassword As String, ByVal again As String)
        Answer(Of FormPassChange)(Sub(change)
                       change.TextBox1.Text = current
                       change.TextBox2.Text = newPassword
                       change.TextBox3.Text = again
                       change.Button1.PerformClick()
                       ' Closes the window if the submit left it open, so that the blocked click
                       ' below can return.
                       If change.Visible Then change.Close()
                   End Sub)
        ' PerformClick shows FormPassChange modally and returns only after the steps above have
        ' closed it. FormData then disposes the window, so each call starts with empty boxes.
        data.btnPassChange.PerformClick()
    End Sub

    <Fact>
    Public Sub NewPasswordOpensTheFileAndTheOldOneIsRefused()
        Run(Sub()
                Dim data As FormData = Login("password")
                AddRecord(data, "Поща", "ivan", "", "tajna", "", "", "")
                ChangePassword(data, "password", "nova", "nova")
                Assert.Equal("Паролата е сменена успешно!", Messages.Last())
                data.Close()
                ' The old password is refused; in the rare case that its key gives valid padding, CheckForszp
                ' throws the decrypted copy away and the window shows no record.
                Dim old As FormData = Login("password")
                ' A window opened with the old password must hold no record. It is closed so that
                ' the next Login, which takes the first open data window, finds the new one.
                If old IsNot Nothing Then Assert.Equal(0, old.ComboBox1.Items.Count) : old.Close()
                data = Login("nova")
                Assert.Equal("Поща|ivan||tajna|||", Shown(data))
            End Sub)
    End Sub

    <Fact>
    Public Sub WrongCurrentOrMismatchedNewPasswordChangesNothing()
        Run(Sub()
                Dim data As FormData = Login("password")
                ChangePassword(data, "wrong", "nova", "nova")
                Assert.Equal("Въвели сте грешна текуща парола!", Messages.Last())
                ChangePassword(data, "password", "nova", "novo")
                Assert.Equal("Не сте въвели правилно новата парола!", Messages.Last())
                ' An empty new password, even when repeated, is refused with the same message as a
                ' mismatch.
                ChangePassword(data, "password", "", "")
                Assert.Equal("Не сте въвели правилно новата парола!", Messages.Last())
                ' The old password still opens the records, so none of the refused attempts
                ' changed it.
                Assert.NotNull(Relogin(data, "password"))
            End Sub)
    End Sub

    <Fact>
    Public Sub UnregisteredCopyAsksForACodeAndRefusesAWrongOne()
        Run(Sub()
                Dim serial As String = Nothing
                ' FormData's load calls Stat2, which opens Form2 here, so these steps are set
                ' before Login.
                Answer(Of Form2)(Sub(register)
                               serial = register.TextBox1.Text
                               For Each code As String In {"", "12345"}
                                   register.TextBox2.Text = code
                                   register.Button1.PerformClick()
                               Next
                               register.Close()
                           End Sub)
                Assert.NotNull(Login("password"))
                Assert.Matches("^\d+$", serial)
                ' Each of the two codes tried gives its own wrong-code message.
                Assert.Equal(2, Messages.Where(Function(m) m = "Грешен активационен код!").Count())
                Assert.False(IO.File.Exists("C:\Passsave\Temp\reg.dat"))
            End Sub)
    End Sub
End Class
