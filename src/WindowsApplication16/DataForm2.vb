' Edits the Categoria table of obja9 through one bound text box, with first, previous, next and
' last buttons and a position label. The form loads rows when it opens. Add puts it into an edit
' mode that hides navigation until Save asks whether to keep the changes. Yes sends only the
' changed rows through OleDbDataAdapter1, merges the result back and reloads. No rejects pending
' changes and reloads. Each handler that moves or alters rows then calls obja9_PositionChanged so
' the label matches the binding position.
Partial Public Class DataForm2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.BindingContext(obja9, "Categoria").CancelCurrentEdit()
        obja9_PositionChanged()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Me.editCategoria.Enabled = True
        Me.btnAdd.Enabled = False
        Me.btnNavFirst.Visible = False
        Me.btnNavPrev.Visible = False
        Me.btnNavNext.Visible = False
        Me.btnLast.Visible = False
        Me.lblNavLocation.Visible = False
        Try
            ' Commits any edit in progress on the current row before AddNew appends a blank row
            ' and moves the binding position onto it; if either step throws, the pending edit is
            ' cancelled instead.
            Me.BindingContext(obja9, "Categoria").EndCurrentEdit()
            Me.BindingContext(obja9, "Categoria").AddNew()
        Catch ex As Exception
            If MessageBox.Show(ex.Message) Then
                Me.BindingContext(obja9, "Categoria").CancelCurrentEdit()
                obja9_PositionChanged()
            End If
        End Try
        ' Updates the label to the new row, for example 4 di 4 after adding to three rows, so it
        ' is correct once navigation is shown again.
        obja9_PositionChanged()
        Me.editCategoria.Focus()
        Me.btnSalva.Enabled = True
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        ' On No, RejectChanges drops every uncommitted change, including an added row, before the
        ' current edit is cancelled and the data is reloaded from the database.
        If MsgBox("Vuoi salvare?", MsgBoxStyle.YesNo, "Avviso") = MsgBoxResult.No Then
            obja9.RejectChanges()
            Me.BindingContext(obja9, "Categoria").CancelCurrentEdit()
            obja9_PositionChanged()
            Try
                Me.LoadDataSet()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            obja9_PositionChanged()
            Me.editCategoria.Enabled = False
            Me.btnSalva.Enabled = False
            Me.btnNavFirst.Visible = True
            Me.btnNavPrev.Visible = True
            Me.btnNavNext.Visible = True
            Me.btnLast.Visible = True
            Me.lblNavLocation.Visible = True
        Else
            Try
                ' If UpdateDataSet succeeds, the data is reloaded so the form shows what the
                ' database now holds.
                Me.UpdateDataSet()
            Catch ex As Exception
                If MessageBox.Show(ex.Message) Then
                    Me.BindingContext(obja9, "Categoria").CancelCurrentEdit()
                    obja9_PositionChanged()
                End If
                ' A row the database did not take stays pending, so it can be saved again or
                ' discarded with No.
                If obja9.HasChanges() Then Exit Sub
            End Try
            obja9_PositionChanged()
            Try
                Me.LoadDataSet()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            obja9_PositionChanged()
        End If

        ' Both branches end here, returning the form to browse mode with the text box locked and
        ' Add usable again.
        Me.editCategoria.Enabled = False
        Me.btnSalva.Enabled = False
        Me.btnNavFirst.Visible = True
        Me.btnNavPrev.Visible = True
        Me.btnNavNext.Visible = True
        Me.btnLast.Visible = True
        Me.lblNavLocation.Visible = True
        Me.btnAdd.Enabled = True

    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.LoadDataSet()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        obja9_PositionChanged()
    End Sub

    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click
        Me.BindingContext(obja9, "Categoria").Position = 0
        obja9_PositionChanged()
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        ' The last index is the row count minus one, so five rows gives position 4.
        Me.BindingContext(obja9, "Categoria").Position = obja9.Tables("Categoria").Rows.Count - 1
        obja9_PositionChanged()
    End Sub

    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        ' The binding manager clamps Position to the valid range, so Prev on the first row stays
        ' at 0 and Next on the last row stays put.
        Me.BindingContext(obja9, "Categoria").Position = Me.BindingContext(obja9, "Categoria").Position - 1
        obja9_PositionChanged()
    End Sub

    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        Me.BindingContext(obja9, "Categoria").Position = Me.BindingContext(obja9, "Categoria").Position + 1
        obja9_PositionChanged()
    End Sub

    Private Sub obja9_PositionChanged()
        ' Position is zero-based, hence the +1: the third of five rows reads 3 di 5.
        Me.lblNavLocation.Text = Me.BindingContext(obja9, "Categoria").Position() + 1 & " di  " & _
            Me.BindingContext(obja9, "Categoria").Count.ToString()
    End Sub

    Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        obja9.RejectChanges()
    End Sub

    Public Sub UpdateDataSet()
        ' GetChanges returns only added, modified and deleted rows, or Nothing when there are
        ' none, so the instance created here is replaced right away.
        Dim ChangedRows As a9
        ChangedRows = New a9
        Dim myRow As a9.CategoriaRow
        ' Ending the edit first writes the text box value into the row so it counts as a change.
        Me.BindingContext(obja9, "Categoria").EndCurrentEdit()
        ChangedRows = obja9.GetChanges
        If Not ChangedRows Is Nothing Then
            Try
                UpdateDataSource(ChangedRows)
                ' Merging the updated rows back brings in values the adapter set, then
                ' AcceptChanges marks all rows unchanged so they are not sent again.
                obja9.Merge(ChangedRows)
                obja9.AcceptChanges()
            Catch ex As Exception
                Throw ex
            End Try
        End If
    End Sub

    Public Sub LoadDataSet()
        Dim ObjectDataSet As a9
        ' Filling a separate instance leaves the current data untouched if the fill fails; obja9
        ' is cleared and merged only afterwards, so controls stay bound to the same object.
        ObjectDataSet = New a9
        Try
            FillDataSet(ObjectDataSet)
        Catch ex As Exception
            Throw ex
        End Try
        Try
            obja9.Clear()
            obja9.Merge(ObjectDataSet)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Sub UpdateDataSource(ByVal ChangedRows As a9)
        Try
            If Not ChangedRows Is Nothing Then
                ' The Finally block closes the connection whether Update succeeds or throws.
                Me.OleDbConnection1.Open()
                Me.OleDbDataAdapter1.Update(ChangedRows)
            End If
        Catch ex As Exception
            Throw ex
        Finally
            Me.OleDbConnection1.Close()
        End Try
    End Sub

    Public Sub FillDataSet(ByVal dataSet As a9)
        ' Constraints are off during Fill and back on in Finally; switching them on can throw if
        ' the loaded rows break them.
        dataSet.EnforceConstraints = False
        Try
            Me.OleDbConnection1.Open()
            Me.OleDbDataAdapter1.Fill(dataSet)
        Catch ex As Exception
            Throw ex
        Finally
            dataSet.EnforceConstraints = True
            Me.OleDbConnection1.Close()
        End Try
    End Sub

    Private Sub DataForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The text box stays read-only until Add, and Save is disabled because nothing is pending
        ' yet.
        Me.editCategoria.Enabled = False
        Try
            Me.LoadDataSet()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        obja9_PositionChanged()
        Me.btnSalva.Enabled = False
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
