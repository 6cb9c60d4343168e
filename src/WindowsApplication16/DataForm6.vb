''' <summary>
''' Lets the user add records to the "Archivio" table of the typed dataset obja150 through its
''' binding manager, and saves them through an OLE DB adapter. On load, two other datasets are
''' filled and the entry controls are disabled until Add is pressed. Add commits any pending edit
''' and appends a blank row. Update checks four fields, then UpdateDataSet collects the changes,
''' sends them through UpdateDataSource, merges them back and accepts them. Each combo box copies
''' its text into a hidden text box that the checks read, and the navigation buttons move the
''' position and refresh the counter label.
''' </summary>
Public Class DataForm6

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

    End Sub

    ''' <summary>
    ''' Turns on the entry controls and starts a new row, committing the current row's pending edit
    ''' before AddNew.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        LinkLabel1.Enabled = True
        btnUpdate.Enabled = True
        ComboBox1.Enabled = True
        ComboBox2.Enabled = True
        editLocazione.Enabled = True
        editOggetto.Enabled = True
        ComboBox1.Text = ""
        ComboBox2.Text = ""
        Try
            BindingContext(obja150, "Archivio").EndCurrentEdit()
            BindingContext(obja150, "Archivio").AddNew()
            ' Clearing the selection raises SelectedIndexChanged, which copies the empty text into
            ' the hidden editCategoria and editDestinatario boxes.
            ComboBox1.SelectedIndex = -1
            ComboBox2.SelectedIndex = -1
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        obja150_PositionChanged()
        ComboBox1.Focus()
        btnAdd.Visible = False

    End Sub

    ''' <summary>
    ''' Checks in order Categoria, Destinatario, Oggetto and Locazione, and stops at the first empty
    ''' one. The first two are read from the hidden boxes, so focus goes to their combo boxes
    ''' instead.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        If editCategoria.Text = "" Then
            MsgBox("Dato mancante,inserire la Categoria")
            ComboBox1.Focus()
        ElseIf editDestinatario.Text = "" Then
            MsgBox("Dato mancante,inserire il Destinatario")
            ComboBox2.Focus()
        ElseIf editOggetto.Text = "" Then
            MsgBox("Dato mancante,inserire l'Oggetto")
            editOggetto.Focus()
        ElseIf editLocazione.Text = "" Then
            MsgBox("Dato mancante,inserire la locazione")
            editLocazione.Focus()
        Else
            Try 'salvataggio dataset
                Me.UpdateDataSet()
            Catch exc As Exception
                ' The record stays on the form, to be saved again.
                MsgBox(exc.Message)
                Exit Sub
            End Try
            obja150_PositionChanged()

            Dim retval
            retval = MsgBox("Continuare ad aggiungere", MsgBoxStyle.YesNo, "Avviso")
            If retval = vbNo Then
                Me.Close()
            Else
                ' Answering Yes goes straight back into the Add handler, starting another blank
                ' record.
                btnAdd_Click(sender, e)
            End If
        End If

    End Sub

    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click
        BindingContext(obja150, "Archivio").Position = 0
        obja150_PositionChanged()
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        ' The last index is the row count minus one, so with 5 rows the position becomes 4.
        BindingContext(obja150, "Archivio").Position = obja150.Tables("Archivio").Rows.Count - 1
        obja150_PositionChanged()
    End Sub

    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        ' The binding manager keeps Position between 0 and Count - 1, so Prev on the first record
        ' leaves it there.
        BindingContext(obja150, "Archivio").Position -= 1
        obja150_PositionChanged()
    End Sub

    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        BindingContext(obja150, "Archivio").Position += 1
        obja150_PositionChanged()
    End Sub

    ''' <summary>
    ''' Shows the position counted from 1. For example, position 2 of 7 rows shows "3 di  7".
    ''' </summary>
    Private Sub obja150_PositionChanged()
        lblNavLocation.Text = _
             (BindingContext(obja150, "Archivio").Position + 1).ToString + _
             " di  " + BindingContext(obja150, "Archivio").Count.ToString
    End Sub

    Public Sub UpdateDataSet()

        Dim ChangedRecords As New a150

        ' Pushes the values in the bound controls into the current row, so GetChanges includes
        ' what was just typed.
        BindingContext(obja150, "Archivio").EndCurrentEdit()

        ChangedRecords = CType(obja150.GetChanges, a150)

        ' GetChanges returns Nothing when no row has changed, and then nothing is sent to the
        ' database.
        If Not ChangedRecords Is Nothing Then
            Try
                Me.UpdateDataSource(ChangedRecords)

                ' After a successful update, the sent rows are merged back and every row is marked
                ' unchanged, so the next save sends only later edits. Any failure is rethrown to
                ' the caller.
                Me.obja150.Merge(ChangedRecords)
                Me.obja150.AcceptChanges()

            Catch ex As Exception

                Throw ex

            End Try
        End If

    End Sub

    Public Sub LoadDataSet()

        ' Loads into a fresh dataset first, so obja150 is cleared only after Fill has succeeded.
        Dim myDataSet As New a150

        Try
            Me.FillDataSet(myDataSet)

        Catch Exc As Exception
            Throw Exc
        End Try

        Try
            ' Bind to the Dataset
            Me.obja150.Clear()
            Me.obja150.Merge(myDataSet)

        Catch Exc As Exception
            Throw Exc
        End Try
    End Sub

    Public Sub UpdateDataSource(ByVal ChangedRows As a150)

        Try
            If Not ChangedRows Is Nothing Then

                ' The Finally block closes the connection whether Update succeeds or throws.
                Me.OleDbConnection1.Open()
                Me.OleDbDataAdapter1.Update(ChangedRows)

            End If

        Catch Exc As Exception
            Throw Exc
        Finally
            Me.OleDbConnection1.Close()
        End Try

    End Sub

    Public Sub FillDataSet(ByVal dataSet As a150)

        ' Turning constraints off lets rows load in any order. Turning them back on in Finally
        ' checks them all and throws if any are broken.
        dataSet.EnforceConstraints = False

        Try
            Me.OleDbConnection1.Open()
            Me.OleDbDataAdapter1.Fill(dataSet)

        Catch Exc As Exception

            Throw Exc

        Finally

            dataSet.EnforceConstraints = True
            Me.OleDbConnection1.Close()

        End Try

    End Sub

    ''' <summary>
    ''' The form still opens if the two fills fail; only a message box is shown.
    ''' </summary>
    Private Sub DataForm6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LinkLabel1.Enabled = False
        btnUpdate.Enabled = False
        editCategoria.Text = ComboBox1.Text
        editDestinatario.Text = ComboBox2.Text

        Try
            OleDbDataAdapter2.Fill(Me.a151)
            OleDbDataAdapter3.Fill(Me.a152)
        Catch
            MsgBox("Database mancante o spostato", MsgBoxStyle.OKOnly, _
               "Avviso")
        End Try

        ComboBox1.Text = ""
        ComboBox2.Text = ""

        ComboBox1.Enabled = False
        ComboBox2.Enabled = False
        editLocazione.Enabled = False
        editOggetto.Enabled = False
        ' The hidden boxes exist only to carry the combo box text for the checks in the Update
        ' handler.
        editCategoria.Visible = False
        editDestinatario.Visible = False
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        editCategoria.Text = ComboBox1.Text
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        editDestinatario.Text = ComboBox2.Text
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim FileOpen As OpenFileDialog = New OpenFileDialog()
        With FileOpen
            .CheckFileExists = True
            .ShowReadOnly = False
            .Filter = "All Files|*.*|(*.doc)|*.doc|*.txt|*.rtf"
            .FilterIndex = 1
        End With
        If FileOpen.ShowDialog() = DialogResult.OK Then
            ' Stores the full path of the chosen file. If the dialog is cancelled, editLocazione
            ' keeps its old value.
            editLocazione.Text = FileOpen.FileName
        End If
        FileOpen = Nothing

    End Sub

    ''' <summary>
    ''' Closes the form without calling UpdateDataSet.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
