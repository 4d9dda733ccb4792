''' <summary>
''' Asks for the account password before deleting: a match with GetPassOpen runs Deletesave and
''' closes, a mismatch shows an error and keeps the form open. While open, it holds the topmost flag
''' in place of FormData when OnTop is set.
''' </summary>
Public Class FormConfirmD

    Private Sub FormConfirmD_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Gives topmost back to FormData after Load cleared it; this runs on every close,
        ' including after Deletesave.
        If OnTop = True Then
            FormData.TopMost = True
        End If
    End Sub

    Private Sub FormConfirmD_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TextBox1.PasswordChar = "*"c
        If OnTop = True Then
            FormData.TopMost = False
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If TextBox1.Text = GetPassOpen Then
            Deletesave()
            Me.Close()
        Else
            MsgBox("Въвели сте неправилна текуща парола на акаунт!", MsgBoxStyle.Critical, "Сейф за Пароли")
        End If
    End Sub
End Class
