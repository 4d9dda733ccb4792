Public Class FormData

#Region "[ Зареждане на записите ]"
    Private Sub FormData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Проверка за регистрация: докато копието не е регистрирано, се отваря Form2.
        Call Stat2()
        Call CheckForszp()
        Call OpenData()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Call PreviewData()
    End Sub
#End Region

#Region "[ Бутони за записите ]"
    ' Затворен диалог само се скрива: освобождаваме го, за да не пази въведеното (и паролите) до следващия път.
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        FormNew.ShowDialog()
        FormNew.Dispose()
    End Sub

    ' Без записи няма какво да се запази или изтрие.
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If ComboBox1.SelectedIndex = -1 Then Exit Sub
        ActionSave = "update"
        ItemSave = ComboBox1.SelectedIndex
        Call SaveDataPass()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If ComboBox1.SelectedIndex = -1 Then Exit Sub
        FormConfirmD.ShowDialog()
        FormConfirmD.Dispose()
    End Sub

    Private Sub btnSort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSort.Click
        FormSort.ShowDialog()
        ' Новият ред се записва, за да остане и след ново влизане.
        Call SaveDataPass()
    End Sub

    Private Sub btnPassChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPassChange.Click
        FormPassChange.ShowDialog()
        FormPassChange.Dispose()
    End Sub
#End Region

#Region "[ Винаги отгоре ]"
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        OnTop = CheckBox1.Checked
        Me.TopMost = OnTop
    End Sub
#End Region

End Class
