''' <summary>Form1 and Form11: the archive searched by category and by recipient.</summary>
Public Class SearchTests

    <Fact>
    Public Sub ChoosingACategoryListsItsRecordsAndVisualizzaShowsThePath()
        NewWorkingFolder()
        ' The checks below need the seeded archive to hold categories Fatture and Lettere, Fatture
        ' records for Rossi and Bianchi, and a Bianchi invoice, Fattura due, at C:\doc\f2.txt.
        SeedArchive()
        OnUiThread(Sub()
                       Dim search As New Form1
                       ' Show runs under Answering so that any dialog raised while the form loads
                       ' is handled; its strings are not checked here.
                       Answering(Sub() search.Show())
                       Dim combo As ComboBox = Find(Of ComboBox)(search, "ComboBox1")
                       Assert.Equal(New String() {"Fatture", "Lettere"}, ItemTexts(combo))
                       ' Index 0 is Fatture; choosing it must fill ListBox1 with that category's
                       ' recipients in the order Rossi, Bianchi.
                       combo.SelectedIndex = 0
                       Dim recipients As ListBox = Find(Of ListBox)(search, "ListBox1")
                       Assert.Equal(New String() {"Rossi", "Bianchi"}, ItemTexts(recipients))
                       ' Index 1 selects Bianchi, whose record text must appear in RichTextBox1 as
                       ' soon as it is selected, with no button click.
                       recipients.SelectedIndex = 1
                       Assert.Equal("Fattura due", Find(Of RichTextBox)(search, "RichTextBox1").Text)
                       Dim seen As List(Of String) = Answering(Sub() Find(Of Button)(search, "Button3").PerformClick())
                       ' Visualizza must raise nothing through Answering; the path appears on
                       ' Label4 instead.
                       Assert.Empty(seen)
                       Dim path As Label = Find(Of Label)(search, "Label4")
                       Assert.True(path.Visible)
                       Assert.Equal("C:\doc\f2.txt", path.Text)
                       search.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingARecipientListsItsRecordsAndVisualizzaShowsThePath()
        NewWorkingFolder()
        SeedArchive()
        OnUiThread(Sub()
                       Dim search As New Form11
                       Answering(Sub() search.Show())
                       Dim combo As ComboBox = Find(Of ComboBox)(search, "ComboBox1")
                       ' Form11 lists the recipients as Bianchi, Rossi, the reverse of the order
                       ' Form1's list showed them in.
                       Assert.Equal(New String() {"Bianchi", "Rossi"}, ItemTexts(combo))
                       ' Index 1 is Rossi, whose records cover both categories; index 1 of that
                       ' list is Lettere, which gives Lettera uno at C:\doc\l1.txt.
                       combo.SelectedIndex = 1
                       Dim categories As ListBox = Find(Of ListBox)(search, "ListBox1")
                       Assert.Equal(New String() {"Fatture", "Lettere"}, ItemTexts(categories))
                       categories.SelectedIndex = 1
                       Assert.Equal("Lettera uno", Find(Of RichTextBox)(search, "RichTextBox1").Text)
                       Answering(Sub() Find(Of Button)(search, "Button3").PerformClick())
                       Dim path As Label = Find(Of Label)(search, "Label4")
                       Assert.True(path.Visible)
                       Assert.Equal("C:\doc\l1.txt", path.Text)
                       search.Close()
                   End Sub)
    End Sub

    <Fact>
    Public Sub ApriWithNoRecordChosenAsksForAChoiceOnBothSearches()
        NewWorkingFolder()
        SeedArchive()
        ' A category and a recipient with no archive rows, so choosing either one leaves ListBox1
        ' empty and Apri has no record to open.
        Sql("INSERT INTO Categoria VALUES ('Vuota')")
        Sql("INSERT INTO Destinatario VALUES ('Verdi')")
        OnUiThread(Sub()
                       ' Both forms go through the same steps, and each is closed before the next
                       ' is shown.
                       For Each search As Form In New Form() {New Form1, New Form11}
                           Answering(Sub() search.Show())
                           Dim combo As ComboBox = Find(Of ComboBox)(search, "ComboBox1")
                           ' One predicate serves both forms: Form1's list holds categories, so it
                           ' finds Vuota, and Form11's holds recipients, so it finds Verdi.
                           combo.SelectedIndex = ItemTexts(combo).FindIndex(Function(item) item = "Vuota" OrElse item = "Verdi")
                           Assert.Empty(ItemTexts(Find(Of ListBox)(search, "ListBox1")))
                           Dim seen As List(Of String) = Answering(Sub() Find(Of Button)(search, "Button1").PerformClick())
                           ' Clicking Apri (Button1) with nothing chosen must produce exactly this
                           ' one message.
                           Assert.Equal(New String() {"Devi prima effettuare una selezione"}, seen)
                           search.Close()
                       Next
                   End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptyArchiveHidesTheButtonsOfBothSearches()
        ' No seeding here: the test relies on the new working folder's archive being empty, as the
        ' expected message states.
        NewWorkingFolder()
        OnUiThread(Sub()
                       For Each search As Form In New Form() {New Form1, New Form11}
                           Dim seen As List(Of String) = Answering(Sub() search.Show())
                           ' Over an empty archive, showing either form must report exactly this
                           ' message and leave both Apri and Visualizza hidden.
                           Assert.Equal(New String() {"Non ci sono records in archivio"}, seen)
                           Assert.False(Find(Of Button)(search, "Button1").Visible)
                           Assert.False(Find(Of Button)(search, "Button3").Visible)
                           search.Close()
                       Next
                   End Sub)
    End Sub
End Class
