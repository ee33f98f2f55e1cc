Public Class FormAdd

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Action = "Add" Then
            AddToList()
        ElseIf Action = "Edit" Then
            EditLink()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub FormAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each opening shows empty boxes for a new link, or the selected link and its description.
        If Action = "Edit" Then
            TextBox1.Text = Form1.ListBox1.Text
            TextBox2.Text = Form1.ListBox2.Text
        Else
            TextBox1.Text = ""
            TextBox2.Text = ""
        End If
    End Sub
End Class
