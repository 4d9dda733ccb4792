Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Серийният номер на това копие, по който се иска активационен код.
        Call GetSerial()
        TextBox1.Text = cpu_sum
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call Stat()
    End Sub
End Class
