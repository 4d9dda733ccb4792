Public Class FormLogin

#Region "[ Накрая на прилоението ]"
    Private Sub FormLogin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This deletes the decrypted working copy so it does not stay in the Temp folder after the
        ' window closes. Errors here are not yet suppressed, because On Error Resume Next comes
        ' only below.
        If System.IO.File.Exists("C:\PassSave\Temp\" & Module2.GetNameOpen) Then
            My.Computer.FileSystem.DeleteFile("C:\PassSave\Temp\" & Module2.GetNameOpen)
        End If
' From here on, a failed message box or browser start is skipped, so closing still goes on. This
' block repeats Button1_Click, so keep the two in step.
On Error Resume Next
        MsgBox("softwarevendor.example - Софтуерни продукти за всеки" & vbCrLf & "surveys.example - Всички анкети на едно място", MsgBoxStyle.Information, "Полезно")
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.softwarevendor.example/")
        System.Diagnostics.Process.Start("http://www.surveys.example/")
    End Sub
#End Region

#Region "[ Начало на програмата ]"
    Private Sub FormLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failing step in Load is skipped, including folder creation and the first-run check.
        On Error Resume Next
        btnNew.Visible = True
        '
        'Проверяваме за папка. Ако я има - отваряме я, ако не, я създаваме.
        If My.Computer.FileSystem.DirectoryExists("C:\PassSave") Then
            'Ако има папка не правим нищо. Допускаме, че е скрита.
        Else
            MkDir("C:\PassSave") 'Имаме папка
            ' The folder is hidden only when it is created here. An existing folder keeps whatever
            ' attributes it already has.
            IO.File.SetAttributes("C:\PassSave", System.IO.FileAttributes.Hidden) ' Скрива папката
        End If
        'Проверяваме дали има подпапка. Ако я има - отваряме я, ако не , я създаваме.
        If My.Computer.FileSystem.DirectoryExists("C:\PassSave\Temp") Then
            'Ако има подпапка не правим нищо. Допускаме, че е скрита.
        Else
            MkDir("C:\PassSave\Temp") 'Имаме папка.
            IO.File.SetAttributes("C:\PassSave\Temp", System.IO.FileAttributes.Hidden) ' Скрива папката
        End If

        '!!! - Връщаме всички бутони в начално състояния.
        Call LoginLoad()
        ' This closes the data window, so it can be shown again only after a new login.
        FormData.Close()
        '!!! - Връщаме всички бутони в начално състояния.
        ComboBox1.SelectedIndex = 0
        '
        'Изтриваме текста от полето за въвеждане на парола
        txtPassLogin.Text = ""
        txtPassLogin.PasswordChar = "*"
        '! Проверка за първо пускане на програмата.
        Call AddNewUser()
    End Sub
#End Region

#Region "[ Бутон за вход ]"
    Private Sub btnOpenUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenUser.Click
On Error Resume Next
        '
        If txtPassLogin.Text = "" Then
            'ПРоверяваме дали полето е празно
            MsgBox("Въведете парола!", MsgBoxStyle.Exclamation, "Сейф за Пароли")
            ' The empty check runs before GetNameOpen and GetPassOpen are set, so on empty input
            ' they keep their earlier values.
            Exit Sub
        End If
        'Добавяме към файла по подразбиране.
        GetNameOpen = "demo-akaunt.szp"
        'Взимаме паролата, която е въведена. Запазваме я (Публична)
        GetPassOpen = txtPassLogin.Text
        '
        'Създаваме фаил от файла по подразбиране.
        Decryp()
        'Проверяваме дали въведената от вас парола е вярна.
        If System.IO.File.Exists("C:\PassSave\Temp\" & GetNameOpen) Then
            ' Пасването е успешно.
        Else ' Пасването е неуспешно.
            ' Success is judged only by whether Decryp left the file in Temp. On failure, the list
            ' selection and the typed password are kept so the user can retry.
            Exit Sub
        End If
        '
        On Error Resume Next
        '
        ' Изчистваме избора в списъка.
        ComboBox1.SelectedIndex = -1
        '
        ' Заличаваме паролата след шифроване.
        txtPassLogin.Text = ""
        '
        ' Показваме главната форма.
        FormData.Show()
    End Sub

#End Region

#Region "[ Бутон за помощ ]"
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' Shows the default master password.
        MsgBox("Паролата по подразбиране е:" & vbCrLf & "password" & vbCrLf & "След като се логнете, можете да зададете нова парола!", MsgBoxStyle.Information, "Сейф За Пароли")
    End Sub
#End Region

#Region "[ Бутон за показва на паролата ]"
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            ' NullChar turns masking off.
            txtPassLogin.PasswordChar = ControlChars.NullChar
        End If
        If CheckBox1.Checked = False Then txtPassLogin.PasswordChar = "*"
    End Sub
#End Region

#Region "[ Бутон за вход ]"
    Private Sub txtPassLogin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassLogin.KeyPress
        ' This repeats btnOpenUser_Click step for step, so a change to one must go into the other.
        If e.KeyChar = ControlChars.Cr Then
            '
On Error Resume Next
            '
            If txtPassLogin.Text = "" Then
                'ПРоверяваме дали полето е празно
                MsgBox("Въведете парола!", MsgBoxStyle.Exclamation, "Сейф за Пароли")
                Exit Sub
            End If
            'Добавяме към файла по подразбиране.
            GetNameOpen = "demo-akaunt.szp"
            'Взимаме паролата, която е въведена. Запазваме я (Публична)
            GetPassOpen = txtPassLogin.Text
            '
            'Създаваме фаил от файла по подразбиране.
            Decryp()
            'Проверяваме дали въведената от вас парола е вярна.
            If System.IO.File.Exists("C:\PassSave\Temp\" & GetNameOpen) Then
                ' Пасването е успешно.
            Else ' Пасването е неуспешно.
                Exit Sub
            End If
            '
            On Error Resume Next
            '
            ' Изчистваме избора в списъка.
            ComboBox1.SelectedIndex = -1
            '
            ' Заличаваме паролата след шифроване.
            txtPassLogin.Text = ""
            '
            ' Показваме главната форма.
            FormData.Show()
        End If
    End Sub
#End Region

#Region "[ Бутон Полезно ]"
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
On Error Resume Next
        MsgBox("softwarevendor.example - Софтуерни продукти за всеки" & vbCrLf & "surveys.example - Всички анкети на едно място", MsgBoxStyle.Information, "Полезно")
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.softwarevendor.example/")
        System.Diagnostics.Process.Start("http://www.surveys.example/")

    End Sub
#End Region

#Region "[ Връзка към Сайт ]"

    ''' <summary>
    ''' If no browser can be started, the error is skipped and nothing is shown.
    ''' </summary>
    Private Sub ToolStripStatusLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel2.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.surveys.example/")
    End Sub

#End Region

#Region "[ Връзка към Сайт ]"

    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.softwarevendor.example/")
    End Sub

#End Region

End Class
