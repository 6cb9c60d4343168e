''' <summary>
''' Shows the Categoria rows of obja9 one at a time through the form's BindingContext, and lets the
''' user move through them and delete the current row. Reads and writes go through OleDbDataAdapter1
''' on OleDbConnection1. LoadDataSet fills a fresh copy through FillDataSet and merges it in, while
''' UpdateDataSet collects pending changes and passes them to UpdateDataSource before accepting them
''' locally. Each navigation or data action ends with obja9_PositionChanged, so the position label
''' stays current. A separate Fill into DataSet131 counts rows to enable or disable the delete
''' button.
''' </summary>
Public Class DataForm20

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Discards the uncommitted edit on the current row, returning the bound controls to the
        ' row's stored values, then refreshes the label.
        Me.BindingContext(Me.obja9, "Categoria").CancelCurrentEdit()
        obja9_PositionChanged()

    End Sub
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim res As Integer
        Dim msgres
        'prende l'attenzione dell'utente
        msgres = MsgBox("Attenzione,tutti i records correlati alla categoria  verranno cancellati, continuare?", vbYesNo, "Avviso")
        ' se è NO ritorna alla schermata principale
        If msgres = vbNo Then
            ' Answering No drops any local changes and reloads from the database, so the form
            ' shows what is stored.
            Me.obja9.RejectChanges()
            Try
                LoadDataSet()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            Me.obja9_PositionChanged()
            'se è SI cancella il record
        Else
            Try
                ' Edits made before the delete are saved first, before the row is removed.
                UpdateDataSet()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            Me.obja9_PositionChanged()
            'remove the deleted entry from dataset
            If Me.BindingContext.Item(Me.obja9, "Categoria").Count > 0 Then
                Me.BindingContext.Item(Me.obja9, "Categoria").RemoveAt(BindingContext.Item(Me.obja9, "Categoria").Position)
                Me.obja9_PositionChanged()
            End If
            'update datasource
            Try
                ' This second save sends the deletion to the database.
                UpdateDataSet()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                ' The database kept the row, so it comes back and no deletion is announced.
                Me.obja9.RejectChanges()
                Me.obja9_PositionChanged()
                Exit Sub
            End Try
            Me.obja9_PositionChanged()
            'controlla se ci sono ancora record da cancellare
            Try
                ' Fill returns the number of rows read; if it throws, res stays 0 and the delete
                ' button is disabled.
                res = Me.OleDbDataAdapter1.Fill(Me.DataSet131, "Categoria")
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(ex.Message)

            End Try
            If res < 1 Then
                Me.btnDelete.Enabled = False
                Me.editCategoria.Enabled = False
            Else
                Me.btnDelete.Enabled = True
                Me.editCategoria.Enabled = False
            End If
            MsgBox("Cancellazione effettuata")
        End If
    End Sub

    Private Sub btnLoad_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            LoadDataSet()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Me.obja9_PositionChanged()

    End Sub

#Region "GESTIONE NAVIGAZIONE"
    Private Sub btnNavFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click

        Me.BindingContext(Me.obja9, "Categoria").Position = 0
        Me.obja9_PositionChanged()

    End Sub

    Private Sub btnLast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLast.Click
        Me.BindingContext(Me.obja9, "Categoria").Position = Me.obja9.Tables("Categoria").Rows.Count - 1
        Me.obja9_PositionChanged()
    End Sub

    Private Sub btnNavPrev_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        ' The CurrencyManager clamps Position to the valid range, so Prev on the first row and
        ' Next on the last leave the position unchanged.
        Me.BindingContext(Me.obja9, "Categoria").Position -= 1
        Me.obja9_PositionChanged()
    End Sub

    Private Sub btnNavNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        Me.BindingContext(Me.obja9, "Categoria").Position += 1
        Me.obja9_PositionChanged()
    End Sub

    Private Sub obja9_PositionChanged()
        ' Shows a one-based position: Position 2 with 5 rows gives "3 di  5", and with no rows
        ' Position is -1, giving "0 di  0".
        lblNavLocation.Text = (BindingContext.Item(Me.obja9, "Categoria").Position + 1).ToString + " di  " + BindingContext.Item(Me.obja9, "Categoria").Count.ToString

    End Sub

#End Region

    Private Sub btnCancelAll_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        obja9.RejectChanges()
    End Sub

#Region "GESTIONE DATASET con TRANSACTION"

    Public Sub UpdateDataSet()
        Dim ChangedRecords As a9 = New a9
        ' Pushes the edit still held by the bound controls into the row; without it GetChanges
        ' would miss the value being typed.
        BindingContext(Me.obja9, "Categoria").EndCurrentEdit()

        'Recupera le modifiche apportate al dataset
        ChangedRecords = obja9.GetChanges

        ' GetChanges returns Nothing when no row was added, changed or deleted, so nothing is
        ' sent.
        If (Not ChangedRecords Is Nothing) Then
            'Scrive le modifiche effettuate sul datasource 
            Try
                UpdateDataSource(ChangedRecords)
                ' Merging brings back values the adapter set on the sent rows; AcceptChanges then
                ' marks the rows unchanged so the same changes are not sent again.
                obja9.Merge(ChangedRecords)
                'Riallinea il dataset
                obja9.AcceptChanges()
            Catch ex As Exception
                ' The caller shows the message, and the local changes stay pending.
                Throw ex
            End Try
        End If

    End Sub
    Public Sub LoadDataSet()
        Dim new_obja9 As New a9

        Try
            ' Filling a new instance first means a failed read leaves obja9 and the screen
            ' untouched.
            FillDataSet(new_obja9)
        Catch ex As Exception
            Throw ex
        End Try

        Try
            ' Clear followed by Merge replaces the contents while keeping the same obja9 object
            ' that the controls are bound to.
            obja9.Clear()
            obja9.Merge(new_obja9)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

#End Region

#Region "FUNZIONI DI ACCESSO AI DATI UTILI ALLA GESTIONE AUMENTATA"

    Public Sub UpdateDataSource(ByVal ChangedRows As a9)

        Try
            If Not (ChangedRows Is Nothing) Then
                ' The connection is opened here and closed in Finally, so it is released whether
                ' or not Update fails.
                Me.OleDbConnection1.Open()
                Me.OleDbDataAdapter1.Update(ChangedRows)
            End If
        Catch ex As Exception
            Throw ex
        Finally
            OleDbConnection1.Close()
        End Try

    End Sub
    Public Sub FillDataSet(ByVal dataSet As a9)

        ' Constraints are off during the fill so rows arriving in any order don't break keys or
        ' relations midway; turning them back on checks all loaded rows and can throw.
        dataSet.EnforceConstraints = False

        Try
            OleDbConnection1.Open()
            OleDbDataAdapter1.Fill(dataSet)
        Catch ex As Exception
            Throw ex
        Finally
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()
        End Try

    End Sub

#End Region

    Private Sub DataForm20_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim res As Integer
        Try
            ' The row count decides whether there is anything to delete; a failed Fill leaves res
            ' at 0, which is treated as an empty table.
            res = Me.OleDbDataAdapter1.Fill(Me.DataSet131, "Categoria")

        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)

        End Try
        If res < 1 Then
            Me.btnDelete.Enabled = False
            Me.editCategoria.Enabled = False

            MsgBox("Non ci sono records da cancellare")
        Else
            Me.btnDelete.Enabled = True
            Me.editCategoria.Enabled = False
        End If
        'caricamento dei dati di default
        Try
            ' Fills obja9, which the navigation and delete actions work on.
            LoadDataSet()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' Sets the label after loading so it shows the first position and the row count.
        Me.obja9_PositionChanged()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
