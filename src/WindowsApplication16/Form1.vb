Imports System.Data.OleDb
Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'NB: TEXTBOX1 É INVISIBILE 
        TextBox1.Hide()
        'HERE WE GET THE CATEGORIES WE HAVE
        '_______________________________________________________________________________

        'data table categories where the dataset a2 is associated to the first combobox
        'the combobox display member is set as categoria.categoria so to show
        'the categories list on the screen which are stored on the table: categoria
        Try
            ' This fill must run before the TextBox1 test below. TextBox1 is bound to
            ' Categoria.Categoria of a2 and stays empty while a2 holds no rows. If the fill fails,
            ' the text stays empty and the buttons are hidden.
            Me.OleDbDataAdapter2.Fill(Me.a2)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


        ' IF THERE IS NO DATA THE BUTTONS APRI AND VISUALIZZA
        ' ARE MADE INVISIBLE.
        ' ______________________________________________________________________________

        'TextBox1 is bound to the categories: when it is empty there is nothing to show
        If TextBox1.Text = "" Then
            Me.Button1.Visible = False
            Me.Button3.Visible = False
            MsgBox("Non ci sono records in archivio")
        Else

        End If

        'THE TWO LABELS AND THE LISTBOX2 CONTAINING THE PATH OF DOCUMENTS
        'ARE MADE INVISIBLE AT FIRST
        Me.Label4.Visible = False
        Me.Label5.Visible = False
        Me.ListBox2.Visible = False

        Try
            Me.OleDbDataAdapter2.Fill(Me.a2)
            Me.OleDbDataAdapter2.Fill(Me.a)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' THE COMBOBOX1 SHOWS "SELEZIONA"
        ComboBox1.Text = "Seleziona"
    End Sub
    'SELECTION FROM COMBO BOX
    'the select command of OLEDBDATAADAPTER1 takes the category chosen in COMBOBOX1:
    'fill ensures that only the selected category records from the appropriate table will be retrieved.


    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' THE SELECTED CATEGORY IS PASSED TO THE SELECT COMMAND
        Me.OleDbDataAdapter1.SelectCommand.Parameters("Categoria").Value = Me.ComboBox1.Text
        ' THE FIRST DATASET IS EMPTIED BEFORE BEING FILLED AGAIN
        a.Clear()
        ' RETRIEVING THE RECORDS OF THE SELECTED CATEGORY
        Me.OleDbDataAdapter1.Fill(Me.a)
    End Sub
    'OPEN DOC
    Public Function OpenDocument(ByVal DocName As String) As Boolean
        ' Process.Start opens the path with its associated program. Any failure returns False
        ' instead of throwing.
        Try
            System.Diagnostics.Process.Start(DocName)
            OpenDocument = True
        Catch
            OpenDocument = False
        End Try
    End Function
    'apri documenti
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Me.ListBox1.Text = "" Then
            MsgBox("Devi prima effettuare una selezione")
        Else
            ' ListBox1 and ListBox2 are both bound to dataset a, so they share one current row.
            ' ListBox2.Text is therefore the storage path of the recipient chosen in ListBox1,
            ' which is why the check tests ListBox1.
            Try
                'apri Documenti
                System.Diagnostics.Process.Start(Me.ListBox2.Text)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        'PER VISUALIZZARE PATH OCCORRONO DUE TABELLE
        'ELENCO DESTINATARIO DOC CONTENUTI DA UNA TABELLA(ARCHIVIO O altra tabella)
        'E LA TABELLA CONTENENTE PATH
        'IN QUESTA PROCEDURA INTENDO VISUALIZZARE
        'UNA VOLTA CLICCATO SU DESTINATARIO DELLA LISTBOX 2
        'IL CONTENUTO PATH
        If Me.ListBox1.Text = "" Then
            MsgBox("Devi prima effettuare una selezione")
        Else
            If Me.ListBox1.Text <> "" Then
                ' Label4 is bound to Archivio.Locazione of a, so it already follows the ListBox1
                ' selection and only needs to be shown.
                Me.Label4.Visible = True
                Me.Label5.Visible = True
            Else
            End If

        End If


    End Sub
End Class
