' The program's jobs, through its own forms: the default instances of My.Forms, buttons clicked with
' PerformClick. Each test runs on a thread of its own, so it gets new default forms (My.Forms keeps
' one set a thread), in a new working directory whose folder "C:" MONO_IOMAP=all reads for C:\.
Public Class BookListTests
    ''' <summary>
    ''' The seven field files each book folder holds, in the order that the list columns and the
    ''' detail boxes follow after the title; Book and Shown rely on this order.
    ''' </summary>
    Private Shared ReadOnly Fields() As String = {"nevisande", "nasher", "sal", "tirazh", "mozo", "jeld", "kholase"}

    ' Writes list.txt and each book's folder with its seven field files, then runs the job.
    Private Shared Sub Run(ByVal list As String, ByVal books() As String, ByVal job As Action)
        ' A random folder under the temp directory keeps each test's files apart, and its "C:"
        ' subfolder stands in for the drive root.
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(folder, "C:", "namebook"))
        File.WriteAllText(Path.Combine(folder, "C:", "namebook", "list.txt"), list)
        For Each title In books
            Dim book = Path.Combine(folder, "C:", "listbooks", title)
            Directory.CreateDirectory(book)
            For Each field In Fields
                File.WriteAllText(Path.Combine(book, field & ".txt"), field & " " & title)
            Next
        Next
        ' This is set before the thread starts so that every C:\ path the forms use resolves into
        ' this test's folder.
        Environment.CurrentDirectory = folder
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Try
                    job()
                Catch e As Exception
                    ' The exception is kept rather than left to escape, because an exception on
                    ' this thread would not reach the test runner.
                    failure = e
                Finally
                    ' ToList copies the open forms first, since disposing one removes it from
                    ' Application.OpenForms while the loop runs.
                    For Each form In Application.OpenForms.Cast(Of Form)().ToList()
                        form.Dispose()
                    Next
                End Try
            End Sub)
        ' Windows Forms and the clipboard need a single-threaded apartment.
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        ' The exception is rethrown on the test's thread with its original stack trace, so a
        ' failed assertion is reported as the test's own.
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Clicks, closes the message box that the click shows and returns its text (Nothing without one).
    Private Shared Function Message(ByVal click As Action) As String
        Dim text As String = Nothing
        ' The timer polls every 100 ms, and its Tick fires while click is still blocked, because
        ' the modal message box runs its own message loop on this thread.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                If box IsNot Nothing Then
                    ' The timer is stopped first so that a later tick cannot find the same box
                    ' again while it closes.
                    timer.Stop()
                    ' The box's text is read from a non-public field by reflection.
                    text = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                    box.Close()
                End If
            End Sub
        timer.Start()
        ' This returns only after the box is closed, or at once if the click shows no box, in
        ' which case text stays Nothing.
        click()
        timer.Dispose()
        Return text
    End Function

    Private Shared Function Titles(ByVal list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text).ToArray()
    End Function

    ' A book's title and the texts that Run wrote in its field files, in column order, summary last.
    Private Shared Function Book(ByVal title As String) As String()
        ' For "B" this gives {"B", "nevisande B", "nasher B", …, "kholase B"}, which is eight
        ' entries.
        Return {title}.Concat(Fields.Select(Function(field) field & " " & title)).ToArray()
    End Function

    ' The eight fields that the details and delete forms show.
    Private Shared Function Shown(ByVal form As مدیریت_کتابخانه.اطلاعات_کتاب) As String()
        ' The texts of the eight boxes, title first, in the same order as Book.
        Return {form.TextBox1, form.TextBox2, form.TextBox3, form.TextBox4, form.TextBox5, form.TextBox6, form.TextBox7, form.TextBox8}.Select(Function(box) box.Text).ToArray()
    End Function

    <Fact>
    Public Sub StartOpensTheListAndClosingItShowsTheMainPageAgain()
        Run("A", {"A"},
            Sub()
                Dim main = App.Forms.صفحه_اصلی
                main.Show()
                main.Button1.PerformClick()
                Assert.True(App.Forms.لیست_کتابها.Visible)
                Assert.False(main.Visible)
                ' The list read list.txt when it was shown.
                Assert.Equal({"A"}, Titles(App.Forms.لیست_کتابها.books))
                App.Forms.لیست_کتابها.Close()
                Assert.True(main.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ListDropsBlankTitlesAndFillsTheColumnsInOrder()
        ' "A,,B" splits into A, a blank and B, and the blank gets no row.
        Run("A,,B", {"A", "B"},
            Sub()
                App.Forms.لیست_کتابها.Show()
                Dim books = App.Forms.لیست_کتابها.books
                Assert.Equal({"A", "B"}, Titles(books))
                ' Take(7) keeps the title and the first six fields, because the summary is not one
                ' of the columns.
                Assert.Equal(Book("B").Take(7),
                             books.Items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray())
            End Sub)
    End Sub

    <Fact>
    Public Sub RefreshReadsTheChangedListOnce()
        Run("A", {"A", "B"},
            Sub()
                Dim list = App.Forms.لیست_کتابها
                list.Show()
                ' The file is rewritten after the list has loaded, so only a refresh can show
                ' "B,A"; exactly two titles shows that the old row was not kept.
                File.WriteAllText(Path.Combine("C:", "namebook", "list.txt"), "B,A")
                list.Button2.PerformClick()
                Assert.Equal({"B", "A"}, Titles(list.books))
            End Sub)
    End Sub

    <Fact>
    Public Sub CopyPutsTheTitlesOnTheClipboardAndSaysSo()
        Run("A,B", {"A", "B"},
            Sub()
                Dim list = App.Forms.لیست_کتابها
                list.Show()
                ' ChrW(&H200C) is the zero-width non-joiner inside the Persian word.
                Assert.Equal("نام کتاب" & ChrW(&H200C) & "ها کپی شد", Message(AddressOf list.Button3.PerformClick))
                ' Each title is followed by a CRLF, the last one included.
                Assert.Equal("A" & vbCrLf & "B" & vbCrLf, Clipboard.GetText())
            End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickShowsTheDetailsAndClosingThemShowsTheList()
        Run("A,B", {"A", "B"},
            Sub()
                Dim list = App.Forms.لیست_کتابها
                list.Show()
                ' A missing field file leaves its box blank.
                File.Delete(Path.Combine("C:", "listbooks", "B", "nasher.txt"))
                Dim expected = Book("B")
                ' Index 2 is the nasher field, whose file was just deleted.
                expected(2) = ""
                list.books.Items(1).Focused = True
                ' Control.OnDoubleClick is protected, so it is invoked by reflection to raise the
                ' list's DoubleClick, and the focused row decides the book.
                GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list.books, {EventArgs.Empty})
                Dim details = App.Forms.اطلاعات_کتاب
                Assert.True(details.Visible)
                Assert.False(list.Visible)
                Assert.Equal(expected, Shown(details))
                details.Close()
                Assert.True(list.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteWithNoRowChosenAsksForOne()
        ' Under Mono the list focuses its first row as it gets the focus, so only an empty list has none.
        Run("", {},
            Sub()
                Dim list = App.Forms.لیست_کتابها
                list.Show()
                Assert.Equal("لطفا کتابی را انتخاب کنید", Message(AddressOf list.Button1.PerformClick))
                ' No delete form was opened.
                Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is مدیریت_کتابخانه.حذف_کتاب)
            End Sub)
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub DeleteRemovesTheFolderAndOnlyThatTitle(ByVal throughMenu As Boolean)
        ' "AB" contains "A", so the checks below show that only the exact title A is removed.
        Run("A,AB,B", {"A", "AB", "B"},
            Sub()
                Dim list = App.Forms.لیست_کتابها
                list.Show()
                list.books.Items(0).Focused = True
                ' The button and the menu item both open the delete form for the focused row.
                If throughMenu Then list.حذفکتابToolStripMenuItem.PerformClick() Else list.Button1.PerformClick()
                Dim delete = App.Forms.حذف_کتاب
                Assert.False(list.Visible)
                Assert.Equal(Book("A"), Shown(delete))
                delete.Button1.PerformClick()
                Assert.False(Directory.Exists(Path.Combine("C:", "listbooks", "A")))
                ' The blanked entry leaves a leading comma, which the refreshed list skips.
                Assert.Equal(",AB,B", File.ReadAllText(Path.Combine("C:", "namebook", "list.txt")))
                Assert.True(list.Visible)
                Assert.Equal({"AB", "B"}, Titles(list.books))
            End Sub)
    End Sub
End Class
