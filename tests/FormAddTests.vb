''' <summary>
''' Drives FormAdd through Form1's buttons. Fill arms an answer for the modal dialog, clicks the
''' opener, and reports what the boxes held when the dialog opened. Both the Add path and the Edit
''' path are then checked in the lists, the data file and the status count. Each test starts from
''' the links that StartForm1 wrote.
''' </summary>
Public Class FormAddTests
    Inherits UiTest

    ''' <summary>Opens FormAdd with opener, types link and description, saves; returns what the boxes held when it opened.</summary>
    Private Function Fill(opener As Button, link As String, description As String) As String()
        ' Stays Nothing when no FormAdd ever shows, which the Edit test relies on to prove that no
        ' dialog opened.
        Dim shown As String() = Nothing
        ' This is registered before the click because the opener shows the dialog modally and
        ' blocks until the answer presses Button1.
        Answer(Function(f) TypeOf f Is FormAdd,
               Sub(f)
                   Dim dialog = CType(f, FormAdd)
                   shown = {dialog.TextBox1.Text, dialog.TextBox2.Text}
                   dialog.TextBox1.Text = link
                   dialog.TextBox2.Text = description
                   dialog.Button1.PerformClick()
               End Sub)
        opener.PerformClick()
        Return shown
    End Function

    <Fact>
    Sub AddKeepsKnownPrefixesAndGivesOthersHttp()
        Dim f = StartForm1("www.links-author.example", "Author")
        Assert.Equal({"", ""}, Fill(f.btnAddLink, "http://h.example", "Сайт"))
        Fill(f.btnAddLink, "https://s.example", "")
        Fill(f.btnAddLink, "www.w.example", "W")
        Assert.Equal({"", ""}, Fill(f.btnAddLink, "example.org", "E"))
        Dim links = {"www.links-author.example", "http://h.example", "https://s.example", "www.w.example", "http://example.org"}
        Dim descriptions = {"Author", "Сайт", "Няма добавено описание", "W", "E"}
        Assert.Equal(links, Lines(f.ListBox1))
        Assert.Equal(descriptions, Lines(f.ListBox2))
        ' The data file holds the last index (count minus one), then every link, then every
        ' description, then an empty line; five links give "4".
        Assert.Equal({"4"}.Concat(links).Concat(descriptions).Concat({""}), File.ReadAllLines(DataFile))
        Assert.Equal("5", f.ToolStripStatusLabel2.Text)
    End Sub

    <Fact>
    Sub EditReplacesTheSelectedRow()
        Dim f = StartForm1("www.links-author.example", "Author", "http://a.example", "About a", "http://b.example", "About b")
        ' Pick also raises Click, which matters here because the Edit dialog reads the selected
        ' text of both lists, not just ListBox1.
        Pick(f, 1)
        Assert.Equal({"http://a.example", "About a"}, Fill(f.Button2, "http://c.example", "Про c"))
        Pick(f, 2)
        Assert.Equal({"http://b.example", "About b"}, Fill(f.Button2, "www.d.example", ""))
        Dim links = {"www.links-author.example", "http://c.example", "www.d.example"}
        Dim descriptions = {"Author", "Про c", "Няма добавено описание"}
        Assert.Equal(links, Lines(f.ListBox1))
        Assert.Equal(descriptions, Lines(f.ListBox2))
        Assert.Equal({"2"}.Concat(links).Concat(descriptions).Concat({""}), File.ReadAllLines(DataFile))

        ' The author's link and an empty selection open no dialog.
        For Each index In {0, -1}
            Pick(f, index)
            Assert.Null(Fill(f.Button2, "http://x.example", "x"))
        Next
        Assert.Equal(links, Lines(f.ListBox1))
    End Sub
End Class
