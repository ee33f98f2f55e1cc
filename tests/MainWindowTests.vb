''' <summary>
''' Covers Form1 on its own: seeding the author's link on a first start, reading Links.dat back,
''' selection, delete with confirmation, copy and the about box. Modal message boxes are answered by
''' timers armed before each click. Each test starts in a fresh working folder with a new default
''' Form1.
''' </summary>
Public Class MainWindowTests
    Inherits UiTest
    ''' <summary>
    ''' The description seeded with the author's link when no data file exists.
    ''' </summary>
    Const AuthorsDescription As String = "На моя уеб-сайт ще откриете още полезни програми!"

    <Fact>
    Sub FirstStartSeedsTheAuthorsLink()
        Dim f = StartForm1()
        Assert.True(Directory.Exists("C:\FavouritesLinks"))
        ' One link gives last index "0", then the link, its description and the trailing empty
        ' line.
        Assert.Equal({"0", "www.links-author.example", AuthorsDescription, ""}, File.ReadAllLines(DataFile))
        Assert.Equal({"www.links-author.example"}, Lines(f.ListBox1))
        Assert.Equal({AuthorsDescription}, Lines(f.ListBox2))
        Assert.Equal("1", f.ToolStripStatusLabel2.Text)
    End Sub

    <Fact>
    Sub ReopenReadsTheLinksBackInOrder()
        Dim f = StartForm1()
        f.ListBox1.Items.AddRange({"http://a.example", "www.б.example"})
        f.ListBox2.Items.AddRange({"Първи", "Second"})
        ' Items added straight to the list boxes reach the file only through SaveLinks.
        SaveLinks()
        f.Close()
        ' Closing the default instance lets My.Forms build a new Form1, which loads the file
        ' again, Cyrillic text included.
        My.Forms.Form1.Show()
        Assert.NotSame(f, My.Forms.Form1)
        Assert.Equal({"www.links-author.example", "http://a.example", "www.б.example"}, Lines(My.Forms.Form1.ListBox1))
        Assert.Equal({AuthorsDescription, "Първи", "Second"}, Lines(My.Forms.Form1.ListBox2))
        Assert.Equal("3", My.Forms.Form1.ToolStripStatusLabel2.Text)
    End Sub

    <Fact>
    Sub SelectingALinkShowsItsDescription()
        Dim f = StartForm1("www.links-author.example", "Author", "http://a.example", "About a", "http://b.example", "About b")
        ' Setting SelectedIndex without a click is enough to show the description.
        f.ListBox1.SelectedIndex = 1
        Assert.Equal("About a", f.TextBox1.Text)
        ' A move refused at the top leaves the lists unsynced until the next click.
        Pick(f, 0)
        f.btnUp.PerformClick()
        Pick(f, 2)
        Assert.Equal("About b", f.TextBox1.Text)
    End Sub

    <Fact>
    Sub DeleteAsksAndRemovesTheLinkWithItsDescription()
        Dim f = StartForm1("www.links-author.example", "Author", "http://a.example", "About a", "http://b.example", "About b")
        Dim seen As New List(Of String)
        Pick(f, 1)
        ' Answering No leaves all three rows, and the box text names the link being deleted.
        AnswerMsgBox("No", seen)
        f.btnDelete.PerformClick()
        Assert.Equal({"Да се изтрие ли линк: http://a.example ?"}, seen)
        Assert.Equal(3, f.ListBox1.Items.Count)

        AnswerMsgBox("Yes")
        f.btnDelete.PerformClick()
        Assert.Equal({"www.links-author.example", "http://b.example"}, Lines(f.ListBox1))
        Assert.Equal({"Author", "About b"}, Lines(f.ListBox2))
        ' Deleting saves at once: two links leave last index "1".
        Assert.Equal({"1", "www.links-author.example", "http://b.example", "Author", "About b", ""}, File.ReadAllLines(DataFile))
        Assert.Equal("2", f.ToolStripStatusLabel2.Text)

        ' The author's link and an empty selection open no box.
        seen.Clear()
        For Each index In {0, -1}
            Pick(f, index)
            AnswerMsgBox("Yes", seen)
            f.btnDelete.PerformClick()
        Next
        Assert.Empty(seen)
        Assert.Equal(2, f.ListBox1.Items.Count)
    End Sub

    <Fact>
    Sub CopyPutsTheSelectedLinkOnTheClipboard()
        Dim f = StartForm1("www.links-author.example", "Author", "http://a.example", "About a")
        ' A known value proves that copying with nothing selected leaves the clipboard alone.
        Clipboard.SetText("before")
        f.btnCopyLink.PerformClick()
        Assert.Equal("before", Clipboard.GetText())
        Pick(f, 1)
        f.btnCopyLink.PerformClick()
        Assert.Equal("http://a.example", Clipboard.GetText())
    End Sub

    <Fact>
    Sub AboutOpensTheAuthorsBox()
        Dim f = StartForm1()
        Dim seen As New List(Of String)
        AnswerMsgBox("OK", seen)
        f.btnAbout.PerformClick()
        ' The about box is a single message whose text is matched in full.
        Assert.Equal({"Иван Иванов - author@mail.example" & vbNewLine & "www.links-author.example"}, seen)
    End Sub
End Class
