''' <summary>Form3, the main menu, as Main creates it, with its licence and trial check.</summary>
Public Class MenuTests

    <Fact>
    Public Sub FirstStartStoresTheInstallationNumberAndEachStartShowsItsId()
        ' Two starts in a row: the single-row count below shows that the second start reused the
        ' number the first stored instead of adding another.
        NewWorkingFolder()
        Dim ids As New List(Of String)
        OnUiThread(Sub()
                       For start As Integer = 1 To 2
                           Dim menu As New Form3
                           menu.Show()
                           ' Label1 is read while the menu is shown, before Close, so each entry
                           ' is the id built on that start.
                           ids.Add(Find(Of Label)(menu, "Label1").Text)
                           menu.Close()
                       Next
                   End Sub)
        Dim stored As List(Of String) = SqlOn("db2", "SELECT rest FROM Tabella1")
        Assert.Equal(1, stored.Count)
        ' The stored number must parse as an integer from 1 to 1000; CInt throws on a non-numeric
        ' value, which fails the test.
        Assert.InRange(CInt(stored(0)), 1, 1000)
        ' The id is 911, the stored number and AT01F joined with no separators; for a stored 42
        ' both starts must show 91142AT01F.
        Assert.Equal(New String() {"911" & stored(0) & "AT01F", "911" & stored(0) & "AT01F"}, ids)
    End Sub

    <Fact>
    Public Sub UnregisteredCopyWithMoreThanFiftyRecordsShowsInfoAndCloses()
        NewWorkingFolder()
        Sql("INSERT INTO Categoria VALUES ('Fatture')")
        Sql("INSERT INTO Destinatario VALUES ('Rossi')")
        ' 51 rows, one more than the fifty in the test's name, each with its own file and subject,
        ' such as doc7.txt and Fattura 7.
        For record As Integer = 1 To 51
            Sql("INSERT INTO Archivio (Categoria, Destinatario, Locazione, Oggetto) VALUES ('Fatture', 'Rossi', ?, ?)", "doc" & record & ".txt", "Fattura " & record)
        Next
        OnUiThread(Sub()
                       Dim menu As New Form3
                       Dim seen As List(Of String) = Answering(Sub() menu.Show())
                       ' Exactly one string, Info, may be reported while the menu shows, and the
                       ' menu must then be either disposed or hidden.
                       Assert.Equal(New String() {"Info"}, seen)
                       Assert.True(menu.IsDisposed OrElse Not menu.Visible)
                   End Sub)
    End Sub
End Class

''' <summary>Form3's links, each clicked on the menu as Main creates it.</summary>
Public Class MenuLinkTests

    <Fact>
    Public Sub EachLinkOpensItsFormAndEsciClosesTheMenu()
        NewWorkingFolder()
        ' Keys are link names and values the title expected for the form each link opens;
        ' LinkLabel6 is left out because it closes the menu.
        Dim titles As New Dictionary(Of String, String) From {
            {"LinkLabel1", "Ricerca per categoria"}, {"LinkLabel2", "Cancellazione records Archivio"},
            {"LinkLabel3", "Aggiungi Categoria"}, {"LinkLabel4", "Aggiungi Destinatario"},
            {"LinkLabel5", "Aggiunta records Archivio"}, {"LinkLabel7", "Ricerca per destinatario"},
            {"LinkLabel8", "Cancella Destinatario"}, {"LinkLabel9", "Cancella Categoria"},
            {"LinkLabel13", "Info"}}
        OnUiThread(Sub()
                       Dim menu As New Form3
                       menu.Show()
                       For Each link As KeyValuePair(Of String, String) In titles
                           Dim seen As List(Of String) = Answering(Sub() ClickLink(Find(Of LinkLabel)(menu, link.Key)))
                           ' Only the last reported string is compared, so a link may raise other
                           ' texts first as long as its form's title comes last.
                           Assert.Equal(link.Value, seen.Last())
                       Next
                       ' Clicked after all the others, because the menu is disposed once it runs
                       ' and the remaining links could no longer be clicked.
                       ClickLink(Find(Of LinkLabel)(menu, "LinkLabel6"))
                       Assert.True(menu.IsDisposed)
                   End Sub)
    End Sub
End Class
