''' <summary>
''' Copies the file name and two colour choices into shared values, then runs Export; Button2 only
''' closes the dialog.
''' </summary>
Public Class FormExport

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        PutFileName = TextBox1.Text
        Color1 = ComboBox2.Text
        Color2 = ComboBox3.Text
        Export()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
