''' <summary>
''' A main window that keeps two list boxes in step by index: ListBox1 holds the link text that is
''' copied or opened, and ListBox2 holds a matching entry shown in TextBox1. Buttons and menu items
''' call shared routines (DeleteLink, Go, SaveLinks) or open the FormAdd, FormSearch and FormExport
''' dialogs. A shared Action string is set before each dialog or move, so FormAdd can tell adding
''' from editing and the selection handler can tell a move from a user pick. Every reorder is saved
''' straight away through SaveLinks.
''' </summary>
Public Class Form1

    Private Sub btnAddLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddLink.Click
        Action = "Add"
        FormAdd.ShowDialog()
    End Sub


    ''' <summary>
    ''' The folder is created first, so it already exists when FirstStart, DataRead and ShowInfo run
    ''' in that order.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Computer.FileSystem.DirectoryExists("C:\FavouritesLinks") Then
        Else
            MkDir("C:\FavouritesLinks")
        End If
        FirstStart()
        DataRead()
        ShowInfo()
    End Sub


    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteLink()
    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        On Error Resume Next
        Action = "Move"
        If ListBox1.SelectedIndex > 0 Then
            ' The insert pushes the original two rows below SI; Mono's ListBox keeps SelectedIndex
            ' where it was, so the original is removed by its position.
            Dim SI As Integer = ListBox1.SelectedIndex - 1
            ' Example: selected index 2 gives SI = 1. After the insert the list is 0, copy, 1, 2,
            ' 3, so RemoveAt(3) drops the original and the copy ends up at 1.
            ListBox1.Items.Insert(SI, ListBox1.SelectedItem)
            ListBox1.Items.RemoveAt(SI + 2)
            ' Action is "Move" here, so the SelectedIndexChanged handler leaves ListBox2's
            ' selection alone. Otherwise ListBox2.SelectedItem on the next line would already
            ' point at the new slot and the wrong entry would be copied.
            ListBox1.SelectedIndex = SI
            ListBox2.Items.Insert(SI, ListBox2.SelectedItem)
            ListBox2.Items.RemoveAt(SI + 2)
            ListBox2.SelectedIndex = SI
            ' The new order is saved at once, so every move is written before the next one.
            SaveLinks()
        End If
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        On Error Resume Next
        Action = "Move"
        If ListBox1.SelectedIndex < ListBox1.Items.Count - 1 Then
            ' Example: with 4 items and index 1 selected, SI = 3. The insert gives 0, 1, 2, copy,
            ' 3, removing the original at 1 leaves the copy at 2 (SI - 1), and the remove shifts
            ' everything after it up by one.
            Dim SI As Integer = ListBox1.SelectedIndex + 2
            ListBox1.Items.Insert(SI, ListBox1.SelectedItem)
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
            ListBox1.SelectedIndex = SI - 1
            ListBox2.Items.Insert(SI, ListBox2.SelectedItem)
            ListBox2.Items.RemoveAt(ListBox2.SelectedIndex)
            ListBox2.SelectedIndex = SI - 1
            SaveLinks()
        End If
    End Sub

    Private Sub ListBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.Click
        ' Resets Action after a move, so the SelectedIndexChanged handler resumes syncing the two
        ' lists.
        Action = "n/a"
        ListBox2.SelectedIndex = ListBox1.SelectedIndex
        TextBox1.Text = ListBox2.Text
    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        FormSearch.ShowDialog()
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        Go()
    End Sub


    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If Action <> "Move" Then
            ListBox2.SelectedIndex = ListBox1.SelectedIndex
            TextBox1.Text = ListBox2.Text
        End If
    End Sub


    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
        Go()
    End Sub

    Private Sub btnCopyLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyLink.Click
        ' The text is copied only when a link is selected, because Clipboard.SetText rejects an
        ' empty string.
        If ListBox1.Text <> "" Then
            Clipboard.SetText(ListBox1.Text)
        End If
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Editing is refused when nothing is selected and for one fixed built-in entry. Action
        ' tells FormAdd to load the selected link rather than start a blank one.
        If ListBox1.Text <> "www.links-author.example" And ListBox1.Text <> "" Then
            Action = "Edit"
            FormAdd.ShowDialog()
        End If
    End Sub


    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        FormExport.ShowDialog()
    End Sub

    Private Sub MnuAddLinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAddLinkToolStripMenuItem.Click
        Action = "Add"
        FormAdd.ShowDialog()
    End Sub

    ''' <summary>
    ''' Has the same guard as Button2 so the menu cannot edit the fixed entry either.
    ''' </summary>
    Private Sub MnuEditLinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuEditLinkToolStripMenuItem.Click
        If ListBox1.Text <> "www.links-author.example" And ListBox1.Text <> "" Then
            Action = "Edit"
            FormAdd.ShowDialog()
        End If
    End Sub

    Private Sub MnuDeleteLinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDeleteLinkToolStripMenuItem.Click
        DeleteLink()
    End Sub

    Private Sub MnuCopyLinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuCopyLinkToolStripMenuItem.Click
        If ListBox1.Text <> "" Then
            Clipboard.SetText(ListBox1.Text)
        End If
    End Sub

    Private Sub MnuSearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSearchToolStripMenuItem.Click
        FormSearch.ShowDialog()
    End Sub

    Private Sub MnuExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuExportToolStripMenuItem.Click
        FormExport.ShowDialog()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        MsgBox("Иван Иванов - author@mail.example" & vbNewLine & "www.links-author.example", MsgBoxStyle.Information, "Линкове")
    End Sub

    ''' <summary>
    ''' Shows the same message box as the About button.
    ''' </summary>
    Private Sub MnuAboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAboutToolStripMenuItem.Click
        MsgBox("Иван Иванов - author@mail.example" & vbNewLine & "www.links-author.example", MsgBoxStyle.Information, "Линкове")
    End Sub
End Class
