''' <summary>
''' Dialog for the forward link search: the find button calls Search1 with the typed text and is
''' enabled only while the text box is non-empty.
''' </summary>
Public Class FormSearch

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Search1()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub FormSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Resetting the shared cursor makes each opening of the dialog search from the top of the
        ' list.
        SearchCount = 0
        If txtSearch.Text = "" Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        If txtSearch.Text = "" Then
            Button1.Enabled = False
        Else
            Button1.Enabled = True
        End If
    End Sub
End Class
