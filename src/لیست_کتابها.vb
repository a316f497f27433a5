''' <summary>
''' A WinForms form that lists books from files on disk and opens other forms to show or remove one
''' book. On load, and again in refresh1, it splits the comma-separated names in list.txt into rows
''' of the books list. Each row is then filled with six columns read from text files in that book's
''' own folder. Double-clicking a row opens اطلاعات_کتاب, and the delete button or menu item opens
''' حذف_کتاب; both read the same files plus kholase.txt, and this form is hidden meanwhile. The
''' fields i, j and t are loop counters shared by Load and refresh1, and title carries the name
''' being parsed.
''' </summary>
Public Class لیست_کتابها
    Dim j, i, t As Int32
    Dim title, nm As String
    ''' <summary>
    ''' Closing this form shows the main form again.
    ''' </summary>
    Private Sub لیست_کتابها_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        صفحه_اصلی.Show()

    End Sub

    Private Sub books_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles books.DoubleClick
        If books.FocusedItem.Text <> "" Then
            اطلاعات_کتاب.Show()
            Dim temp As Object
            ' Every per-book path is the folder named exactly as the row text, so a name
            ' containing path characters changes which folder is read.
            temp = "C:\listbooks\" & books.FocusedItem.Text & "\"
            ' A field file that fails to read leaves its box blank.
            On Error Resume Next

            With اطلاعات_کتاب


                .TextBox1.Text = books.FocusedItem.Text
                .TextBox2.Text = My.Computer.FileSystem.ReadAllText(temp & "nevisande.txt")
                .TextBox3.Text = My.Computer.FileSystem.ReadAllText(temp & "nasher.txt")
                .TextBox4.Text = My.Computer.FileSystem.ReadAllText(temp & "sal.txt")
                .TextBox5.Text = My.Computer.FileSystem.ReadAllText(temp & "tirazh.txt")
                .TextBox6.Text = My.Computer.FileSystem.ReadAllText(temp & "mozo.txt")
                .TextBox7.Text = My.Computer.FileSystem.ReadAllText(temp & "jeld.txt")
                .TextBox8.Text = My.Computer.FileSystem.ReadAllText(temp & "kholase.txt")
            End With
            ' The list is hidden while the details form is open.
            Me.Hide()
        End If
    End Sub

    Private Sub books_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles books.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' The text is one name per line with a trailing line break, e.g. rows "A" and "B" give "A"
    ''' CRLF "B" CRLF. The clipboard is left untouched when the list is empty.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        nm = ""
        If books.Items.Count > 0 Then
            Dim i As Int32

            For i = 0 To books.Items.Count - 1
                nm = nm & books.Items(i).Text & vbCrLf
            Next

            Clipboard.SetText(nm)
            ' ChrW(&H200C) is the zero-width non-joiner, which keeps the Persian plural suffix
            ' apart from the word.
            MsgBox("نام کتاب" & ChrW(&H200C) & "ها کپی شد")
        End If
    End Sub

    Private Sub لیست_کتابها_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged


    End Sub

    Private Sub لیست_کتابها_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' If reading list.txt fails, the assignment is skipped and Label1 keeps whatever text it
        ' already had.
        On Error Resume Next
        Label1.Text = My.Computer.FileSystem.ReadAllText("C:\namebook\list.txt")
        Dim c, temp As Object
        If Label1.Text <> "" Then
            ' list.txt holds book names separated by commas. Every character except a comma goes
            ' into title, and each comma closes one name.
            For i = 1 To Len(Label1.Text)
                c = Mid(Label1.Text, i, 1)
                ' For example, "a,b,,c" yields "a", "b", an empty name and then "c". The empty row
                ' is removed by the final loop.
                If c <> "," And c <> "" Then
                    title = title + c
                Else
                    If c = "," Then
                        books.Items.Add(title)
                        title = ""
                    End If
                End If
            Next
            ' The last name needs no trailing comma, so whatever is left in title after the loop is
            ' added as well.
            If title <> "" Then
                books.Items.Add(title)
            End If

            ' Each book has its own folder named after its title, with one text file per field.
            ' Six blank columns are added first and each file fills its own: author, publisher, year,
            ' print run, subject, volume. A file that fails to read leaves only its column blank.
            For j = 0 To books.Items.Count - 1
                temp = "C:\listbooks\" & books.Items(j).Text & "\"
                ' Column 0 is the item text, so the six blank sub-items make indexes 1 to 6 valid
                ' before they are assigned.
                books.Items(j).SubItems.AddRange({"", "", "", "", "", ""})
                books.Items(j).SubItems(1).Text = My.Computer.FileSystem.ReadAllText(temp & "nevisande.txt")
                books.Items(j).SubItems(2).Text = My.Computer.FileSystem.ReadAllText(temp & "nasher.txt")
                books.Items(j).SubItems(3).Text = My.Computer.FileSystem.ReadAllText(temp & "sal.txt")
                books.Items(j).SubItems(4).Text = My.Computer.FileSystem.ReadAllText(temp & "tirazh.txt")
                books.Items(j).SubItems(5).Text = My.Computer.FileSystem.ReadAllText(temp & "mozo.txt")
                books.Items(j).SubItems(6).Text = My.Computer.FileSystem.ReadAllText(temp & "jeld.txt")
            Next
        End If

        ' The loop runs backwards so removing a row does not shift rows not yet checked.
        For t = books.Items.Count - 1 To 0 Step -1
            If books.Items(t).Text = "" Then
                books.Items(t).Remove()
            End If
        Next
    End Sub

    Private Sub حذفکتابToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles حذفکتابToolStripMenuItem.Click
        ' The menu item takes exactly the same path as the delete button.
        Button1_Click(sender, e)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Int32
        ' Count is read once at the start of the loop, and the first row is removed each pass,
        ' which empties the list.
        For i = 0 To books.Items.Count - 1
            books.Items(0).Remove()
        Next
        ' refresh1 adds every name again, so it depends on the list having been emptied first.
        ' Otherwise each name would appear twice.
        refresh1()
    End Sub
    Private Sub refresh1()
        On Error Resume Next
        ' title is a class field and keeps the leftover text of an earlier parse, so it is cleared
        ' before the names are read again.
        title = ""
        Label1.Text = My.Computer.FileSystem.ReadAllText("C:\namebook\list.txt")
        Dim c, temp As Object
        If Label1.Text <> "" Then
            For i = 1 To Len(Label1.Text)
                c = Mid(Label1.Text, i, 1)
                If c <> "," And c <> "" Then
                    title = title + c
                Else
                    If c = "," Then
                        books.Items.Add(title)
                        title = ""
                    End If
                End If
            Next
            If title <> "" Then
                books.Items.Add(title)
            End If

            ' This fills columns exactly as Load does. Rows from the fresh parse are the only ones
            ' present, so each row gets its six sub-items once.
            For j = 0 To books.Items.Count - 1
                temp = "C:\listbooks\" & books.Items(j).Text & "\"
                books.Items(j).SubItems.AddRange({"", "", "", "", "", ""})
                books.Items(j).SubItems(1).Text = My.Computer.FileSystem.ReadAllText(temp & "nevisande.txt")
                books.Items(j).SubItems(2).Text = My.Computer.FileSystem.ReadAllText(temp & "nasher.txt")
                books.Items(j).SubItems(3).Text = My.Computer.FileSystem.ReadAllText(temp & "sal.txt")
                books.Items(j).SubItems(4).Text = My.Computer.FileSystem.ReadAllText(temp & "tirazh.txt")
                books.Items(j).SubItems(5).Text = My.Computer.FileSystem.ReadAllText(temp & "mozo.txt")
                books.Items(j).SubItems(6).Text = My.Computer.FileSystem.ReadAllText(temp & "jeld.txt")
            Next
        End If

        For t = books.Items.Count - 1 To 0 Step -1
            If books.Items(t).Text = "" Then
                books.Items(t).Remove()
            End If
        Next
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Any run-time error jumps to label 11. That includes one with no item focused, and one
        ' raised inside del, which has no handler of its own. Both show the same "choose a book"
        ' prompt.
        On Error GoTo 11

        If books.FocusedItem.Text <> "" Then
            del(books.FocusedItem.Text)
        Else
            MsgBox("لطفا کتابی را انتخاب کنید")
        End If
        ' On success this skips the error prompt at label 11.
        GoTo 111
11:
        MsgBox("لطفا کتابی را انتخاب کنید")
111:

    End Sub
    Private Sub del(ByVal book As String)
        Dim temp As Object
        ' The list form is hidden before the removal form opens, mirroring the double-click path.
        Me.Hide()
        temp = "C:\listbooks\" & book & "\"
        حذف_کتاب.Show()
        With حذف_کتاب
            .TextBox1.Text = book
            .TextBox2.Text = My.Computer.FileSystem.ReadAllText(temp & "nevisande.txt")
            .TextBox3.Text = My.Computer.FileSystem.ReadAllText(temp & "nasher.txt")
            .TextBox4.Text = My.Computer.FileSystem.ReadAllText(temp & "sal.txt")
            .TextBox5.Text = My.Computer.FileSystem.ReadAllText(temp & "tirazh.txt")
            .TextBox6.Text = My.Computer.FileSystem.ReadAllText(temp & "mozo.txt")
            .TextBox7.Text = My.Computer.FileSystem.ReadAllText(temp & "jeld.txt")
            ' kholase.txt is read only for the detail and removal forms and is never shown as a
            ' list column.
            .TextBox8.Text = My.Computer.FileSystem.ReadAllText(temp & "kholase.txt")
        End With
    End Sub
End Class
