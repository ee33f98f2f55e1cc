''' <summary>
''' Checks the HTML page that Export writes from Form1's links, using the file name, size, colours
''' and charset picked in FormExport. Only the first six rows reach the page. The asserts match
''' exact text, so any change to Export's markup breaks them.
''' </summary>
Public Class FormExportTests
    Inherits UiTest

    <Fact>
    Sub ExportWritesTheFirstSixLinksWithTheChosenLook()
        Dim f = StartForm1("www.links-author.example", "Author", "http://a.example", "A", "www.b.example", "B", "plain.example", "Plain",
                           "https://c.example", "C", "http://d.example", "D", "http://e.example", "E", "www.f.example", "F")
        Dim seen As New List(Of String)
        Answer(Function(box) TypeOf box Is FormExport,
               Sub(box)
                   Dim dialog = CType(box, FormExport)
                   dialog.TextBox1.Text = "test"
                   dialog.ComboBox1.Text = "5"
                   dialog.ComboBox2.Text = "Black"
                   dialog.ComboBox3.Text = "Yellow"
                   dialog.ComboBox4.Text = "windows-1251"
                   ' Armed inside the dialog answer, just before OK, because the export ends with
                   ' a modal message box that must be dismissed.
                   AnswerMsgBox("OK", seen)
                   dialog.Button1.PerformClick()
               End Sub)
        f.btnExport.PerformClick()

        Assert.Single(seen)
        ' Button1_Click never closes the dialog itself, so this proves the export path closes it.
        Assert.Empty(Application.OpenForms.OfType(Of FormExport)())
        Dim today = Date.Today.ToString("dd-MM-yyyy")
        Dim html = File.ReadAllText("C:\FavouritesLinks\test-" & today & ".html")
        Dim anchor = Function(n As Integer, href As String, link As String) n & ". <a href=""" & href & """ target=""_blank"">" & link & "</a><br>" & vbCrLf
        Dim links = anchor(1, "http://www.links-author.example", "www.links-author.example") & "<i>Author</i><br>" & vbCrLf &
                    anchor(2, "http://a.example", "http://a.example") & "<i>A</i><br>" & vbCrLf &
                    anchor(3, "http://www.b.example", "www.b.example") & "<i>B</i><br>" & vbCrLf &
                    "<i>Plain</i><br>" & vbCrLf &
                    anchor(5, "https://c.example", "https://c.example") & "<i>C</i><br>" & vbCrLf &
                    anchor(6, "http://d.example", "http://d.example") & "<i>D</i><br>" & vbCrLf & "<br>" & vbCrLf
        Assert.Contains("<font size=""5""color=""Yellow"" font face=""Arial"">" & vbCrLf & links, html)
        Assert.Contains("<title>test--" & today & "</title>", html)
        Assert.Contains("charset=windows-1251", html)
        Assert.Contains("<body bgcolor=""Black""link=""Yellow""vlink=""Yellow"">", html)
        Assert.DoesNotContain("e.example", html)
    End Sub
End Class
