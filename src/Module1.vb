' Keeps a list of links and their descriptions in two ListBoxes on Form1, saves them to a fixed
' data file, and exports them as an HTML page. Every add, edit and delete rewrites the whole file
' through SaveLinks, while DataRead rebuilds both lists from the file text held in txtOpen. The
' lists stay index-aligned: row i of ListBox2 describes row i of ListBox1. Module-level strings
' carry state between calls, with SearchCount as the cursor for both searches and dateget,
' ExportData, PutFileName and the colours feeding Export.
Imports System.IO

Module Module1
    Public SetList As String
    Public Description, SaveData, elements, SearchLink As String
    ''' <summary>
    ''' Index where the next search starts. Search1 moves it forward and Search2 moves it back.
    ''' </summary>
    Public SearchCount As Double

    Public CheckUrl, Action, PutFileName, dateget, ExportData, Color1, Color2 As String
    ''' <summary>
    ''' A single double-quote character, used to quote HTML attribute values.
    ''' </summary>
    Public qu As String = """"

    Function FirstStart() As Integer 'Проверка при първо стартиране
        ' When the data file is missing, one default entry is seeded, and saving it creates the
        ' file.
        If File.Exists("C:\FavouritesLinks\Links.dat") = False Then
            Form1.ListBox1.Items.Add("www.links-author.example")
            Form1.ListBox2.Items.Add("На моя уеб-сайт ще откриете още полезни програми!")
            SaveLinks()
        End If
    End Function

    Function SaveLinks() As Integer 'Save links
        ' The line count is stored as the count minus one, so three links write "2" and an empty
        ' list writes "-1".
        SaveData = "" : SetList = "" : Description = ""
        'Create list with elements
        elements = Form1.ListBox1.Items.Count - 1

        'Вземаме елементите от ListBox1
        For i = 0 To Form1.ListBox1.Items.Count - 1
            SetList &= Form1.ListBox1.Items(i) & vbCrLf
        Next

        'Вземаме елементите от ListBox2
        For i = 0 To Form1.ListBox2.Items.Count - 1
            Description &= Form1.ListBox2.Items(i) & vbCrLf
        Next

        SaveData = elements & vbCrLf
        SaveData &= SetList
        SaveData &= Description

        ' StreamWriter does not create the C:\FavouritesLinks folder, so that folder must already
        ' exist.
        Dim outFile As New StreamWriter("C:\FavouritesLinks\Links.dat") 'path

        outFile.WriteLine(SaveData)

        outFile.Close() 'close
        Action = "n/a"
        ShowInfo()
    End Function

    ''' <summary>
    ''' Loads the raw file into txtOpen so DataRead can split it with Lines.
    ''' </summary>
    Function Opendata() As Integer 'Отваряне на файла
        If File.Exists("C:\FavouritesLinks\Links.dat") Then
            Dim fileReader As New StreamReader("C:\FavouritesLinks\Links.dat")
            Form1.txtOpen.Text = fileReader.ReadToEnd
            fileReader.Close()
            Form1.txtOpen.Select(0, 0)
        End If
    End Function

    Function DataRead() As Integer
        ' Errors such as reading past the last line are skipped, so a short file leaves partly
        ' filled lists instead of raising.
        On Error Resume Next
        Opendata()
        Form1.ListBox1.Items.Clear()
        Form1.ListBox2.Items.Clear()
        elements = "" : elements = Form1.txtOpen.Lines(0)
        'Capture records from ListBox1(Links)
        For i As Integer = 0 To elements
            Form1.ListBox1.Items.Add(Form1.txtOpen.Lines(1 + i))
        Next
        'Capture records from ListBox2(Descriptions)
        For i As Integer = 0 To elements
            Form1.ListBox2.Items.Add(Form1.txtOpen.Lines(1 + elements + 1 + i))
        Next
    End Function

    Function AddToList() As Integer
        On Error Resume Next
        FormAdd.TextBox1.SelectionStart = 0
        FormAdd.TextBox1.SelectionLength = 7

        If FormAdd.TextBox1.SelectedText = "http://" Or FormAdd.TextBox1.SelectedText = "https:/" Then
            Form1.ListBox1.Items.Add(FormAdd.TextBox1.Text)
        Else
            FormAdd.TextBox1.SelectionStart = 0
            FormAdd.TextBox1.SelectionLength = 4
            If FormAdd.TextBox1.SelectedText <> "www." Then
                Form1.ListBox1.Items.Add("http://" & FormAdd.TextBox1.Text)
            Else
                Form1.ListBox1.Items.Add(FormAdd.TextBox1.Text)
            End If
        End If
        If FormAdd.TextBox2.Text = "" Then
            ' A placeholder description keeps ListBox2 one row per link.
            Form1.ListBox2.Items.Add("Няма добавено описание")
        Else
            Form1.ListBox2.Items.Add(FormAdd.TextBox2.Text)
        End If
        SaveLinks()
        FormAdd.Close()
    End Function

    Function EditLink() As Integer 'Edit selected link
        ' Each list is written at its own SelectedIndex, so the pair stays aligned only if both
        ' selections point at the same row.
        Form1.ListBox1.Items(Form1.ListBox1.SelectedIndex) = FormAdd.TextBox1.Text
        If FormAdd.TextBox2.Text = "" Then
            Form1.ListBox2.Items(Form1.ListBox2.SelectedIndex) = "Няма добавено описание"
        Else
            Form1.ListBox2.Items(Form1.ListBox2.SelectedIndex) = FormAdd.TextBox2.Text
        End If
        SaveLinks()
        FormAdd.Close()
    End Function

    Function DeleteLink() As Integer 'Delete link
        On Error Resume Next
        Dim SetNumber As Integer
        ' The seeded default entry and an empty selection cannot be deleted.
        If Form1.ListBox1.Text <> ("www.links-author.example") And Form1.ListBox1.Text <> "" Then
            Select Case MsgBox("Да се изтрие ли линк: " & Form1.ListBox1.Text & " ?", vbYesNo, "Линкове")
                Case vbYes
                    SetNumber = Form1.ListBox1.SelectedIndex
                    Form1.ListBox1.Items.RemoveAt(SetNumber)
                    ' The same index is removed from both lists to keep links and descriptions
                    ' paired.
                    Form1.ListBox2.Items.RemoveAt(SetNumber)
                    Form1.TextBox1.Text = ""
                    SaveLinks()
                Case vbNo
            End Select
        End If
    End Function

    Function Search1() As Integer 'Търсене на линкове
        On Error Resume Next
        SearchLink = FormSearch.txtSearch.Text
        ' The search resumes from the shared cursor. Every entry it checks moves the cursor on
        ' one, so after a match at index 1 the next click starts at index 2.
        For i As Double = SearchCount To Form1.ListBox1.Items.Count - 1
            Dim find As String = Form1.ListBox1.Items(i)
            SearchCount += 1
            ' InStr returns the 1-based match position or 0, and any nonzero result counts as
            ' True. The comparison ignores case by lowering both strings.
            If InStr(find.ToLower, SearchLink.ToLower) Then
                Form1.ListBox1.SelectedIndex = i
                Exit For
            End If
        Next
        ' A match on the last entry also brings the cursor to the count, so the message shows and
        ' the next search wraps to the top.
        If SearchCount = Form1.ListBox1.Items.Count Then
            MsgBox("Няма повече резултати!", MsgBoxStyle.Information, "Линкове")
        End If
        If SearchCount = Form1.ListBox1.Items.Count Then SearchCount = 0

    End Function

    Function Search2() As Integer 'Намери обратно
        SearchLink = FormSearch.txtSearch.Text
        ' Walks backwards from the cursor, decrementing it for each entry checked. The message
        ' appears when a match leaves the cursor at 0.
        For i As Double = SearchCount To 0 Step -1
            Dim find As String = Form1.ListBox1.Items(i)
            SearchCount -= 1
            If InStr(find.ToLower, SearchLink.ToLower) Then
                Form1.ListBox1.SelectedIndex = i
                If SearchCount = 0 Then
                    MsgBox("Начало на списъка. Няма повече резултати!", MsgBoxStyle.Information, "Линкове")
                End If
                Exit For
            End If
        Next
    End Function

    Function Go() As Integer 'Отваряне на линк
        On Error Resume Next
        ' Hands the selected link to the system's default handler. Failures are skipped by On
        ' Error Resume Next.
        Process.Start(Form1.ListBox1.Text)
    End Function

    Function GetLinks() As Integer
        On Error Resume Next
        'Изкарване на линкове за експорт
        ExportData = ""
        ' Only indices 0 to 5 are exported. Errors from indices past the end of the list are
        ' skipped by On Error Resume Next.
        For i = 0 To 5
            ' txtOpen is overwritten here as scratch space so its selection can be used to test
            ' the entry's prefix.
            Form1.txtOpen.Text = "" : Form1.txtOpen.Text = Form1.ListBox1.Items(i)

            Form1.txtOpen.SelectionStart = 0 : Form1.txtOpen.SelectionLength = 7

            If Form1.txtOpen.SelectedText = "http://" Or Form1.txtOpen.SelectedText = "https:/" Then
                ExportData &= i + 1 & ". " & "<a href=" & qu & Form1.ListBox1.Items(i) & qu & " " & "target=" & qu & "_blank" & qu & ">" & Form1.ListBox1.Items(i) & "</a>" & "<br>" & vbCrLf
            Else
                Form1.txtOpen.SelectionStart = 0 : Form1.txtOpen.SelectionLength = 3
                If Form1.txtOpen.SelectedText = "www" Then
                    ExportData &= i + 1 & ". " & "<a href=" & qu & "http://" & Form1.ListBox1.Items(i) & qu & " " & "target=" & qu & "_blank" & qu & ">" & Form1.ListBox1.Items(i) & "</a>" & "<br>" & vbCrLf
                End If
            End If

            ExportData &= "<i>" & Form1.ListBox2.Items(i) & "</i>" & "<br>" & vbCrLf
        Next
    End Function

    Function Export() As Integer 'Експорт на линкове
        ' dateget must be set before it is used in the page title and the file name.
        DateTimeSet()
        GetLinks()
        Dim bodyhtml As String
        Dim FontSize As String : FontSize = FormExport.ComboBox1.Text
        Dim CharSet As String : CharSet = FormExport.ComboBox4.Text
        'Header HTML file
        bodyhtml = "<html>" & vbCrLf
        bodyhtml &= "<!-- Favourites Links -->" & vbCrLf
        bodyhtml &= "<head>" & vbCrLf
        bodyhtml &= "<meta http-equiv=" & qu & "Content-Type" & qu & " " & "content=" & qu & "text/html;charset=" & CharSet & qu & ">" & vbCrLf
        bodyhtml &= "<title>" & PutFileName & "--" & dateget & "</title>" & vbCrLf
        bodyhtml &= "</head>" & vbCrLf
        ' Color1 sets the background, and Color2 sets both link colours and the text colour.
        bodyhtml &= "<body bgcolor=""" & Color1 & """link=""" & Color2 & """vlink=""" & Color2 & """>" & vbCrLf
        'Body HTML file
        bodyhtml &= "<body>" & vbCrLf
        bodyhtml &= "<font size=""" & FontSize & """color=""" & Color2 & """ font face=""Arial"">" & vbCrLf
        bodyhtml &= ExportData & "<br>" & vbCrLf
        bodyhtml &= "<a href=" & qu & "http://www.links-author.example/flinks.html" & qu & " " & "target=" & qu & "_blank" & qu & ">" & "Пълната ЕКСПОРТ-функция е налична, само след закупуване на програмата!" & "</a>" & "<br>" & vbCrLf
        bodyhtml &= "</font>" & vbCrLf
        bodyhtml &= "</body>" & vbCrLf
        bodyhtml &= "</html>"

        ' The file is named <PutFileName>-<dateget>.html inside C:\FavouritesLinks.
        Dim outFile As New StreamWriter("C:\FavouritesLinks\" & PutFileName & "-" & dateget & ".html") 'path

        outFile.WriteLine(bodyhtml)
        outFile.Close() 'close
        MsgBox("Файла е записан в C:\FavouritesLinks  !" & vbCrLf & vbCrLf & "Пълната ЕКСПОРТ-функция е налична, само след закупуване на програмата!", MsgBoxStyle.Information, "Линкове")
        FormExport.Close()
        'Стартиране на файла
        If FormExport.CheckBox1.Checked = True Then
            If File.Exists("C:\FavouritesLinks\" & PutFileName & "-" & dateget & ".html") Then
                Process.Start("C:\FavouritesLinks\" & PutFileName & "-" & dateget & ".html")
            End If
        End If

    End Function

    Function DateTimeSet() As Integer
        ' DateString gives MM-dd-yyyy. Characters 3–4, 0–1 and 6–9 reorder it into dd-MM-yyyy.
        dateget = DateString(3) & DateString(4) & "-" & DateString(0) & DateString(1) & "-" & DateString(6) & DateString(7) & DateString(8) & DateString(9)
    End Function

    Function ShowInfo() As Integer 'Show struct info
        ' The status bar shows the number of links, which is refreshed after each save.
        Form1.ToolStripStatusLabel2.Text = Form1.ListBox1.Items.Count
    End Function

End Module
