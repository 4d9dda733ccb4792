''' <summary>
''' Saving stores the typed record through SaveDataPassNew, then closes this dialog.
''' </summary>
Public Class FormNew

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Call SaveDataPassNew()
        Me.Close()
    End Sub
End Class
