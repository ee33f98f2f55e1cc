''' <summary>
''' Tests Form1's search dialog and its up and down buttons. Search matches without regard to case
''' and walks through the matching rows, saying when no more follow. Moves swap a row with its
''' neighbour in both lists and save the file.
''' </summary>
Public Class SearchAndMoveTests
    Inherits UiTest

    <Fact>
    Sub SearchSelectsEachMatchThenStartsOver()
        Dim f = StartForm1("www.links-author.example", "Author", "http://Alpha.example", "1", "http://beta.example", "2",
                           "http://x.ALPHA.example", "3", "http://gamma.example", "4")
        Dim seen As New List(Of String)
        Dim steps As New List(Of String)
        Answer(Function(box) TypeOf box Is FormSearch,
               Sub(box)
                   Dim dialog = CType(box, FormSearch)
                   steps.Add("enabled " & dialog.Button1.Enabled)
                   dialog.txtSearch.Text = "alpha"
                   steps.Add("enabled " & dialog.Button1.Enabled)
                   AnswerMsgBox("OK", seen)
                   ' With matches at rows 1 and 3, the clicks go to 1, then 3, then show the
                   ' no-more box while staying on 3, then start again at 1. The answer armed above
                   ' covers only that single box.
                   For i = 1 To 4
                       dialog.Button1.PerformClick()
                       steps.Add(f.ListBox1.SelectedIndex & " " & seen.Count)
                   Next
                   dialog.Button1.PerformClick()
                   AnswerMsgBox("OK", seen)
                   ' Called directly, two Search2 calls end on row 1 after one more box, the one
                   ' that mentions the start of the list.
                   Search2() : Search2()
                   steps.Add("back " & f.ListBox1.SelectedIndex & " " & seen.Count)
                   dialog.Button2.PerformClick()
                   ' The expected steps hold no "still open", so Button2 must close the dialog.
                   If dialog.Visible Then steps.Add("still open") : dialog.Close()
               End Sub)
        f.btnSearch.PerformClick()
        Assert.Equal({"enabled False", "enabled True", "1 0", "3 0", "3 1", "1 1", "back 1 2"}, steps)
        Assert.Equal({"Няма повече резултати!", "Начало на списъка. Няма повече резултати!"}, seen)
    End Sub

    <Fact>
    Sub MoveUpAndDownCarriesTheDescriptionAndSaves()
        Dim f = StartForm1("www.links-author.example", "Author", "http://a.example", "A", "http://b.example", "B", "http://c.example", "C")
        Pick(f, 2)
        ' Moving row 2 up swaps it with row 1 in both lists, keeping each description beside its
        ' link.
        f.btnUp.PerformClick()
        Assert.Equal({"www.links-author.example", "http://b.example", "http://a.example", "http://c.example"}, Lines(f.ListBox1))
        Assert.Equal({"Author", "B", "A", "C"}, Lines(f.ListBox2))
        Pick(f, 2)
        f.btnDown.PerformClick()
        Dim links = {"www.links-author.example", "http://b.example", "http://c.example", "http://a.example"}
        Dim descriptions = {"Author", "B", "C", "A"}
        Assert.Equal({"3"}.Concat(links).Concat(descriptions).Concat({""}), File.ReadAllLines(DataFile))

        ' The top row doesn't go up and the bottom row doesn't go down.
        Pick(f, 0)
        f.btnUp.PerformClick()
        Pick(f, 3)
        f.btnDown.PerformClick()
        Assert.Equal(links, Lines(f.ListBox1))
        Assert.Equal(descriptions, Lines(f.ListBox2))
    End Sub
End Class
