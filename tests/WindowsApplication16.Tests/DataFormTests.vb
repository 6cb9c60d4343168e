''' <summary>The forms that add categories, recipients and archive records.</summary>
Public Class AddTests

    <Fact>
    Public Sub ACategoryAddedAndSavedIsInTheDatabaseAndInTheSearch()
        NewWorkingFolder()
        SeedArchive()
        OnUiThread(Sub()
                       Dim form As New DataForm2
                       ' Show runs under Answering so that any box the form opens while loading is
                       ' answered instead of blocking this thread.
                       Answering(Sub() form.Show())
                       Press(Find(Of Button)(form, "btnAdd"))
                       TypeInto(Find(Of TextBox)(form, "editCategoria"), "Contratti")
                       ' Exactly one box is expected, the confirmation, and answering Yes saves;
                       ' an error box after it would break the equality.
                       Assert.Equal(New String() {"Vuoi salvare?"}, Answering(Sub() Press(Find(Of Button)(form, "btnSalva")), "Yes"))
                       form.Close()
                       Dim search As New Form1
                       Answering(Sub() search.Show())
                       ' The seeded Fatture and Lettere plus the new Contratti, in alphabetical
                       ' order, as a newly opened search form lists them.
                       Assert.Equal(New String() {"Contratti", "Fatture", "Lettere"}, ItemTexts(Find(Of ComboBox)(search, "ComboBox1")))
                       search.Close()
                   End Sub)
        ' Checked again after the UI thread has ended, straight on the database file, so the row
        ' is on disk and not only in a form's data set.
        Assert.Equal(New String() {"Contratti", "Fatture", "Lettere"}, Sql("SELECT Categoria FROM Categoria ORDER BY Categoria"))
    End Sub

    <Fact>
    Public Sub ARecipientAddedAndSavedIsInTheDatabaseAndInTheSearch()
        NewWorkingFolder()
        SeedArchive()
        OnUiThread(Sub()
                       Dim form As New DataForm3
                       Answering(Sub() form.Show())
                       Press(Find(Of Button)(form, "btnAdd"))
                       TypeInto(Find(Of TextBox)(form, "editDestinatario"), "Verdi")
                       ' Saved while the database is moved away, the recipient stays on the form to be saved again.
                       File.Move("C:/Allstore/archivio.mdb", "C:/Allstore/archivio.bak")
                       ' Two boxes come up: the confirmation, answered Yes, and one more from the
                       ' failed save, which the timer answers Ok once the replies run out.
                       Assert.Equal(2, Answering(Sub() Press(Find(Of Button)(form, "btnSalva")), "Yes").Count)
                       File.Move("C:/Allstore/archivio.bak", "C:/Allstore/archivio.mdb")
                       ' With the file back, the same unsaved recipient is saved again. The final
                       ' query lists Verdi once, so the failed attempt left no row behind.
                       Answering(Sub() Press(Find(Of Button)(form, "btnSalva")), "Yes")
                       form.Close()
                       Dim search As New Form11
                       Answering(Sub() search.Show())
                       Assert.Equal(New String() {"Bianchi", "Rossi", "Verdi"}, ItemTexts(Find(Of ComboBox)(search, "ComboBox1")))
                       search.Close()
                   End Sub)
        Assert.Equal(New String() {"Bianchi", "Rossi", "Verdi"}, Sql("SELECT Destinatario FROM Destinatario ORDER BY Destinatario"))
    End Sub

    <Fact>
    Public Sub AnsweringNoToSalvaLeavesCategoriesAndRecipientsAsTheyWere()
        NewWorkingFolder()
        SeedArchive()
        OnUiThread(Sub()
                       ' Both forms go through the same steps; each is paired with the name of the
                       ' edit box its new item is typed into.
                       For Each added As KeyValuePair(Of Form, String) In New Dictionary(Of Form, String) From {
                               {New DataForm2, "editCategoria"}, {New DataForm3, "editDestinatario"}}
                           Dim form As Form = added.Key
                           Answering(Sub() form.Show())
                           Press(Find(Of Button)(form, "btnAdd"))
                           TypeInto(Find(Of TextBox)(form, added.Value), "Nuovo")
                           Answering(Sub() Press(Find(Of Button)(form, "btnSalva")), "No")
                           ' Still 1 of 2 (with the two spaces the form writes) after No, so the
                           ' added row was discarded and only the two seeded rows remain.
                           Assert.Equal("1 di  2", Find(Of Label)(form, "lblNavLocation").Text)
                           form.Close()
                       Next
                   End Sub)
        Assert.Equal(New String() {"Fatture", "Lettere"}, Sql("SELECT Categoria FROM Categoria ORDER BY Categoria"))
        Assert.Equal(New String() {"Bianchi", "Rossi"}, Sql("SELECT Destinatario FROM Destinatario ORDER BY Destinatario"))
    End Sub

    <Fact>
    Public Sub ARecordWithEveryFieldIsSavedToArchivio()
        NewWorkingFolder()
        SeedArchive()
        OnUiThread(Sub()
                       Dim form As New DataForm6
                       Answering(Sub() form.Show())
                       Press(Find(Of Button)(form, "btnAdd"))
                       ' The second record picks the same items again, as after "Continuare ad aggiungere".
                       For Each reply As String In New String() {"Yes", "No"}
                           ' Index 1 of the categories is Lettere and index 0 of the recipients is
                           ' Bianchi, which gives the "Lettere|Bianchi" prefix expected at the
                           ' end.
                           Find(Of ComboBox)(form, "ComboBox1").SelectedIndex = 1
                           Find(Of ComboBox)(form, "ComboBox2").SelectedIndex = 0
                           TypeInto(Find(Of TextBox)(form, "editOggetto"), "Lettera " & reply)
                           ' As "Locazione File" does: the path is set by code, the box never has the focus.
                           Find(Of TextBox)(form, "editLocazione").Text = "C:\doc\" & reply & ".txt"
                           If reply = "Yes" Then
                               ' Saved while the database is moved away, the record stays on the form to be saved again.
                               File.Move("C:/Allstore/archivio.mdb", "C:/Allstore/archivio.bak")
                               ' With the file gone, the single box that appears is not the
                               ' question that follows a successful save, so nothing was stored.
                               Assert.NotEqual("Continuare ad aggiungere", Assert.Single(Answering(Sub() Press(Find(Of Button)(form, "btnUpdate")))))
                               File.Move("C:/Allstore/archivio.bak", "C:/Allstore/archivio.mdb")
                           End If
                           ' Only a successful save asks whether to continue adding. Yes keeps the
                           ' form open for the second record; No closes it, which the disposal
                           ' check below relies on.
                           Assert.Equal(New String() {"Continuare ad aggiungere"}, Answering(Sub() Press(Find(Of Button)(form, "btnUpdate")), reply))
                       Next
                       Assert.True(form.IsDisposed)
                   End Sub)
        ' IDs are auto-numbered in insertion order, so Skip(3) drops the three seeded records and
        ' leaves the two added here, Yes before No.
        Assert.Equal(New String() {"Lettere|Bianchi|C:\doc\Yes.txt|Lettera Yes", "Lettere|Bianchi|C:\doc\No.txt|Lettera No"},
                     Sql("SELECT Categoria, Destinatario, Locazione, Oggetto FROM Archivio ORDER BY ID").Skip(3))
        ' Three seeded records plus two saved make 5, so the attempt made while the file was away
        ' added nothing.
        Assert.Equal(5, Sql("SELECT ID FROM Archivio").Count)
    End Sub

    <Fact>
    Public Sub ARecordMissingAFieldIsRefusedWithItsMessageAndNotSaved()
        NewWorkingFolder()
        SeedArchive()
        Dim messages As New List(Of String)
        OnUiThread(Sub()
                       ' Each pass leaves out one field in turn (category, recipient, subject,
                       ' then path), so each pass should produce that field's message.
                       For missing As Integer = 0 To 3
                           Dim form As New DataForm6
                           Answering(Sub() form.Show())
                           Press(Find(Of Button)(form, "btnAdd"))
                           If missing <> 0 Then Find(Of ComboBox)(form, "ComboBox1").SelectedIndex = 1
                           If missing <> 1 Then Find(Of ComboBox)(form, "ComboBox2").SelectedIndex = 0
                           If missing <> 2 Then TypeInto(Find(Of TextBox)(form, "editOggetto"), "Lettera due")
                           If missing <> 3 Then TypeInto(Find(Of TextBox)(form, "editLocazione"), "C:\doc\l2.txt")
                           ' Only the boxes from pressing Salva are collected, one per pass, in
                           ' the order the missing field was chosen.
                           messages.AddRange(Answering(Sub() Press(Find(Of Button)(form, "btnUpdate"))))
                           form.Close()
                       Next
                   End Sub)
        Assert.Equal(New String() {"Dato mancante,inserire la Categoria", "Dato mancante,inserire il Destinatario",
                                   "Dato mancante,inserire l'Oggetto", "Dato mancante,inserire la locazione"}, messages)
        ' Still only the three seeded records: none of the four incomplete records reached
        ' Archivio.
        Assert.Equal(3, Sql("SELECT ID FROM Archivio").Count)
    End Sub
End Class

''' <summary>The forms that delete categories, recipients and archive records.</summary>
Public Class DeleteTests

    <Fact>
    Public Sub DeletingACategoryDeletesItsRecordsAndTheLastOneDisablesElimina()
        NewWorkingFolder()
        SeedArchive()
        OnUiThread(Sub()
                       Dim form As New DataForm20
                       Answering(Sub() form.Show())
                       Dim elimina As Button = Find(Of Button)(form, "btnDelete")
                       ' The first category is Fatture: it and both of its records go, after one
                       ' confirmation and one report of success.
                       Assert.Equal(New String() {"Attenzione,tutti i records correlati alla categoria  verranno cancellati, continuare?", "Cancellazione effettuata"},
                                    Answering(Sub() Press(elimina), "Yes"))
                       Assert.Equal(New String() {"Lettere"}, Sql("SELECT Categoria FROM Categoria"))
                       ' Only Rossi's Lettere record is left in Archivio, so removing the category
                       ' also removed its records from the database.
                       Assert.Equal(New String() {"Lettere"}, Sql("SELECT Categoria FROM Archivio"))
                       ' One category is still left, so Elimina stays enabled; deleting that last
                       ' one disables it.
                       Assert.True(elimina.Enabled)
                       Answering(Sub() Press(elimina), "Yes")
                       Assert.False(elimina.Enabled)
                       form.Close()
                   End Sub)
        Assert.Empty(Sql("SELECT Categoria FROM Categoria"))
        ' Deleting the last category also empties Archivio.
        Assert.Empty(Sql("SELECT ID FROM Archivio"))
    End Sub

    <Fact>
    Public Sub DeletingARecipientDeletesItsRecordsAndTheLastOneDisablesElimina()
        NewWorkingFolder()
        SeedArchive()
        OnUiThread(Sub()
                       Dim form As New DataForm80
                       Answering(Sub() form.Show())
                       Dim elimina As Button = Find(Of Button)(form, "btnDelete")
                       ' A deletion that the database moved away does not take is not announced, and the recipient stays.
                       File.Move("C:/Allstore/archivio.mdb", "C:/Allstore/archivio.bak")
                       ' Two boxes, the confirmation and the failure answered Ok, with no
                       ' "Cancellazione effettuata" among them.
                       Assert.Equal(2, Answering(Sub() Press(elimina), "Yes").Count)
                       File.Move("C:/Allstore/archivio.bak", "C:/Allstore/archivio.mdb")
                       ' Still two recipients after the failed deletion.
                       Assert.EndsWith(" di  2", Find(Of Label)(form, "lblNavLocation").Text)
                       ' The failed attempt may leave the form on another row, so it returns to
                       ' the first, Bianchi, whose only record is Fattura due.
                       Press(Find(Of Button)(form, "btnNavFirst"))
                       Answering(Sub() Press(elimina), "Yes")
                       Assert.Equal(New String() {"Rossi"}, Sql("SELECT Destinatario FROM Destinatario"))
                       ' Rossi keeps both of his records, Fattura uno and Lettera uno; only
                       ' Bianchi's record went with Bianchi.
                       Assert.Equal(New String() {"Rossi", "Rossi"}, Sql("SELECT Destinatario FROM Archivio"))
                       Assert.True(elimina.Enabled)
                       Answering(Sub() Press(elimina), "Yes")
                       Assert.False(elimina.Enabled)
                       form.Close()
                   End Sub)
        Assert.Empty(Sql("SELECT Destinatario FROM Destinatario"))
        Assert.Empty(Sql("SELECT ID FROM Archivio"))
    End Sub

    <Fact>
    Public Sub DeletingTheCurrentRecordRemovesThatRecordAndNoOther()
        NewWorkingFolder()
        SeedArchive()
        OnUiThread(Sub()
                       Dim form As New DataForm4
                       Answering(Sub() form.Show())
                       ' Moves from the first record to the second of the three seeded ones,
                       ' Bianchi's invoice.
                       Press(Find(Of Button)(form, "btnNavNext"))
                       Assert.Equal("Fattura due", Find(Of TextBox)(form, "editOggetto").Text)
                       Assert.Equal(New String() {"Il record selezionato verrà cancellato, continuare?", "Cancellazione effettuata"},
                                    Answering(Sub() Press(Find(Of Button)(form, "btnDelete")), "Yes"))
                       ' After deleting the second of three, the form shows position 1 of the two
                       ' records left.
                       Assert.Equal("1 di  2", Find(Of Label)(form, "lblNavLocation").Text)
                       form.Close()
                   End Sub)
        ' The first and third records survive, in ID order, so only the one shown was deleted.
        Assert.Equal(New String() {"Fattura uno", "Lettera uno"}, Sql("SELECT Oggetto FROM Archivio ORDER BY ID"))
    End Sub

    <Fact>
    Public Sub AnEmptyTableHasNothingToDeleteOnEachDeleteForm()
        NewWorkingFolder()
        ' No SeedArchive here, so Categoria, Destinatario and Archivio are all empty when each
        ' form opens.
        OnUiThread(Sub()
                       For Each form As Form In New Form() {New DataForm20, New DataForm80, New DataForm4}
                           ' On an empty table, each form reports that there is nothing to delete
                           ' as it opens, and shows no other box.
                           Assert.Equal(New String() {"Non ci sono records da cancellare"}, Answering(Sub() form.Show()))
                           Assert.False(Find(Of Button)(form, "btnDelete").Enabled)
                           form.Close()
                       Next
                   End Sub)
    End Sub
End Class

''' <summary>A form started where the archive database is not.</summary>
Public Class MissingDatabaseTests

    <Fact>
    Public Sub AddingRecordsWithoutTheDatabaseSaysItIsMissing()
        NewWorkingFolder()
        ' Only the archive is removed; bin/all.dat and db2.mdb stay in the working folder.
        File.Delete("C:/Allstore/archivio.mdb")
        OnUiThread(Sub()
                       Dim form As New DataForm6
                       ' Opening the form produces this single message instead of an exception or
                       ' a new empty database.
                       Assert.Equal(New String() {"Database mancante o spostato"}, Answering(Sub() form.Show()))
                       form.Close()
                   End Sub)
        ' The missing file was not created, because opening the connection fails when the database
        ' does not exist.
        Assert.False(File.Exists("C:/Allstore/archivio.mdb"))
    End Sub
End Class
