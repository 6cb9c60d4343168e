Option Strict Off
Option Explicit On
Imports System.Data
Imports System.Data.OleDb

''' <summary>
''' Bound form that browses "Archivio" one record at a time and deletes the current one after
''' confirmation.
''' </summary>
Public Class DataForm4
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        'Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent
    End Sub
#End Region



    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        'The CancelCurrentEdit method cancels the current edit operation
        'and reject changes made to the underlying data.
        BindingContext.Item(obja12, "Archivio").CancelCurrentEdit()
        ' Refreshes the label after the edit is cancelled.
        obja12_PositionChanged()

    End Sub

    Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        'Delete the current row using the RemoveAt method.
        Dim risposta
        Dim q As Integer

        risposta = MsgBox("Il record selezionato verrà cancellato, continuare?", MsgBoxStyle.YesNo, "Avviso")
        ' Only No cancels. Yes goes on to delete.
        If risposta = MsgBoxResult.No Then

            'The user declined: discard pending changes and reload the data.
            obja12.RejectChanges()
            Try
                LoadDataSet()

            Catch excep As Exception
                MessageBox.Show(excep.Message)

            End Try
            obja12_PositionChanged()
            Exit Sub
        Else

            ' If statement's ensure, that the current row is deleted
            ' from the dataset, before attempting to update the 
            ' underlying data store.
            If BindingContext.Item(obja12, "Archivio").Count > 0 Then
                ' The Count check keeps RemoveAt away from an empty list, where Position is -1.
                ' RemoveAt marks the row deleted in obja12, and the following update sends that
                ' deletion to the database.
                BindingContext.Item(obja12, "Archivio").RemoveAt(BindingContext.Item(obja12, "Archivio").Position)

                obja12_PositionChanged()
                Try
                    UpdateDataSet()

                Catch excep As Exception
                    MessageBox.Show(excep.Message)
                    ' The database kept the record, so it comes back and no deletion is announced.
                    obja12.RejectChanges()
                    obja12_PositionChanged()
                    Exit Sub
                End Try
                obja12_PositionChanged()
            End If
            ' Repopulate the dataset from the underlying data store.
            Try
                LoadDataSet()
            Catch excep As Exception
                MessageBox.Show(excep.Message)
            End Try
            obja12_PositionChanged()

            Try
                ' Fill returns the number of rows added or refreshed in "Oggetto". If it throws, q
                ' keeps its default 0, so deleting is disabled.
                q = OleDbDataAdapter1.Fill(a71, "Oggetto")

            Catch excep As Exception
                MessageBox.Show(excep.Message)
            End Try

            ' Deleting stays enabled only while "Oggetto" still receives rows.
            If q < 1 Then
                btnDelete.Enabled = False
            Else
                btnDelete.Enabled = True
            End If
            MsgBox("Cancellazione effettuata")
            Exit Sub
        End If
    End Sub

   
    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click
        'Moves the bound object to the first record of the table.
        BindingContext.Item(obja12, "Archivio").Position = 0
        obja12_PositionChanged()
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        'Moves the bound object to the last record of the table.
        BindingContext.Item(obja12, "Archivio").Position = obja12.Tables("Archivio").Rows.Count - 1
        obja12_PositionChanged()
    End Sub

    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        'Moves the bound object to the previous record of the table.
        BindingContext.Item(obja12, "Archivio").Position = BindingContext.Item(obja12, "Archivio").Position - 1
        obja12_PositionChanged()
    End Sub

    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        'Moves the bound object to the next record of the table.
        BindingContext.Item(obja12, "Archivio").Position = BindingContext.Item(obja12, "Archivio").Position + 1
        obja12_PositionChanged()
    End Sub
    ''' <summary>
    ''' This sub has no Handles clause, so every navigation and reload calls it directly to refresh
    ''' the label.
    ''' </summary>
    Private Sub obja12_PositionChanged()
        ' Position is zero-based, so the first of 5 rows shows "1 di  5". With no rows it shows "0
        ' di  0".
        lblNavLocation.Text = (BindingContext.Item(obja12, "Archivio").Position + 1).ToString & " di  " & BindingContext.Item(obja12, "Archivio").Count.ToString
    End Sub


    '##############################################################
    ' UpdateDataSet
    '
    ' Delete Buttons on a Form will make a specific record to be
    ' deleted. When changes had been made to a GUI screen and the
    ' Deleted Button is clicked then a call to the DataSet GetChanges()
    ' method will return only the record to be deleted and not the 
    ' whole .NET Data Set. We need to use the AcceptChanges() method
    ' after the UpdateDataSource method
    '######################################################################
    Sub UpdateDataSet()


        'Declaration of a new empty set for changed rows.
        Dim ChangedRows As New a12
        'The EndCurrentEdit method commits the current edit operation
        'to the underlying data.
        BindingContext.Item(obja12, "Archivio").EndCurrentEdit()

        'obja12 is an object deriving from the Dataset class
        'When we call the Update method to save the data, only the
        'rows in the Dataset that are new or have been modified are updated.
        'The GetChanges method of the Dataset class returns a Dataset containing
        'only the rows that have changed (that is, the rows that are different from the original values).

        'For the sake of demonstration we explicity save the changed rows in
        'to a new Dataset called ChangedRows. Typically it is ok to pass
        'obja12.GetChanges to the Update method.
        ChangedRows = obja12.GetChanges()
        ' GetChanges returns Nothing when no row has changed, so no connection is opened.
        If Not ChangedRows Is Nothing Then
            Try
                'Update the DataSource with the changed rows.
                UpdateDataSource(ChangedRows)

                'Merge the changed values into the main DataSet
                obja12.Merge(ChangedRows)
                ' Without AcceptChanges the saved rows would keep their changed state, and the
                ' next GetChanges would send them again.
                obja12.AcceptChanges()
            Catch ex As Exception

                Throw ex
            End Try

        End If


    End Sub
    '################################
    ' LoadDataSet
    '
    '################################
    Public Sub LoadDataSet()
        ' Fill a new DataSet with the rows from the data source.
        Dim newDataSet As New a12
        ' Fill errors go to the caller, which shows the message.
        Try
            'Fill a new DataSet object
            'Pass in the new DataSet object to the FillDataSet method

            FillDataSet(newDataSet)

        Catch ex As Exception
            Throw ex
        End Try
        Try
            ' Let's load the current Dataset
            ' 1. Clear old rows before we load a new set.
            ' 2. Merge the new DataSet with the main DataSet

            obja12.Clear()
            ' Clearing and merging into the same obja12 keeps the object the bindings were created
            ' on, so the bound controls stay attached.
            obja12.Merge(newDataSet)
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

   
    '#####################################################################
    ' UpdateDataSource
    ' This method can save any of these:
    ' 1) Changed rows -save these
    ' 2) New rows - save these
    ' 3) Deleted rows - delete these from the DataBase.
    ' Parameter ChangedRows is dataset to save
    '######################################################################
    Sub UpdateDataSource(ByVal ChangedRows As a12)

        ' The connection is closed in Finally even when Update fails, and any error is passed to
        ' the caller.
        Try
            If Not ChangedRows Is Nothing Then
                'Open DB Connection
                OleDbConnection1.Open()
                'Save the changed rows to the database.
                OleDbDataAdapter1.Update(ChangedRows)
            End If

        Catch ex As Exception

            Throw ex
        Finally
            'Close the DB connection
            OleDbConnection1.Close()
        End Try

    End Sub

    '###########################################################################
    ' FillDataSet()
    ' This method populates DataSet
    ' Parameter dataSet is of type a12
    ' This Dataset will be filled with
    ' all rows from the database
    '###########################################################################
    Public Sub FillDataSet(ByVal dataSet As a12)

        ' Temporarily turn off constraints while filling dataset
        dataSet.EnforceConstraints = False
        ' The Finally block turns constraints back on even if Fill fails. Switching them on
        ' re-checks all loaded rows and throws if any rule is broken.
        Try

            ' Open DB connection
            OleDbConnection1.Open()
            ' Fill the DataSet through the Data Adapter
            OleDbDataAdapter1.Fill(dataSet)

        Catch ex As Exception

            Throw ex
        Finally

            ' Turn constraints back on
            dataSet.EnforceConstraints = True

            'Close Connection
            OleDbConnection1.Close()
        End Try

    End Sub

    Private Sub DataForm4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim q As Integer
        Try
            LoadDataSet()

        Catch excep As Exception
            MessageBox.Show(excep.Message)

        End Try

        obja12_PositionChanged()

        Try
            ' q stays 0 when Fill throws, which disables deleting and shows the no-records
            ' message.
            q = OleDbDataAdapter1.Fill(a71, "Oggetto")

        Catch excep As Exception
            MessageBox.Show(excep.Message)
        End Try

        If q < 1 Then
            btnDelete.Enabled = False
            MsgBox("Non ci sono records da cancellare")
        Else
            btnDelete.Enabled = True
        End If

    End Sub

    Private Sub DataGrid1_Navigate(ByVal sender As System.Object, ByVal ne As System.Windows.Forms.NavigateEventArgs)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
            Me.Close()
    End Sub
End Class
