Option Explicit On 
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Resources
Imports System.Windows.Forms

Partial Public Class DataForm3

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		'
		'   Cancel current edit and display original values.
		'
		BindingContext(obja10, "Destinatario").CancelCurrentEdit()
		obja10_PositionChanged()
	End Sub

	Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
		editDestinatario.Enabled = True
        ' Navigation is hidden while the new row is pending, because moving off the row would end
        ' its edit.
        btnNavFirst.Visible = False
        btnNavPrev.Visible = False
        btnNavNext.Visible = False
        btnLast.Visible = False
        lblNavLocation.Visible = False
        '
        '   End any current change for the Table.  
        '   Then add a new row to the Table and reposition the cursor.
        '
        Try
            ' Commits any pending edit before AddNew so that edit is not lost.
            BindingContext(obja10, "Destinatario").EndCurrentEdit()
            BindingContext(obja10, "Destinatario").AddNew()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            btnSalva.Enabled = False
        End Try
        obja10_PositionChanged()
        editDestinatario.Focus()
        btnSalva.Enabled = True
        btnAdd.Enabled = False
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalva.Click
        '
        '   Calls methods to update the data source and then 
        '   merge the changes into the DataSet.  The DataSet is 
        '   then accepted ... see the comments for each of the 
        '   Update... and Load... methods for more information.
        '
        Dim msg As Object
        msg = MsgBox("Vuoi salvare?", vbYesNo, "Avviso")
        If msg = vbNo Then
            ' RejectChanges discards every unsaved row. CancelCurrentEdit then drops the row still
            ' open from AddNew.
            obja10.RejectChanges()
            BindingContext(obja10, "Destinatario").CancelCurrentEdit()
            obja10_PositionChanged()
            Try
                LoadDataSet()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            obja10_PositionChanged()
            btnNavFirst.Visible = True
            btnNavPrev.Visible = True
            btnNavNext.Visible = True
            btnLast.Visible = True
            lblNavLocation.Visible = True
            editDestinatario.Enabled = False
        Else
            Try
                UpdateDataSet()
            Catch ex As Exception
                If MessageBox.Show(ex.Message) Then
                    BindingContext(obja10, "Destinatario").CancelCurrentEdit()
                    obja10_PositionChanged()
                End If
                ' A row the database did not take stays pending, so it can be saved again or
                ' discarded with No.
                If obja10.HasChanges() Then Exit Sub
            End Try

            obja10_PositionChanged()
            Try
                ' The list is reloaded so the new row appears in the database's sort order.
                LoadDataSet()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            obja10_PositionChanged()
        End If

        ' Both branches, but for a failed save, return the form to browse mode. Save stays
        ' disabled until Add is pressed again.
        btnSalva.Enabled = False
        btnNavFirst.Visible = True
        btnNavPrev.Visible = True
        btnNavNext.Visible = True
        btnLast.Visible = True
        lblNavLocation.Visible = True
        btnAdd.Enabled = True
        editDestinatario.Enabled = False
    End Sub

    Private Sub btnNavFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavFirst.Click
        '
        '   Sets the Position property of the Table binding manager to 
        '   0 when the "beginning of the file" navigation button is clicked.
        '
        BindingContext(obja10, "Destinatario").Position = 0
        obja10_PositionChanged()

    End Sub

    ''' <summary>
    ''' With five rows, the last index is 4.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        '
        '   Sets the Position property of the Table binding manager  
        '   to the index of the last row when the "end of the file" 
        '   navigation button is clicked.
        '
        BindingContext(obja10, "Destinatario").Position = obja10.Tables("Destinatario").Rows.Count - 1
        obja10_PositionChanged()
    End Sub


    ''' <summary>
    ''' The binding manager keeps Position between 0 and Count - 1, so at the first row Position
    ''' stays at 0.
    ''' </summary>
    Private Sub btnNavPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavPrev.Click
        '
        '   Moves the Position property of the Table binding manager 
        '   back one row when the "Previous Row" navigation button is 
        '   clicked.
        '
        BindingContext(obja10, "Destinatario").Position = BindingContext(obja10, "Destinatario").Position - 1
        obja10_PositionChanged()
    End Sub


    Private Sub btnNavNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavNext.Click
        '
        '   Moves the Position property of the Table binding manager 
        '   forward one row when the "Next Row" navigation button is 
        '   clicked.
        '
        BindingContext(obja10, "Destinatario").Position = BindingContext(obja10, "Destinatario").Position + 1
        obja10_PositionChanged()
    End Sub


    ''' <summary>
    ''' With five rows and Position 2, the label reads "3 di  5". With no rows, Position is -1, so
    ''' it reads "0 di  0".
    ''' </summary>
    Private Sub obja10_PositionChanged()
        '
        '   Updates the Text property of the lblNavLocation label to 
        '   show the status.
        '
        lblNavLocation.Text = (BindingContext(obja10, "Destinatario").Position + 1).ToString & " di  " & BindingContext(obja10, "Destinatario").Count.ToString
    End Sub


	Private Sub btnCancelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		'
		'   The RejectChanges method returns all of the row values in 
		'   the entire DataSet to their original values and rejects any 
		'   rows created since the DataSet was filled.
		'
		obja10.RejectChanges()

	End Sub
	''' <summary>
	''' Sends only the changed rows to the database. If nothing changed, GetChanges returns Nothing
	''' and no database work is done. If UpdateDataSource throws, Merge and AcceptChanges are
	''' skipped, so obja10 keeps its pending changes.
	''' </summary>
	Public Sub UpdateDataSet()
		'
		'   Update the original database via the UpdateDataSource method,
		'   passing a copy of the DataSet that contains only the changed rows.
		'
		Dim ChangedRows As New a10
		'  
		'   Complete any current edits in the Table before performing the Update. 
		'   In other words, end the current edit and save the changes made so far. 
		'
		BindingContext(obja10, "Destinatario").EndCurrentEdit()
		'
		'   Get a DataSet that holds a copy of all changed rows
		'    using the GetChanges method of the original DataSet.  
		'
		'   If there are no updates, a null DataSet is returned.
		'
		ChangedRows = DirectCast(obja10.GetChanges(), a10)
		'
		' If there are changes to be applied to the database
		'
		If Not ChangedRows Is Nothing Then
			'
			'   Try updating the database first.
			'
			Try
				'
				' Update the Destinatario table in the database.
				'
				UpdateDataSource(ChangedRows)
				'
				'   There were no Exceptions, so we can go ahead and merge
				'   the updates into the original DataSet and call AcceptChanges
				'   to bring the DataRowState of all affected DataRow objects
				'   in the DataSet back to the Unchanged state.  
				'
				obja10.Merge(ChangedRows)
				' Marks the merged rows Unchanged so the next GetChanges does not send them to the
				' database again.
				obja10.AcceptChanges()
			Catch ex As System.Exception
				Throw ex
			End Try

		End If

	End Sub


	Public Sub LoadDataSet()
		'
		'   Reload the data from the data source: a new DataSet is 
		'   filled first, then the original DataSet is cleared and 
		'   the refreshed data are merged into it.
		'
		Dim obja10Refresh As New a10
		'
		'   Load a new DataSet...call the FillDataSet procedure that  
		'   populates the DataSet.
		'
		Try
			' The data is filled into a separate DataSet first, so a failed load leaves obja10 and
			' the bound controls untouched.
			FillDataSet(obja10Refresh)
		Catch ex As System.Exception
			Throw ex
		End Try
		'
		'   Clear all of the data from the original DataSet and 
		'   merge the refreshed data.
		'
		Try
			obja10.Clear()
			' Clearing and merging keeps the same obja10 instance, so the bindings to
			' editDestinatario and the navigation keep working.
			obja10.Merge(obja10Refresh)
		Catch ex As System.Exception
			Throw ex
		End Try

	End Sub

	''' <summary>
	''' UPDATE and DELETE find the row by its Original Destinatario value, while INSERT and the SET
	''' clause use the current value. Each parameter is a VarWChar of size 50.
	''' </summary>
	Public Sub UpdateDataSource(ByVal ChangedRows As WindowsApplication16.a10)
		Try

			If Not ChangedRows Is Nothing Then
				OleDbConnection1.Open()
				'
				'   Update the original data source with any changes made to   
				'   the DataSet.  The DataAdapter maps the DataSet back 
				'   to the data source.  If an update fails, an 
				'   exception is generated.
				'  
				OleDbDataAdapter1.Update(ChangedRows)
			End If

		Catch ex As System.Exception
			Throw ex
		Finally
			OleDbConnection1.Close()
		End Try
	End Sub

	Public Sub FillDataSet(ByVal dataSet As WindowsApplication16.a10)
		'
		'   Constraints are turned off while the data are loaded and
		'   turned back on when the load is finished.
		'
		dataSet.EnforceConstraints = False
		Try
			OleDbConnection1.Open()
			' The TableMappings map the source table "Table" to "Destinatario", and the rows
			' arrive sorted by Destinatario.
			OleDbDataAdapter1.Fill(dataSet)

		Catch ex As System.Exception
			Throw ex
		Finally
			' This runs in Finally, so constraints are turned back on even when Fill fails.
			dataSet.EnforceConstraints = True
			OleDbConnection1.Close()
		End Try

	End Sub

    Private Sub DataForm3_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            LoadDataSet()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        obja10_PositionChanged()
        ' The edit box and Save stay disabled until Add starts a new row.
        editDestinatario.Enabled = False
        btnSalva.Enabled = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub DataGrid1_Navigate(ByVal sender As System.Object, ByVal ne As System.Windows.Forms.NavigateEventArgs)

    End Sub
End Class
