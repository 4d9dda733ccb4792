Public Class FormPassChange

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' ChangeP проверява паролите, записва и затваря прозореца.
        Call ChangeP()
    End Sub
End Class
