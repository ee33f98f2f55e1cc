''' <summary>
''' Starts the program's main window as the program does, through My.Forms, in a working folder of
''' the test's own (under Mono the data folder C:\FavouritesLinks lands in the working folder), and
''' answers the modal boxes that its buttons open.
''' </summary>
Friend Module Ui
    Public Const DataFile As String = "C:\FavouritesLinks\Links.dat"
    Friend ReadOnly Timers As New List(Of Timer)

    ''' <summary>Starts a new Form1; pairs of link and description are written to Links.dat first.</summary>
    Function StartForm1(ParamArray linksAndDescriptions() As String) As Form1
        Directory.SetCurrentDirectory(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName)
        If linksAndDescriptions.Length > 0 Then
            Dim n = linksAndDescriptions.Length \ 2
            Directory.CreateDirectory("C:\FavouritesLinks")
            File.WriteAllLines(DataFile, {(n - 1).ToString()}.Concat(linksAndDescriptions.Where(Function(x, i) i Mod 2 = 0)).Concat(linksAndDescriptions.Where(Function(x, i) i Mod 2 = 1)))
        End If
        My.Forms.Form1.Show()
        Return My.Forms.Form1
    End Function

    ''' <summary>Once a form that isBox accepts shows, runs answer on it, as a user would.</summary>
    Sub Answer(isBox As Func(Of Form, Boolean), answer As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        Timers.Add(t)
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Visible AndAlso isBox(f) Then
                                       t.Stop()
                                       answer(f)
                                       Return
                                   End If
                               Next
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Answers the next message box (under Mono, a form of its own) with the button that reads
    ''' button ("OK", "Yes" or "No"); seen gets its text, read from Mono's field msgbox_text.
    ''' </summary>
    Sub AnswerMsgBox(button As String, Optional seen As List(Of String) = Nothing)
        Answer(Function(f) f.GetType().Name = "MessageBoxForm",
               Sub(f)
                   seen?.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
               End Sub)
    End Sub

    ''' <summary>Selects row index of ListBox1 as a mouse click does: the selection changes, then Click.</summary>
    Sub Pick(f As Form1, index As Integer)
        f.ListBox1.SelectedIndex = index
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.ListBox1, {EventArgs.Empty})
    End Sub

    Function Lines(list As ListBox) As String()
        Return list.Items.Cast(Of String)().ToArray()
    End Function
End Module

''' <summary>Closes the forms and stops the answers of each test, on the thread that made them.</summary>
Public MustInherit Class UiTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each t In Timers : t.Dispose() : Next
        Timers.Clear()
        My.Forms.Form1 = Nothing : My.Forms.FormAdd = Nothing : My.Forms.FormSearch = Nothing : My.Forms.FormExport = Nothing
    End Sub
End Class
