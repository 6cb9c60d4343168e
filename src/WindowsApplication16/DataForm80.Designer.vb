Partial Class DataForm80
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DataForm80))
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.obja10 = New WindowsApplication16.a10
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.lblDestinatario = New System.Windows.Forms.Label
        Me.editDestinatario = New System.Windows.Forms.TextBox
        Me.btnNavFirst = New System.Windows.Forms.Button
        Me.btnNavPrev = New System.Windows.Forms.Button
        Me.lblNavLocation = New System.Windows.Forms.Label
        Me.btnNavNext = New System.Windows.Forms.Button
        Me.btnLast = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.DataSet121 = New WindowsApplication16.DataSet12
        CType(Me.obja10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet121, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & _
            ";User ID=Admin;Data Source=C:\Allstore\archivio.mdb;Mode=Share Deny None;Extended" & _
            " Properties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Da" & _
            "tabase Password=<DATABASE_PASSWORD>;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Loc" & _
            "king Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transaction" & _
            "s=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;Jet" & _
            " OLEDB:Encrypt Database=True;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLE" & _
            "DB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
        '
        'obja10
        '
        Me.obja10.DataSetName = "a10"
        Me.obja10.Locale = New System.Globalization.CultureInfo("it-IT")
        Me.obja10.Namespace = "http://www.tempuri.org/a10.xsd"
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Destinatario", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Destinatario", "Destinatario")})})
        Me.OleDbDataAdapter1.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM Destinatario WHERE (Destinatario = ?)"
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConnection1
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Destinatario", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Destinatario", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO Destinatario(Destinatario) VALUES (?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Destinatario", System.Data.OleDb.OleDbType.VarWChar, 50, "Destinatario"))
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT Destinatario FROM Destinatario ORDER BY Destinatario"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE Destinatario SET Destinatario = ? WHERE (Destinatario = ?)"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConnection1
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Destinatario", System.Data.OleDb.OleDbType.VarWChar, 50, "Destinatario"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Destinatario", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Destinatario", System.Data.DataRowVersion.Original, Nothing))
        '
        'lblDestinatario
        '
        Me.lblDestinatario.Location = New System.Drawing.Point(10, 76)
        Me.lblDestinatario.Name = "lblDestinatario"
        Me.lblDestinatario.TabIndex = 3
        Me.lblDestinatario.Text = "Destinatario"
        '
        'editDestinatario
        '
        Me.editDestinatario.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.obja10, "Destinatario.Destinatario"))
        Me.editDestinatario.Location = New System.Drawing.Point(120, 76)
        Me.editDestinatario.Multiline = True
        Me.editDestinatario.Name = "editDestinatario"
        Me.editDestinatario.Size = New System.Drawing.Size(320, 20)
        Me.editDestinatario.TabIndex = 4
        Me.editDestinatario.Text = ""
        '
        'btnNavFirst
        '
        Me.btnNavFirst.Location = New System.Drawing.Point(64, 128)
        Me.btnNavFirst.Name = "btnNavFirst"
        Me.btnNavFirst.Size = New System.Drawing.Size(40, 23)
        Me.btnNavFirst.TabIndex = 5
        Me.btnNavFirst.Text = "<<"
        '
        'btnNavPrev
        '
        Me.btnNavPrev.Location = New System.Drawing.Point(104, 128)
        Me.btnNavPrev.Name = "btnNavPrev"
        Me.btnNavPrev.Size = New System.Drawing.Size(35, 23)
        Me.btnNavPrev.TabIndex = 6
        Me.btnNavPrev.Text = "<"
        '
        'lblNavLocation
        '
        Me.lblNavLocation.BackColor = System.Drawing.Color.White
        Me.lblNavLocation.Location = New System.Drawing.Point(136, 128)
        Me.lblNavLocation.Name = "lblNavLocation"
        Me.lblNavLocation.Size = New System.Drawing.Size(95, 23)
        Me.lblNavLocation.TabIndex = 7
        Me.lblNavLocation.Text = "Nessun record"
        Me.lblNavLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNavNext
        '
        Me.btnNavNext.Location = New System.Drawing.Point(232, 128)
        Me.btnNavNext.Name = "btnNavNext"
        Me.btnNavNext.Size = New System.Drawing.Size(35, 23)
        Me.btnNavNext.TabIndex = 8
        Me.btnNavNext.Text = ">"
        '
        'btnLast
        '
        Me.btnLast.Location = New System.Drawing.Point(264, 128)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(40, 23)
        Me.btnLast.TabIndex = 9
        Me.btnLast.Text = ">>"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(64, 160)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(84, 23)
        Me.btnDelete.TabIndex = 11
        Me.btnDelete.Text = "&Elimina"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(152, 160)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 23)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "&Esci"
        '
        'DataSet121
        '
        Me.DataSet121.DataSetName = "DataSet12"
        Me.DataSet121.Locale = New System.Globalization.CultureInfo("it-IT")
        Me.DataSet121.Namespace = "http://www.tempuri.org/DataSet12.xsd"
        '
        'DataForm80
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(448, 302)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button1, Me.lblDestinatario, Me.editDestinatario, Me.btnNavFirst, Me.btnNavPrev, Me.lblNavLocation, Me.btnNavNext, Me.btnLast, Me.btnDelete})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DataForm80"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cancella Destinatario"
        CType(Me.obja10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet121, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents obja10 As WindowsApplication16.a10
    Friend WithEvents lblDestinatario As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents editDestinatario As System.Windows.Forms.TextBox
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents DataSet121 As WindowsApplication16.DataSet12
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents btnNavFirst As System.Windows.Forms.Button
    Friend WithEvents btnNavNext As System.Windows.Forms.Button
    Friend WithEvents btnNavPrev As System.Windows.Forms.Button
    Friend WithEvents lblNavLocation As System.Windows.Forms.Label
End Class
