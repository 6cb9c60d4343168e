Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What every test needs: a fresh working folder, the archive database in it, a UI thread, and a
''' timer that answers the modal windows the forms open.
''' </summary>
Public Module Harness

    ''' <summary>
    ''' Lays out a fresh working folder as the start command does (C:/Allstore/bin with all.dat,
    ''' archivio.mdb and db2.mdb made from the schema files) and makes it the current folder.
    ''' </summary>
    Public Sub NewWorkingFolder()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "wa16-" & Guid.NewGuid().ToString("N"))
        Dim allstore As String = Path.Combine(folder, "C:", "Allstore")
        Directory.CreateDirectory(Path.Combine(allstore, "bin"))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "all.dat"), Path.Combine(allstore, "bin", "all.dat"))
        For Each name As String In New String() {"archivio", "db2"}
            Using connection As New SqliteConnection("Data Source=" & Path.Combine(allstore, name & ".mdb"))
                connection.Open()
                Using command As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name & ".sql")), connection)
                    command.ExecuteNonQuery()
                End Using
            End Using
        Next
        Environment.CurrentDirectory = folder
    End Sub

    ''' <summary>Runs SQL with its '?' values on a database of the working folder.</summary>
    Public Function Sql(ByVal text As String, ByVal ParamArray values() As Object) As List(Of String)
        Return SqlOn("archivio", text, values)
    End Function

    ''' <summary>The rows of the query, each as its values joined by '|'.</summary>
    Public Function SqlOn(ByVal database As String, ByVal text As String, ByVal ParamArray values() As Object) As List(Of String)
        Dim rows As New List(Of String)
        Using connection As New SqliteConnection("Data Source=C:/Allstore/" & database & ".mdb")
            connection.Open()
            Using command As New SqliteCommand("PRAGMA foreign_keys = ON", connection)
                command.ExecuteNonQuery()
            End Using
            Using command As New SqliteCommand(text, connection)
                For Each value As Object In values
                    command.Parameters.Add(New SqliteParameter() With {.Value = value})
                Next
                Using reader As SqliteDataReader = command.ExecuteReader()
                    While reader.Read()
                        Dim fields(reader.FieldCount - 1) As String
                        For i As Integer = 0 To reader.FieldCount - 1
                            fields(i) = Convert.ToString(reader.GetValue(i))
                        Next
                        rows.Add(String.Join("|", fields))
                    End While
                End Using
            End Using
        End Using
        Return rows
    End Function

    ''' <summary>
    ''' Runs body on a thread of its own, as a program's UI thread, and rethrows what it throws.
    ''' </summary>
    Public Sub OnUiThread(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ExceptionDispatchInfo.Capture(ex)
                                     End Try
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Runs body while a timer answers the modal windows it opens: each message box with the next
    ''' of replies ("Yes" or "No"; "Ok" once they run out), each other modal form by closing it.
    ''' Returns each box's text and each closed form's title, in the order they came.
    ''' </summary>
    Public Function Answering(ByVal body As Action, ByVal ParamArray replies() As String) As List(Of String)
        Dim seen As New List(Of String)
        Dim answered As Integer = 0
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
                                       If open.GetType().Name = "MessageBoxForm" Then
                                           seen.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)))
                                           Dim reply As String = If(answered < replies.Length, replies(answered), "Ok")
                                           answered += 1
                                           open.GetType().GetMethod(reply & "Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(open, New Object() {open, EventArgs.Empty})
                                           Return
                                       ElseIf open.Modal Then
                                           seen.Add(open.Text)
                                           open.Close()
                                           Return
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            body()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>
    ''' Two categories, two recipients and three archive records: Fatture has Rossi's and Bianchi's,
    ''' Lettere has Rossi's.
    ''' </summary>
    Public Sub SeedArchive()
        Sql("INSERT INTO Categoria VALUES ('Fatture'), ('Lettere')")
        Sql("INSERT INTO Destinatario VALUES ('Bianchi'), ('Rossi')")
        Sql("INSERT INTO Archivio (Categoria, Destinatario, Locazione, Oggetto) VALUES " &
            "('Fatture', 'Rossi', 'C:\doc\f1.txt', 'Fattura uno'), ('Fatture', 'Bianchi', 'C:\doc\f2.txt', 'Fattura due'), " &
            "('Lettere', 'Rossi', 'C:\doc\l1.txt', 'Lettera uno')")
    End Sub

    ''' <summary>The texts a list box or combo box shows.</summary>
    Public Function ItemTexts(ByVal list As ListControl) As List(Of String)
        Dim items As IList = If(TypeOf list Is ComboBox, CType(CType(list, ComboBox).Items, IList), CType(CType(list, ListBox).Items, IList))
        Return items.Cast(Of Object)().Select(Function(item) list.GetItemText(item)).ToList()
    End Function

    ''' <summary>
    ''' Types into a box as the user does: the box takes the focus, and its binding takes the text
    ''' once the focus moves on.
    ''' </summary>
    Public Sub TypeInto(ByVal box As TextBox, ByVal text As String)
        box.Focus()
        box.Text = text
    End Sub

    ''' <summary>Clicks a button as the user does, the focus moving to it first.</summary>
    Public Sub Press(ByVal button As Button)
        button.Focus()
        button.PerformClick()
    End Sub

    ''' <summary>The control of that name on the form.</summary>
    Public Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Clicks a link label as the user does.</summary>
    Public Sub ClickLink(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub
End Module
