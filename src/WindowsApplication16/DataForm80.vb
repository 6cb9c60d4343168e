''' <summary>
''' A data form for browsing and deleting rows of the Destinatario table. It holds them in the typed
''' dataset obja10 and writes them back to the database through OleDbDataAdapter1. LoadDataSet fills
''' a fresh a10 through FillDataSet and merges it into obja10. UpdateDataSet collects pending
''' changes, sends them through UpdateDataSource, then merges and accepts them. The navigation
''' buttons move the bound position, and each handler then calls obja10_PositionChanged to refresh
''' the position label. Whether deleting is allowed depends on a separate fill of DataSet121 that
''' counts the rows.
''' </summary>
Public Class DataForm80

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' CancelCurrentEdit throws away field edits on the current row that were not yet
        ' committed; the label is then refreshed, since the row count may change.
        Me.BindingContext(obja10, "Destinatario").CancelCurrentEdit()
        Me.obja10_PositionChanged()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim anuario As Integer
        Dim accetta As Object
        accetta = MsgBox("Attenzione,tutti i records correlati al destinatario  verranno cancellati, continuare?", MsgBoxStyle.YesNo, "Avviso")
        ' If the user answers No, every pending change is rolled back and obja10 is reloaded from
        ' the database.
        If accetta = MsgBoxResult.No Then
            obja10.RejectChanges()
            Try
                Me.LoadDataSet()
            Catch exp As Exception
                MessageBox.Show(exp.Message)
            End Try
            Me.obja10_PositionChanged()
        Else

            Try
                ' Committing pending edits first means the later update carries only the removal,
                ' as long as this call succeeded.
                Me.UpdateDataSet()
            Catch exp As Exception
                MessageBox.Show(exp.Message)
            End Try
            Me.obja10_PositionChanged()
            If Me.BindingContext(obja10, "Destinatario").Count > 0 Then 'Toglie un elemento dalla riga selezionata
                ' Removing through the currency manager marks the bound row as deleted. Merge and
                ' AcceptChanges after a successful update then drop it for good. The Count check
                ' avoids RemoveAt on an empty list.
                Me.BindingContext(obja10, "Destinatario").RemoveAt(Me.BindingContext(obja10, "Destinatario").Position)
                Me.obja10_PositionChanged()
            End If
            Try
                Me.UpdateDataSet()
            Catch exp As Exception
                MessageBox.Show(exp.Message)
                ' The database kept the row, so it comes back and no deletion is announced.
                obja10.RejectChanges()
                Me.obja10_PositionChanged()
                Exit Sub
            End Try
            Me.obja10_PositionChanged()
            Try
                ' Fill returns the number of rows it loaded. If it throws, anuario stays 0, so
                ' deleting is disabled, as it is after the last row is removed.
                anuario = OleDbDataAdapter1.Fill(DataSet121, "Destinatario")
            Catch exp As Exception
                MessageBox.Show(exp.Message)
            End Try
            If anuario < 1 Then
                btnDelete.Enabled = False
                editDestinatario.Enabled = False
            Else
                btnDelete.Enabled = True
                ' editDestinatario is disabled in both branches.
                editDestinatario.Enabled = False
            End If
            MsgBox("Cancellazione effettuata", MsgBoxStyle.OKOnly)
        End If
    End Sub

    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click
        Me.BindingContext(obja10, "Destinatario").Position = 0
        Me.obja10_PositionChanged()
    End Sub
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        ' The currency manager clamps Position to the valid range. Stepping past either end, or to
        ' -1 on an empty table, leaves it at a legal index.
        Me.BindingContext(obja10, "Destinatario").Position = Me.obja10.Tables("Destinatario").Rows.Count - 1
        Me.obja10_PositionChanged()
    End Sub
    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        Me.BindingContext(obja10, "Destinatario").Position -= 1
        Me.obja10_PositionChanged()
    End Sub
    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        Me.BindingContext(obja10, "Destinatario").Position += 1
        Me.obja10_PositionChanged()
    End Sub
    Private Sub obja10_PositionChanged()
        ' With 5 rows at position 0 this shows "1 di  5". An empty list has Position -1 and shows
        ' "0 di  0".
        Me.lblNavLocation.Text = (Me.BindingContext(obja10, "Destinatario").Position + 1).ToString + " di  " + Me.BindingContext(obja10, "Destinatario").Count.ToString
    End Sub
    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Undoes every edit not yet accepted in obja10; the label is not refreshed here.
        Me.obja10.RejectChanges()
    End Sub
    Public Sub UpdateDataSet()

        Dim ChangedRecords As New a10()
        ' EndCurrentEdit pushes values still held in the bound controls into the row, so
        ' GetChanges can see them.
        Me.BindingContext(obja10, "Destinatario").EndCurrentEdit()
        ChangedRecords = CType(Me.obja10.GetChanges(), a10)
        ' GetChanges returns Nothing when no row changed, which skips the database call.
        If Not ChangedRecords Is Nothing Then
            Try
                Me.UpdateDataSource(ChangedRecords)
                Me.obja10.Merge(ChangedRecords)
                ' AcceptChanges clears the row states, so the same changes are not sent again on
                ' the next update.
                Me.obja10.AcceptChanges()
            Catch exp As System.Exception
                Throw exp
            End Try
        End If
    End Sub
    Public Sub LoadDataSet()
        Dim ServerDataSet As New a10()
        Try
            Me.FillDataSet(ServerDataSet)
        Catch exp As System.Exception
            Throw exp
        End Try
        Try
            ' Clearing before the merge keeps rows that are gone from the server from lingering.
            ' If FillDataSet threw, this step is never reached and obja10 keeps its old contents.
            Me.obja10.Clear()
            Me.obja10.Merge(ServerDataSet)
        Catch exp As System.Exception
            Throw exp
        End Try
    End Sub
    Public Sub UpdateDataSource(ByVal ChangedRows As a10)
        Try

            If Not ChangedRows Is Nothing Then
                OleDbConnection1.Open()
                ' Update runs the adapter's insert, update or delete command for each changed row,
                ' according to its state. Finally closes the connection even when a command fails.
                OleDbDataAdapter1.Update(ChangedRows)
            End If
        Catch exp As System.Exception
            Throw exp

        Finally

            OleDbConnection1.Close()
        End Try

    End Sub
    Public Sub FillDataSet(ByVal dataSet As a10)
        ' Constraints are off during the fill so rows can arrive in any order. Turning them back
        ' on in Finally throws if the loaded data breaks a constraint.
        dataSet.EnforceConstraints = False
        Try
            OleDbConnection1.Open()
            Me.OleDbDataAdapter1.Fill(dataSet)

        Catch exp As System.Exception
            Throw exp

        Finally
            dataSet.EnforceConstraints = True
            OleDbConnection1.Close()

        End Try
    End Sub

    Private Sub DataForm80_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim anuario As Integer
        Try
            ' Same row-count check that btnDelete_Click runs after a deletion; here an empty table
            ' also triggers a warning.
            anuario = OleDbDataAdapter1.Fill(DataSet121, "Destinatario")
        Catch exp As Exception
            MessageBox.Show(exp.Message)
        End Try
        If anuario < 1 Then
            btnDelete.Enabled = False
            MsgBox("Non ci sono records da cancellare")
            editDestinatario.Enabled = False
        Else
            btnDelete.Enabled = True
            editDestinatario.Enabled = False
        End If
        Try
            ' Fills obja10, which the navigation and the label are bound to.
            Me.LoadDataSet()
        Catch exp As Exception
            MessageBox.Show(exp.Message)

        End Try
        Me.obja10_PositionChanged()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closes the form without calling UpdateDataSet, so edits not yet saved are not written.
        Me.Close()
    End Sub

    Private Sub DataGrid1_Navigate(ByVal sender As System.Object, ByVal ne As System.Windows.Forms.NavigateEventArgs)

    End Sub

End Class
